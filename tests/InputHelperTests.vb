Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexVarSetup

''' <summary>
''' The main screen's input helpers: each through the handler the screen joins, on a
''' try template (0101 unless a test names another), opened as the program opens it (Start.OpenScreen, then a
''' double-click on the tree).
''' </summary>
Public Class InputHelperTests
    ' Opens the main screen as the user and loads form 0101 as a double-click on its tree row does.
    Friend Shared Function Open0101(Optional User As String = "ADMINISTRATOR") As Frm제증명
        Return FormVersionBirthTests.OpenForm("0101", User)
    End Function

    ' Loads a patient as the patient search's pick does (InjukSetting).
    Friend Shared Sub LoadPatient(F As Frm제증명, Chart As String, Yuhyung As String, Name As String)
        Fire(F, "InjukSetting", Chart, Yuhyung, Name, False)
    End Sub

    ' The sheet cell of an attribute of the loaded form.
    Friend Shared Function Cell(F As Frm제증명, AttrCode As String) As FarPoint.Win.Spread.Cell
        Dim R, C As Integer
        Assert.True(mod제증명.FormAttrSeek(mod제증명.CertAttrRecord.Form, mod제증명.CertAttrRecord.Version, AttrCode, "", R, C, "", False, ""), AttrCode)
        Return F.sprForm.Sheets(0).Cells(R, C)
    End Function

    ' Answers the next modal window of the given type name once it shows (a timer on the UI thread), then lets it close.
    Friend Shared Sub WhenShown(TypeName As String, Answer As Action(Of Form))
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               Dim W = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = TypeName AndAlso x.Visible)
                               If W Is Nothing Then Return
                               T.Stop()
                               Try
                                   Answer(W)
                               Catch ex As Exception
                                   Console.WriteLine(TypeName & ": " & ex.ToString())
                                   W.Close()
                               End Try
                           End Sub
        T.Start()
    End Sub

    ' Answers a look-up of the plug-in stand-in: types the text, searches and takes the first row.
    Friend Shared Sub PickFirst(W As Form, Text As String)
        Dim All = Descendants(W)
        All.OfType(Of TextBox)().First().Text = Text
        All.OfType(Of Button)().First(Function(b) b.Text = "검색").PerformClick()
        Dim Grid = All.OfType(Of DataGridView)().First()
        Grid.Rows(0).Selected = True
        W.DialogResult = DialogResult.OK
    End Sub

    Friend Shared Function Descendants(C As Control) As List(Of Control)
        Dim L As New List(Of Control)
        For Each X As Control In C.Controls
            L.Add(X) : L.AddRange(Descendants(X))
        Next
        Return L
    End Function

    ' Tab in the sheet moves to the next input cell to the right (tx수진자명 -> lb주민번호), Shift+Tab back; a
    ' capital letter (Shift+A) stays in the cell, and Ctrl+V with no text on the clipboard does nothing.
    <Fact>
    Public Sub TabAndShiftTabMoveBetweenInputCells()
        Dim F = Open0101()
        Try
            Dim Sh = F.sprForm.Sheets(0)
            Dim Name = Cell(F, "tx수진자명"), Jumin = Cell(F, "lb주민번호")
            Sh.SetActiveCell(Name.Row.Index, Name.Column.Index)
            Fire(F, "sprForm_KeyUp", F.sprForm, New KeyEventArgs(Keys.Tab))
            Assert.Equal({Jumin.Row.Index, Jumin.Column.Index}, {Sh.ActiveRowIndex, Sh.ActiveColumnIndex})
            Fire(F, "sprForm_KeyUp", F.sprForm, New KeyEventArgs(Keys.Tab Or Keys.Shift))
            Assert.Equal({Name.Row.Index, Name.Column.Index}, {Sh.ActiveRowIndex, Sh.ActiveColumnIndex})
            Fire(F, "sprForm_KeyUp", F.sprForm, New KeyEventArgs(Keys.A Or Keys.Shift))
            Assert.Equal({Name.Row.Index, Name.Column.Index}, {Sh.ActiveRowIndex, Sh.ActiveColumnIndex})
            My.Computer.Clipboard.Clear()
            Fire(F, "sprForm_KeyDown", F.sprForm, New KeyEventArgs(Keys.V Or Keys.Control))
        Finally
            F.Close()
        End Try
    End Sub

    ' F9: the code typed before the caret in the overlay becomes the formatted code, and its name goes to ta상병명칭.
    <Fact>
    Public Sub F9ReplacesTheTypedCodeAndAddsItsName()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta상병코드")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            F.TxtTextArea.Text = "j069"
            F.TxtTextArea.SelectionStart = 4
            Fire(F, "TxtTextArea_KeyDown", F.TxtTextArea, New KeyEventArgs(Keys.F9))
            Assert.Equal("J06.9" & vbCrLf, F.TxtTextArea.Text)
            Assert.Equal("상세불명의 급성 상기도감염", Cell(F, "ta상병명칭").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' Disease search: the code and name picked in the hospital's search are written into the 0101 fields, the code
    ' with its dot as every other route writes it.
    <Fact>
    Public Sub DiseaseSearchWritesCodeAndName()
        Dim F = Open0101()
        Try
            WhenShown("PickDialog", Sub(W) PickFirst(W, "K297"))
            Fire(F, "sBtnSkSearch_Click", F.sBtnSkSearch, EventArgs.Empty)
            Assert.Equal("K29.7", Cell(F, "ta상병코드").Value & "")
            Assert.Equal("상세불명의 위염", Cell(F, "ta상병명칭").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' Ctrl+F in the open code box: the diagnosis list editor opens with the box's codes, one a line (lines broken as
    ' Mono's Enter breaks them); Delete on a code removes its row; the list it keeps replaces them.
    <Fact>
    Public Sub CtrlFListEditorRewritesTheSheetCodes()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta상병코드")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            Assert.True(F.TxtTextArea.Visible)
            F.TxtTextArea.Text = "J00" & vbLf & "I10"
            Dim Listed = 0
            WhenShown("frmSKcodeInput", Sub(W)
                                            Dim L = DirectCast(W, frmSKcodeInput).sprSkcode.Sheets(0)
                                            Listed = L.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                            Dim G = DirectCast(W, frmSKcodeInput).sprSkcode, Key = Message.Create(G.Handle, &H100, New IntPtr(Keys.Delete), IntPtr.Zero)
                                            L.SetActiveCell(0, 0) : G.Focus()
                                            If Not G.PreProcessMessage(Key) Then Fire(G, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                                            Fire(W, "cmdSave_Click", Nothing, EventArgs.Empty)
                                        End Sub)
            Fire(F, "TxtTextArea_KeyDown", F.TxtTextArea, New KeyEventArgs(Keys.F Or Keys.Control))
            Assert.Equal(2, Listed)
            Assert.Equal("I10", C.Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' Right click: a right click on ta상병코드 opens the quick search (overlay hidden); a code entered there is added.
    <Fact>
    Public Sub RightClickQuickSearchAddsTheCode()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta상병코드")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Right, False, False))
            Dim S = DirectCast(Application.OpenForms("FrmSkcode"), FrmSkcode)
            Assert.NotNull(S)
            Assert.False(F.TxtTextArea.Visible)
            S.txtSkCode.Text = "i10"
            Fire(S, "txtSkCode_KeyDown", S.txtSkCode, New KeyEventArgs(Keys.Enter))
            Assert.Equal("I10", C.Value & "")
            Assert.Equal("본태성(원발성) 고혈압", Cell(F, "ta상병명칭").Value & "")
        Finally
            Application.OpenForms("FrmSkcode")?.Close()
            F.Close()
        End Try
    End Sub

    ' Rows taken from the diagnosis history go into the code and name fields; the window closes.
    <Fact>
    Public Sub DiagnosesFromHistoryAreAdded()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            Fire(F, "sBtnSkHis_Click", F.sBtnSkHis, EventArgs.Empty)
            Dim H = DirectCast(Application.OpenForms("Frm병명과거력"), Frm병명과거력)
            Assert.NotNull(H)
            H.spr.ActiveSheet.SetActiveCell(0, 1)
            Fire(F, "SkSet_Event")
            Assert.NotEqual("", Cell(F, "ta상병코드").Value & "")
            Assert.Null(Application.OpenForms("Frm병명과거력"))
        Finally
            F.Close()
        End Try
    End Sub

    ' The usage picked in FrmYongdo lands in ta용도.
    <Fact>
    Public Sub UsageIsWrittenToItsCell()
        Dim F = Open0101()
        Try
            F.YongdoAdd("보험회사 제출용")
            Assert.Equal("보험회사 제출용", Cell(F, "ta용도").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' A date cell switches to text input and back to its date format (ca_basetext).
    <Fact>
    Public Sub DateCellSwitchesBetweenTextAndDate()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "dt진단일")
            F.sprForm.Sheets(0).SetActiveCell(C.Row.Index, C.Column.Index)
            Fire(F, "텍스트로입력_Click", Nothing, EventArgs.Empty)
            Assert.IsNotType(Of CellType.DateTimeCellType)(C.CellType)
            Fire(F, "기존형식입력_Click", Nothing, EventArgs.Empty)
            Dim Ct = Assert.IsType(Of CellType.DateTimeCellType)(C.CellType)
            Assert.Equal("yyyy년 MM월 dd일", Ct.UserDefinedFormat)
        Finally
            F.Close()
        End Try
    End Sub

    ' The period picked in the admission/treatment search (입퇴원 button) is written into ta치료소견 (SubSetting).
    <Fact>
    Public Sub AdmissionPeriodIsWrittenFromTheSearch()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001235", "05", "최동현")
            WhenShown("PickDialog", Sub(W) PickFirst(W, ""))
            Fire(F, "sBtnIbSearch_Click", F.sBtnIbSearch, EventArgs.Empty)
            Assert.Equal("2026년12월01일", Cell(F, "ta치료소견").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' A new issue date, typed and moved with the arrow keys, recomputes the age from the resident number and
    ' rewrites the issue-date cell.
    <Fact>
    Public Sub IssueDateChangeRecomputesAge()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            F.dtpBalhang.Focus()
            For Each K In "2027-3-13"
                Fire(F.dtpBalhang, "OnKeyPress", New KeyPressEventArgs(K))
            Next
            Fire(F.dtpBalhang, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal("42", Cell(F, "tx나이").Value & "")
            Assert.Equal(New Date(2027, 3, 12), CDate(Cell(F, "dt발행일").Value).Date)
        Finally
            F.Close()
        End Try
    End Sub

    ' Text that is no date, typed into the issue-date cell, is not taken: the cell keeps its date.
    <Fact>
    Public Sub IssueDateCellTakesOnlyADate()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "dt발행일"), Kept = C.Value
            F.sprForm.Sheets(0).SetActiveCell(C.Row.Index, C.Column.Index)
            F.sprForm.StartEdit("2026-13-45", False)
            F.sprForm.StopCellEditing()
            Assert.Equal(Kept, C.Value)
        Finally
            F.Close()
        End Try
    End Sub

    ' A menu item of the cell menu MnuSub, as a click on it hands it to MnuSub_ItemClicked.
    Friend Shared Sub MenuClick(F As Frm제증명, Text As String)
        Fire(F, "MnuSub_ItemClicked", F.MnuSub, New ToolStripItemClickedEventArgs(New ToolStripMenuItem(Text)))
    End Sub

    ' The phrase picked in the phrase-code window goes in at the overlay's caret.
    <Fact>
    Public Sub PhraseCodeIsInsertedAtTheCaret()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta치료소견")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            F.TxtTextArea.Text = "상기 환자는 요함"
            F.TxtTextArea.SelectionStart = 7
            WhenShown("Frm약속코드등록", Sub(W)
                                           Dim P As Object = W
                                           P.soCode = "01" : P.soText = "안정 가료 "
                                           W.Close()
                                       End Sub)
            MenuClick(F, "약속코드조회")
            Assert.Equal("상기 환자는 안정 가료 요함", F.TxtTextArea.Text)
        Finally
            F.Close()
        End Try
    End Sub

    ' The doctor's signature picture is put behind the sign cell, and "지우기" takes it away.
    <Fact>
    Public Sub DoctorSignPictureIsSetAndCleared()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "txDocSign")
            F.sprForm.Sheets(0).SetActiveCell(C.Row.Index, C.Column.Index)
            MenuClick(F, "의사 사인 가져오기")
            Assert.NotNull(DirectCast(C.CellType, CellType.TextCellType).BackgroundImage)
            MenuClick(F, "지우기")
            Assert.Null(DirectCast(C.CellType, CellType.TextCellType).BackgroundImage)
        Finally
            F.Close()
        End Try
    End Sub

    ' A click on a combo fills its list: cb용도 with the usages of kt (42xx, not 4200), cb향후치료 with its items
    ' (certificateattrsitem).
    <Fact>
    Public Sub UsageComboIsFilledOnClick()
        Dim F = Open0101()
        Try
            Dim Items = Function(Code As String)
                            Dim C = Cell(F, Code)
                            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
                            Return DirectCast(C.CellType, CellType.ComboBoxCellType).Items
                        End Function
            Assert.Equal(7, Items("cb용도").Length)
            Assert.Equal("보험회사 제출용", Items("cb용도")(0))
            Assert.Equal({"통원 치료", "입원 치료", "경과 관찰"}, Items("cb향후치료"))
        Finally
            F.Close()
        End Try
    End Sub

    ' A 0101 issued earlier, double-clicked in FrmJindanLoad, fills the patient fields of the open form (0301).
    <Fact>
    Public Sub EarlierDiagnosisCertificateIsCopied()
        Dim F = FormVersionBirthTests.OpenForm("0301")
        Dim Auto = ""
        Try
            My_EXECUTE(DbConnection, "INSERT INTO certificatelist (cl_saup, cl_form, cl_version, cl_formname, cl_num, cl_chart, cl_yuhyung, cl_suname, cl_jumin, cl_age, cl_sex, cl_ymd, cl_balhang, cl_dc, cl_etc10) " &
                       "VALUES ('01', '0101', '20260101', '진단서', '2026999999', '00001235', '05', '최동현', " & Encryptsql("5811021073526") & ", '68', '남', '20261201', '20261201', '0', 'inputtest')", WSREC.DBDir)
            Auto = Scalar("SELECT cl_auto FROM certificatelist WHERE cl_etc10 = 'inputtest'")
            For Each A In {"lb차트번호|00001235", "tx유형|05", "tx수진자명|최동현", "ta상병코드|J18.9", "ta상병명칭|상세불명의 폐렴"}
                ParamExecute(DbConnection, WSREC.DBDir, "INSERT INTO certificatelistattr (cla_clauto, cla_attrcode, cla_value, cla_dc) VALUES (@p0, @p1, @p2, '0')", Auto, Split(A, "|")(0), Split(A, "|")(1))
            Next
            WhenShown("FrmJindanLoad", Sub(W)
                                           Dim L = DirectCast(W, FrmJindanLoad).SprList
                                           Dim Row = ColumnValues(L.Sheets(0), L.Sheets(0).Columns("차트번호").Index).IndexOf("00001235")
                                           L.Sheets(0).SetActiveCell(Row, 0)
                                           Fire(W, "SprList_CellDoubleClick", L, New CellClickEventArgs(Nothing, Row, 0, 0, 0, MouseButtons.Left, False, False))
                                       End Sub)
            Fire(F, "sBtnJindan_Click", F.sBtnJindan, EventArgs.Empty)
            Assert.Equal("00001235", Cell(F, "lb차트번호").Value & "")
            Assert.Equal("최동현", Cell(F, "tx수진자명").Value & "")
        Finally
            If Auto <> "" Then My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto = " & Val(Auto), WSREC.DBDir)
            If Auto <> "" Then My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_auto = " & Val(Auto), WSREC.DBDir)
            F.Close()
        End Try
    End Sub

    ' The admin moves the hospital seal and saves its place; the form opens with it there; "초기화" puts it back.
    <Fact>
    Public Sub HospitalSealPlaceIsSavedAndReset()
        Dim F = Open0101()
        Dim Saved = Scalar("SELECT cfa_etc2 FROM certificateformattr WHERE cfa_form = '0101' AND cfa_version = '20260101' AND cfa_attrcode = 'tx병원직인'")
        Try
            Dim Start = F.Jikshape.Location
            Fire(F, "JikinEvent", F.Jikshape, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            Assert.True(F.SealContextMenu.Visible)
            F.SealContextMenu.Close()
            F.Jikshape.Location = New Drawing.Point(Start.X - 40, Start.Y - 30)
            Fire(F, "직인저장_Click", Nothing, EventArgs.Empty)
            F.Close()
            F = Open0101()
            Assert.Equal(New Drawing.Point(Start.X - 40, Start.Y - 30), F.Jikshape.Location)
            Fire(F, "직인초기화_Click", Nothing, EventArgs.Empty)
            Assert.Equal(Start, F.Jikshape.Location)
        Finally
            ParamExecute(DbConnection, WSREC.DBDir, "UPDATE certificateformattr SET cfa_etc2 = @p0 WHERE cfa_form = '0101' AND cfa_version = '20260101' AND cfa_attrcode = 'tx병원직인'", Saved)
            F.Close()
        End Try
    End Sub

    ' Rights: for a clerk the seal is hidden and a right click on it opens no menu.
    <Fact>
    Public Sub ClerkCannotMoveTheSeal()
        Dim F = Open0101("clerk01")
        Try
            Assert.False(F.Jikshape.Visible)
            Fire(F, "JikinEvent", F.Jikshape, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            Assert.False(F.SealContextMenu.Visible)
        Finally
            F.Close()
        End Try
    End Sub

    ' Each item of the settings menu opens its screen (modal ones are closed again).
    <Fact>
    Public Sub SettingsMenuOpensItsScreens()
        Dim F = Open0101()
        Try
            For Each Item In {"bBtn제증명발행대장|Frm제증명발행대장", "bBtn사용자별서식관리|FrmCerUsersForm", "bBtn서식다운로드|Frm서식다운로드",
                              "bBtn기본값저장|Frm기본값저장", "bBtn서식별출력설정|FrmCertPrintSet", "bBtn기본프린터설정|frm제증명설정"}
                Dim Btn = Split(Item, "|")(0), Screen = Split(Item, "|")(1)
                Dim Seen = False
                WhenShown(Screen, Sub(W)
                                      Seen = True
                                      W.Close()
                                  End Sub)
                Dim BarItem = DirectCast(GetType(Frm제증명).GetProperty(Btn, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F), DevExpress.XtraBars.BarItem)
                Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(BarItem))
                If Not Seen Then
                    Dim W = Application.OpenForms(Screen)
                    Assert.True(W IsNot Nothing, Screen)
                    W.Close()
                End If
                Application.DoEvents()
            Next
        Finally
            F.Close()
        End Try
    End Sub

    ' The options are kept: user settings in My.Settings, hospital options as baselist JJM rows.
    <Fact>
    Public Sub OptionsAreKept()
        Dim F = Open0101()
        Dim Jumin = CBool(My.Settings.JuminCheck)
        Try
            F.bChk주민번호뒷자리출력설정.Checked = Not Jumin
            Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(F.bChk주민번호뒷자리출력설정))
            Assert.Equal(Not Jumin, CBool(My.Settings.JuminCheck))
            Assert.Equal(Not Jumin, F.ChkJuminPrintchk.Checked)
            F.bChk서식컬러출력하기.Checked = True
            Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(F.bChk서식컬러출력하기))
            Assert.Equal("1", Scalar("SELECT COUNT(*) FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'colorprint'"))
            F.bChk서식컬러출력하기.Checked = False
            Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(F.bChk서식컬러출력하기))
            Assert.Equal("0", Scalar("SELECT COUNT(*) FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'colorprint'"))
            F.bEdit서식조회시작일자설정.EditValue = "15"
            Fire(F, "bEdit서식조회시작일자설정_HiddenEditor", Nothing, New DevExpress.XtraBars.ItemClickEventArgs(Nothing))
            Assert.Equal("15", Scalar("SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'Date'"))
        Finally
            ParamExecute(DbConnection, WSREC.DBDir, "UPDATE baselist SET bl_etc1 = '30' WHERE bl_gubun = 'JJM' AND bl_code = 'Date'")
            My.Settings.JuminCheck = Jumin : My.Settings.Save()
            F.Close()
        End Try
    End Sub

    ' 입원과거력, shown when 0301 is picked, lies where the disabled 통원내역 lies: a click there reaches it.
    <Fact>
    Public Sub AdmissionHistoryButtonIsOnTopWhenShown()
        Dim F = FormVersionBirthTests.OpenForm("0301")
        Try
            Dim B = F.sBtnIbHistory
            Assert.True(B.Visible And Not F.sBtnTongSeek.Enabled)
            Assert.Same(B, B.Parent.GetChildAtPoint(B.Location + New Drawing.Size(B.Width \ 2, B.Height \ 2)))
        Finally
            F.Close()
        End Try
    End Sub

    ' 병명과거력연속입력 ticked stays ticked when 상병내역불러오기제한 is then toggled and after a restart.
    <Fact>
    Public Sub DiagnosisHistoryOptionIsKept()
        Dim F = Open0101()
        Dim SkRead = My.Settings.SKCodeRead
        Try
            F.bChk병명과거력연속입력.Checked = True
            Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(F.bChk병명과거력연속입력))
            F.bChk상병내역불러오기제한.Checked = Not SkRead
            Fire(F, "BarManager1_ItemClick", F.BarManager1, New DevExpress.XtraBars.ItemClickEventArgs(F.bChk상병내역불러오기제한))
            F.Close()
            My.Settings.Reload()
            F = Open0101()
            Assert.True(F.bChk병명과거력연속입력.Checked)
        Finally
            My.Settings.skHistoryNotClose = False : My.Settings.SKCodeRead = SkRead : My.Settings.Save()
            F.Close()
        End Try
    End Sub

    ' The layout is saved and reset; 종료 closes the screen and writes the sign-out time.
    <Fact>
    Public Sub LayoutIsSavedAndResetAndExitCloses()
        Dim F = Open0101()
        Dim File = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "pelnodex", "layout")
        Fire(F, "Btn화면저장_ItemClick", Nothing, New DevExpress.XtraBars.ItemClickEventArgs(Nothing))
        Assert.True(IO.Directory.GetFiles(File, "*20250707*").Length > 0)
        Fire(F, "Btn화면초기화_ItemClick", Nothing, New DevExpress.XtraBars.ItemClickEventArgs(Nothing))
        Assert.Empty(IO.Directory.GetFiles(File, "*20250707*"))
        Fire(F, "sBtnExit_Click", F.sBtnExit, EventArgs.Empty)
        Assert.True(F.IsDisposed)
        Assert.Null(Application.OpenForms("Frm제증명"))
    End Sub

    ' The template editor opens from the main screen; its button is there for the super-user only.
    <Fact>
    Public Sub TemplateEditorOpensForTheAdminOnly()
        Dim F = Open0101("clerk01")
        Assert.False(F.sBtnCerEdit.Visible)
        F.Close()
        F = Open0101()
        Try
            Assert.True(F.sBtnCerEdit.Visible)
            Fire(F, "sBtnCerEdit_Click", F.sBtnCerEdit, EventArgs.Empty)
            Assert.NotNull(Application.OpenForms("Frm서식편집"))
        Finally
            Application.OpenForms("Frm서식편집")?.Close()
            F.Close()
        End Try
    End Sub

    ' A click on a "tt" look-up cell takes the post code and address picked in the post-code search into the fields its
    ' attribute names (tt주소검색: tx우편번호, tx주소AREA).
    <Fact>
    Public Sub AddressLookUpFillsTheAddressField()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "tt주소검색")
            WhenShown("PickDialog", Sub(W) PickFirst(W, "동교로"))
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal("03992|서울특별시 마포구 동교로 45 101동 1203호", Cell(F, "tx우편번호").Value & "|" & Cell(F, "tx주소AREA").Value)
        Finally
            F.Close()
        End Try
    End Sub

    ' 0504: its look-up cells give the institution picked (code and name) and the period picked
    ' in the loaded patient's admissions and visits, with its day count.
    <Fact>
    Public Sub InstitutionAndAdmissionLookUpsFill0504()
        Dim F = FormVersionBirthTests.OpenForm("0504")
        Try
            Dim Click = Sub(Code As String)
                            Dim C = Cell(F, Code)
                            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
                        End Sub
            WhenShown("PickDialog", Sub(W) PickFirst(W, "한빛"))
            Click("tt의료기관1")
            Assert.Equal("11312345 한빛병원", Cell(F, "tx의료기관").Value & "")
            LoadPatient(F, "00001234", "01", "정하늘")
            WhenShown("PickDialog", Sub(W) PickFirst(W, ""))
            Click("tt진료기간")
            Assert.Equal("2026-12-03|2026-12-03|1", Cell(F, "dt진료기간").Value & "|" & Cell(F, "dt진료기간1").Value & "|" & Cell(F, "tx진료기간").Value)
        Finally
            F.Close()
        End Try
    End Sub

    ' The visit days ticked in Frm통원내역조회 are added to ta치료소견 of 0302 with their count.
    <Fact>
    Public Sub OutpatientDatesAreWrittenWithTheirCount()
        Dim F = FormVersionBirthTests.OpenForm("0302")
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            WhenShown("Frm통원내역조회", Sub(W) Fire(W, "btnOk_Click", Nothing, EventArgs.Empty))
            Fire(F, "sBtnTongSeek_Click", F.sBtnTongSeek, EventArgs.Empty)
            Assert.Equal("2026년 11월 05일, 12월 03일(총 2일)", Cell(F, "ta치료소견").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' The surgery code picked in the item search and its name go into the surgery fields of 0301.
    <Fact>
    Public Sub SurgeryCodeAndNameAreWritten()
        Dim F = FormVersionBirthTests.OpenForm("0301")
        Try
            WhenShown("PickDialog", Sub(W) PickFirst(W, "Q2861"))
            Fire(F, "sBtnSusul_Click", F.sBtnSusul, EventArgs.Empty)
            Assert.Equal("Q2861", Cell(F, "tx수술코드").Value & "")
            Assert.Equal("충수절제술", Cell(F, "tx수술명칭").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' A click on the label 전문의 (row 30 of 0956) opens the specialist window; the doctor chosen there fills the
    ' specialist block.
    <Fact>
    Public Sub SpecialistBlockIsFilledFromTheChosenDoctor()
        Dim F = FormVersionBirthTests.OpenForm("0956")
        Try
            WhenShown("FrmSurgeonLoad", Sub(W)
                                            Dim S = DirectCast(W, FrmSurgeonLoad)
                                            S.cmbCode.SelectedIndex = 0
                                            Fire(S, "BtnSave_Click", Nothing, EventArgs.Empty)
                                        End Sub)
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, 30, 1, 0, 0, MouseButtons.Left, False, False))
            Assert.Equal("김민수", Cell(F, "tx전문의성명").Value & "")
            Assert.NotNull(DirectCast(Cell(F, "txSpeDocSign").CellType, CellType.TextCellType).BackgroundImage)
        Finally
            F.Close()
        End Try
    End Sub

    ' Choosing another doctor in the doctor box rewrites the doctor's name and licence on the form.
    <Fact>
    Public Sub DoctorChangeRewritesTheDoctorFields()
        Dim F = Open0101()
        Try
            F.cmbJinchal.SelectedIndex = F.cmbJinchal.Items.Cast(Of Object)().ToList().FindIndex(Function(i) CStr(i.ToString()).StartsWith("02"))
            Assert.Equal("이지현", Cell(F, "tx의사성명").Value & "")
            Assert.Equal("118765", Cell(F, "tx의사면허번호").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' The reading chosen in the radiology-reading history (판독기록) goes into ta의사소견 of 0301.
    <Fact>
    Public Sub RadiologyReadingIsWrittenToTheOpinion()
        Dim F = FormVersionBirthTests.OpenForm("0301")
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            WhenShown("Frm판독소견과거력", Sub(W) Fire(W, "BtnSelect_Click", Nothing, EventArgs.Empty))
            Fire(F, "sBtnPanJo_Click", F.sBtnPanJo, EventArgs.Empty)
            Assert.Equal("특이 소견 없음. 이전 검사(2026.11.05)와 변화 없음.", Cell(F, "ta의사소견").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' A left click on a "ta" cell opens the overlay over it; Tab (focus back to the sheet) writes the text into the cell.
    <Fact>
    Public Sub LongTextIsEditedInTheOverlayAndWrittenBack()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta치료소견")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            Assert.True(F.TxtTextArea.Visible)
            F.TxtTextArea.Text = "안정 가료 요함"
            Fire(F, "TextInCell")
            Assert.Equal("안정 가료 요함", C.Value & "")
            Assert.False(F.TxtTextArea.Visible)
        Finally
            F.Close()
        End Try
    End Sub

    ' Under Mono: lines typed in the overlay reach the cell with CR LF (Mono's Enter gives a bare LF), and Tab
    ' leaves the overlay with all of a scrolled text selected (Ctrl+A): the text is written, no crash.
    <Fact>
    Public Sub OverlayWritesCrLfAndIsLeftWithASelectionOverScrolledText()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta치료소견")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            F.TxtTextArea.Focus()
            F.TxtTextArea.AppendText(String.Join(vbLf, Enumerable.Range(1, 30)))   ' lines broken as Mono's Enter breaks them
            Fire(F, "TxtTextArea_KeyDown", F.TxtTextArea, New KeyEventArgs(Keys.Control Or Keys.A))
            Fire(F, "TxtTextArea_PreviewKeyDown", F.TxtTextArea, New PreviewKeyDownEventArgs(Keys.Tab))
            Assert.False(F.TxtTextArea.Visible)
            Assert.Equal(String.Join(vbCrLf, Enumerable.Range(1, 30)), C.Value & "")
        Finally
            F.Close()
        End Try
    End Sub
End Class
