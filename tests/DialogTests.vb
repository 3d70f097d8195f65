Imports FarPoint.Win.Spread
Imports pelnodexControls

''' <summary>
''' The main screen's dialogs: one job each, opened by the main screen's own handler on a try
''' template (0101 unless a test names another; a modal one answered from a timer once it shows), then the rules they
''' rest on. A test checks what the main screen reads back (cells, settings) or the rows the dialog stored; rows it
''' adds are removed.
''' </summary>
Public Class DialogTests
    Implements IDisposable

    ' A member made for the rights tests.
    Const TestUser = "dlgtest"
    ReadOnly Said As New List(Of String)
    Dim F As Frm제증명

    ' Opens the main screen on 0101 as the user, or on another try form as the admin.
    Private Sub Open(Optional User As String = "ADMINISTRATOR", Optional Form As String = "0101")
        F = FormVersionBirthTests.OpenForm(Form, User)
        MsgAnswer = Function(text, buttons, icon, caption)
                        Said.Add(text)
                        Return If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
                    End Function
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each W In Application.OpenForms.Cast(Of Form)().ToList()
            W.Close()
        Next
        For Each T In {"member WHERE user_id", "ceruserauth WHERE cua_id", "authnew WHERE auth_user", "authlog WHERE auth_user"}
            My_EXECUTE(DbConnection, $"DELETE FROM {T} = '{TestUser}'", WSREC.DBDir)
        Next
    End Sub

    Private Function Cell(Code As String) As String
        Return InputHelperTests.Cell(F, Code).Value & ""
    End Function

    Private Shared Function At(Row As Integer, Optional Button As MouseButtons = MouseButtons.Left, Optional Header As Boolean = False) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, Row, 0, 0, 0, Button, Header, False)
    End Function

    ''' <summary>Runs the opener (its ShowDialog blocks); once the dialog of the type shows, does the work on it from a
    ''' timer of the UI thread and closes it if still open. What the work throws is thrown after the opener returns.</summary>
    Private Shared Sub WithDialog(Of T As Form)(Opener As Action, Work As Action(Of T))
        Dim Failure As Exception = Nothing, Seen As Boolean
        Dim Tick As New Timer With {.Interval = 50}
        AddHandler Tick.Tick, Sub()
                                  Dim W = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                  If W Is Nothing Then Return
                                  Tick.Stop()
                                  Seen = True
                                  Try
                                      Work(W)
                                  Catch ex As Exception
                                      Failure = ex
                                  End Try
                                  If Not W.IsDisposed AndAlso W.Visible Then W.Close()
                              End Sub
        Tick.Start()
        Try
            Opener()
        Finally
            Tick.Dispose()
        End Try
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
        Assert.True(Seen, GetType(T).Name & " was not shown")
    End Sub

    Private Function Rows(Sql As String) As List(Of String)
        Return My_SELECT(DbConnection, Sql, WSREC.DBDir).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
    End Function

    ''' <summary>Opens the quick search as a right click on ta상병코드 does (any one still open closed first).</summary>
    Private Function RightClickDiagnosis() As FrmSkcode
        For Each W In Application.OpenForms.OfType(Of FrmSkcode)().ToList()
            W.Close()
        Next
        Dim C = InputHelperTests.Cell(F, "ta상병코드")
        Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Right, False, False))
        Return Application.OpenForms.OfType(Of FrmSkcode)().Single()
    End Function

    Private Sub AddTestUser()
        My_EXECUTE(DbConnection, $"INSERT INTO member (user_id, user_name, user_part, user_jungji) VALUES ('{TestUser}', '시험사용자', '1', '99991231')", WSREC.DBDir)
    End Sub

    ' ---- the jobs ----

    ' 사용자별서식관리: the admin loads a user by ID, adds 진단서 from the form list (all rights
    ' ticked), takes the delete right away and saves: the rights row, its mirror in authnew and an 'A' log are stored.
    ' Answering No to the save prompt keeps the list as it was edited.
    ' 종료 (the dialog's own Me.Dispose(), again from its FormClosed) ends it and the main screen goes on.
    <Fact>
    Public Sub UserRightsAreGrantedAndSaved()
        AddTestUser()
        Open()
        WithDialog(Of FrmCerUsersForm)(Sub() Fire(F, "CerUserFormLoad"),
            Sub(W)
                W.txtUsID.Text = TestUser
                Fire(W, "txtUsID_KeyDown", W.txtUsID, New KeyEventArgs(Keys.Enter))
                Assert.Equal("시험사용자", W.txtUsName.Text)
                W.tabUser.SelectedTabIndex = 2
                Dim Forms = W.sprForms.ActiveSheet
                Forms.SetActiveCell(ColumnValues(Forms, 2).IndexOf("0101"), 1)
                Fire(W, "sprForms_CellDoubleClick", W.sprForms, At(Forms.ActiveRowIndex))
                Dim List = W.sprList.ActiveSheet
                Assert.Equal({"0101"}, ColumnValues(List, 1))
                List.Cells(0, 5).Value = False
                Fire(W, "sprList_ButtonClicked", W.sprList, New EditorNotifyEventArgs(Nothing, Nothing, 0, 5))
                Dim Yes = MsgAnswer
                MsgAnswer = Function(text, buttons, icon, caption) DialogResult.No
                Fire(W, "cmdSave_Click", W.cmdSave, EventArgs.Empty)
                MsgAnswer = Yes
                Assert.Equal({"0101"}, ColumnValues(List, 1))
                Fire(W, "cmdSave_Click", W.cmdSave, EventArgs.Empty)
                Fire(W, "cmdExit_Click", W.cmdExit, EventArgs.Empty)
            End Sub)
        Assert.True(F.Visible AndAlso F.Enabled AndAlso Not Application.OpenForms.OfType(Of FrmCerUsersForm).Any())
        Assert.Equal({"0101|진단서|0|1|1|0|1|0"}, Rows($"SELECT CONCAT_WS('|', cua_form, cua_formname, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_dc) FROM ceruserauth WHERE cua_id = '{TestUser}'"))
        Assert.Equal({"1|0101|C|0|1|1|0|0|1"}, Rows($"SELECT CONCAT_WS('|', auth_index, auth_procode, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print) FROM authnew WHERE auth_user = '{TestUser}'"))
        Assert.Equal({"0101|A"}, Rows($"SELECT CONCAT_WS('|', auth_pro, auth_gubun) FROM authlog WHERE auth_user = '{TestUser}'"))
    End Sub

    ' 일괄추가: the registered users are listed; a member double-clicked on the batch tab joins the user
    ' list, and the forms moved with 모두이동 are given to each listed user on save, with their mirror and log rows.
    <Fact>
    Public Sub RightsAreGivenToAListOfUsers()
        AddTestUser()
        Open()
        WithDialog(Of FrmCerUsersForm)(Sub() Fire(F, "CerUserFormLoad"),
            Sub(W)
                Dim Ids = Function(S As SheetView) ColumnValues(S, S.Columns("아이디").Index)
                Assert.Contains("clerk01", Ids(W.sprRUser.ActiveSheet))
                Assert.DoesNotContain(TestUser, Ids(W.sprRUser.ActiveSheet))
                W.tabList.SelectedTabIndex = 1
                W.tabUser.SelectedTabIndex = 1
                Fire(W, "sprSUser_CellDoubleClick", W.sprSUser, At(Ids(W.sprSUser.ActiveSheet).IndexOf(TestUser)))
                Assert.Equal({TestUser}, ColumnValues(W.sprUserList.ActiveSheet, 0))
                W.tabUser.SelectedTabIndex = 2
                Fire(W, "모두이동_Click", Nothing, EventArgs.Empty)
                Fire(W, "cmdSave_Click", W.cmdSave, EventArgs.Empty)
            End Sub)
        Dim Forms = Rows("SELECT DISTINCT CONCAT_WS('|', cf_form, cf_formname) FROM certificateform ORDER BY cf_form")
        Assert.Equal(Forms.Select(Function(x) x & "|1|1|1|1|1|0"), Rows($"SELECT CONCAT_WS('|', cua_form, cua_formname, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_dc) FROM ceruserauth WHERE cua_id = '{TestUser}'"))
        Assert.Equal(Forms.Select(Function(x) "1|" & Split(x, "|")(0) & "|C|1|1|1|0|1|1"), Rows($"SELECT CONCAT_WS('|', auth_index, auth_procode, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print) FROM authnew WHERE auth_user = '{TestUser}'"))
        Assert.Equal(Forms.Select(Function(x) Split(x, "|")(0) & "|A"), Rows($"SELECT CONCAT_WS('|', auth_pro, auth_gubun) FROM authlog WHERE auth_user = '{TestUser}'"))
    End Sub

    ' 서식별출력설정: unticking 주민번호 for 0101 and saving stores the unticked code in baselist, and the main
    ' screen, reading the settings again once the dialog closes, leaves 0101's resident number out.
    <Fact>
    Public Sub PrintOptionsPerFormAreSaved()
        Open()
        Dim Kept = PrintOptionRows()
        Try
            WithDialog(Of FrmCertPrintSet)(Sub() Fire(F, "CertPrintSetLoad"),
                Sub(W)
                    With W.sprList.Sheets(0)
                        Dim Row = ColumnValues(W.sprList.Sheets(0), .Columns("서식코드").Index).IndexOf("0101")
                        Assert.True(CBool(.Cells(Row, .Columns("주민번호").Index).Value))
                        .Cells(Row, .Columns("주민번호").Index).Value = False
                    End With
                    Fire(W, "BtnSave_Click", W.BtnSave, EventArgs.Empty)
                End Sub)
            Assert.Contains("설정이 저장되었습니다.", Said)
            Assert.Equal("0101", Scalar("SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'juminset'"))
            Assert.Equal("0101", CerSetList.juminSetList)
        Finally
            PutBackPrintOptions(Kept)
        End Try
    End Sub

    ' 서식별출력설정, 취소: boxes changed on screen are put back as saved (0401's resident number left out,
    ' 0101's in), nothing is written, and the main screen keeps the saved lists.
    <Fact>
    Public Sub CancelledPrintOptionsAreReloaded()
        Dim Kept = PrintOptionRows()
        Try
            My_EXECUTE(DbConnection, "REPLACE INTO baselist (bl_gubun, bl_code, bl_etc1) VALUES ('JJM', 'juminset', '0401')", WSREC.DBDir)
            Open()
            Dim Saved = String.Join(";", PrintOptionRows().Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)))
            Dim Jumin As New List(Of String)
            WithDialog(Of FrmCertPrintSet)(Sub() Fire(F, "CertPrintSetLoad"),
                Sub(W)
                    With W.sprList.Sheets(0)
                        Dim Codes = ColumnValues(W.sprList.Sheets(0), .Columns("서식코드").Index), Col = .Columns("주민번호").Index
                        .Cells(Codes.IndexOf("0101"), Col).Value = False
                        .Cells(Codes.IndexOf("0401"), Col).Value = True
                        Fire(W, "BtnCancel_Click", W.BtnCancel, EventArgs.Empty)
                        Jumin.AddRange({.Cells(Codes.IndexOf("0101"), Col).Value & "", .Cells(Codes.IndexOf("0401"), Col).Value & ""})
                    End With
                End Sub)
            Assert.Equal({"True", "False"}, Jumin)
            Assert.Equal(Saved, String.Join(";", PrintOptionRows().Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray))))
            Assert.Equal("0401", CerSetList.juminSetList)
            Assert.Empty(Said)
        Finally
            PutBackPrintOptions(Kept)
        End Try
    End Sub

    Private Shared Function PrintOptionRows() As DataTable
        Return My_SELECT(DbConnection, "SELECT * FROM baselist WHERE bl_gubun = 'JJM' AND bl_code IN ('wonbonset', 'juminset', 'hosjikset') ORDER BY bl_code", WSREC.DBDir)
    End Function

    ''' <summary>Puts the print-option rows back as kept, and the main screen reads them again.</summary>
    Private Sub PutBackPrintOptions(Kept As DataTable)
        My_EXECUTE(DbConnection, "DELETE FROM baselist WHERE bl_gubun = 'JJM' AND bl_code IN ('wonbonset', 'juminset', 'hosjikset')", WSREC.DBDir)
        For Each R As DataRow In Kept.Rows
            My_EXECUTE(DbConnection, "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5) VALUES ('" &
                       String.Join("', '", Enumerable.Range(0, 8).Select(Function(i) MySql.Data.MySqlClient.MySqlHelper.EscapeString(R(i) & ""))) & "')", WSREC.DBDir)
        Next
        If F IsNot Nothing Then Fire(F, "CertSettingLoad")
    End Sub

    ' 기본프린터설정: the installed printers are listed (the CUPS queue PDF); the one picked is kept as mainPrinterName.
    <Fact>
    Public Sub TheDefaultPrinterIsPickedAndKept()
        Open()
        Dim Settings As New My.MySettings
        Dim Old = Settings.mainPrinterName
        Settings.mainPrinterName = "" : Settings.Save()
        Try
            WithDialog(Of frm제증명설정)(Sub() Fire(F, "KibonPrintLoad"),
                Sub(W)
                    Assert.Contains("PDF", W.cmbPrinter.Items.Cast(Of Object)().Select(Function(x) CStr(x)))
                    W.cmbPrinter.Text = "PDF"
                    Fire(W, "btnSave_Click", W.btnSave, EventArgs.Empty)
                End Sub)
            Assert.Equal("PDF", New My.MySettings().mainPrinterName)
        Finally
            Settings = New My.MySettings
            Settings.mainPrinterName = Old : Settings.Save()
        End Try
    End Sub

    ' 진단서 불러오기: an earlier diagnosis certificate of the patient, double-clicked in the list, is copied into
    ' the open certificate: patient, diagnosis codes and names, findings.
    <Fact>
    Public Sub AnEarlierDiagnosisIsCopiedIn()
        My_EXECUTE(DbConnection, "INSERT INTO certificatelist (cl_form, cl_num, cl_chart, cl_suname, cl_jumin, cl_ymd, cl_dc) VALUES ('0101', '2039555001', '00001234', '정하늘', '8503122048213', '20261203', '0')", WSREC.DBDir)
        Dim Auto = Scalar("SELECT MAX(cl_auto) FROM certificatelist WHERE cl_num = '2039555001'")
        Try
            For Each A In {"lb차트번호|00001234", "tx유형|01", "tx수진자명|정하늘", "ta상병코드|I10" & vbCrLf & "E11.9", "ta상병명칭|본태성(원발성) 고혈압" & vbCrLf & "합병증을 동반하지 않은 2형 당뇨병", "ta치료소견|약물 치료 중", "co상병|1"}
                Dim P = A.Split("|"c)
                My_EXECUTE(DbConnection, $"INSERT INTO certificatelistattr (cla_clauto, cla_attrcode, cla_attrseq, cla_value, cla_dc) VALUES ({Auto}, '{P(0)}', '000', '{P(1)}', '0')", WSREC.DBDir)
            Next
            Open()
            Dim Listed As String = ""
            WithDialog(Of FrmJindanLoad)(Sub() Fire(F, "sBtnJindan_Click", F.sBtnJindan, EventArgs.Empty),
                Sub(W)
                    With W.SprList.Sheets(0)
                        .SetActiveCell(ColumnValues(W.SprList.Sheets(0), .Columns("연번호").Index).IndexOf("2039-555001"), 0)
                        Listed = .Cells(.ActiveRowIndex, .Columns("진단여부").Index).Value & ""
                    End With
                    Fire(W, "SprList_CellDoubleClick", W.SprList, At(W.SprList.Sheets(0).ActiveRowIndex))
                End Sub)
            Assert.Equal("임상적 추정", Listed)
            Assert.Equal("정하늘", Cell("tx수진자명"))
            Assert.Equal("I10" & vbCrLf & "E11.9", Cell("ta상병코드"))
            Assert.Equal("본태성(원발성) 고혈압" & vbCrLf & "합병증을 동반하지 않은 2형 당뇨병", Cell("ta상병명칭"))
            Assert.Equal("약물 치료 중", Cell("ta치료소견"))
        Finally
            My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto = " & Auto, WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_auto = " & Auto, WSREC.DBDir)
        End Try
    End Sub

    ' Right-click: a right click on ta상병코드 opens the quick search; a code with two names lists both, and the
    ' one double-clicked goes into the code and name cells.
    <Fact>
    Public Sub QuickSearchWritesThePickedCodeAndName()
        Open()
        Dim S = RightClickDiagnosis()
        S.txtSkCode.Text = "j00"
        Fire(S, "txtSkCode_KeyDown", S.txtSkCode, New KeyEventArgs(Keys.Enter))
        Assert.Equal({"급성 비인두염[감기]", "감기"}, ColumnValues(S.sprSk.Sheets(0), 1))
        Assert.Equal("", Cell("ta상병코드"))
        S.sprSk.Sheets(0).SetActiveCell(1, 0)
        Fire(S, "sprSk_CellDoubleClick", S.sprSk, At(1))
        Assert.Equal("J00", Cell("ta상병코드"))
        Assert.Equal("감기", Cell("ta상병명칭"))
    End Sub

    ' Ctrl+F: the list editor opens with the sheet's codes; a code typed with Enter gets its name, and the save
    ' writes both lists back.
    <Fact>
    Public Sub TheListEditorWritesCodesAndNamesBack()
        Open()
        Dim C = InputHelperTests.Cell(F, "ta상병코드")
        C.Value = "J00"
        InputHelperTests.Cell(F, "ta상병명칭").Value = "감기"
        F.sprForm.Sheets(0).SetActiveCell(C.Row.Index, C.Column.Index)
        WithDialog(Of frmSKcodeInput)(Sub() Fire(F, "sprForm_DialogKey", F.sprForm, New DialogKeyEventArgs(Keys.F Or Keys.Control)),
            Sub(W)
                Dim Sk = W.sprSkcode.Sheets(0)
                Assert.Equal("J00", Sk.Cells(0, 0).Value & "")
                Sk.Cells(1, 0).Value = "i10"
                Sk.SetActiveCell(1, 0)
                Fire(W, "sprSk_DialogKey", W.sprSkcode, New DialogKeyEventArgs(Keys.Enter))
                Fire(W, "cmdSave_Click", W.cmdSave, EventArgs.Empty)
            End Sub)
        Assert.Equal("J00" & vbCrLf & "I10", Cell("ta상병코드"))
        Assert.Equal("감기" & vbCrLf & "본태성(원발성) 고혈압", Cell("ta상병명칭"))
    End Sub

    ' FrmSkcode 한/영전환: until a choice is made the search box follows the form's language (0101: Hangul); the box
    ' ticked is kept (SKHanEngSet, SKHanEng), and the search opened again starts ticked, typing in Latin letters.
    <Fact>
    Public Sub TheHanEngChoiceIsKeptForTheNextSearch()
        Dim S = My.MySettings.Default
        Dim Old = (S.SKHanEngSet, S.SKHanEng)
        S.SKHanEngSet = False : S.SKHanEng = False : S.Save()
        Try
            Open()
            Dim W = RightClickDiagnosis()
            Fire(W, "txtSkCode_Enter", W.txtSkCode, EventArgs.Empty)
            Assert.Equal((False, "가(한/영전환)", ImeMode.Hangul), (W.ChkHanEng.Checked, W.ChkHanEng.Text, W.txtSkCode.ImeMode))
            W.ChkHanEng.Checked = True
            W = RightClickDiagnosis()
            Assert.Equal((True, "A(한/영전환)"), (W.ChkHanEng.Checked, W.ChkHanEng.Text))
            Fire(W, "txtSkCode_Enter", W.txtSkCode, EventArgs.Empty)
            Assert.Equal((True, ImeMode.Alpha), (W.ChkHanEng.Checked, W.txtSkCode.ImeMode))
            Assert.Equal((True, True), (New My.MySettings().SKHanEngSet, New My.MySettings().SKHanEng))
        Finally
            S.SKHanEngSet = Old.Item1 : S.SKHanEng = Old.Item2 : S.Save()
        End Try
    End Sub

    ' FrmSkcode 화면저장: the window's size and the list's column widths are kept (SKCode_ControlsSize) and the search
    ' opens with them again; 화면초기화 forgets them, and it opens again as designed.
    <Fact>
    Public Sub TheSearchWindowLayoutIsSavedAndReset()
        Dim Keep = Sub(Layout As Specialized.StringCollection)
                       With New My.MySettings
                           .SKCode_ControlsSize = Layout : .Save()
                       End With
                   End Sub
        Dim Old = New My.MySettings().SKCode_ControlsSize
        Keep(Nothing)
        Try
            Open()
            Dim W = RightClickDiagnosis()
            Dim Layout = Function() (W.Size, W.sprSk.Sheets(0).Columns("명칭").Width)
            Dim Designed = Layout()
            W.Size += New Drawing.Size(120, 80)
            W.sprSk.Sheets(0).Columns("명칭").Width = 300
            Fire(W, "bBtn화면저장_ItemClick", W.bBtn화면저장, New DevExpress.XtraBars.ItemClickEventArgs(W.bBtn화면저장))
            Assert.Equal({"화면을 저장하였습니다. 재접속 시 적용됩니다."}, Said)
            W = RightClickDiagnosis()
            Assert.Equal((Designed.Item1 + New Drawing.Size(120, 80), 300.0F), Layout())
            Fire(W, "bBtn화면초기화_ItemClick", W.bBtn화면초기화, New DevExpress.XtraBars.ItemClickEventArgs(W.bBtn화면초기화))
            W = RightClickDiagnosis()
            Assert.Equal(Designed, Layout())
        Finally
            Keep(Old)
        End Try
    End Sub

    ' Label 전문의, forms 0956/0957: the doctor picked fills the specialist block: name, specialty, number, signature.
    <Fact>
    Public Sub TheSpecialistBlockIsFilled()
        Open(Form:="0956")
        WithDialog(Of FrmSurgeonLoad)(Sub() Fire(F, "SurgeonLoad"),
            Sub(W)
                W.cmbCode.SelectedIndex = W.cmbCode.Items.Cast(Of Object)().ToList().FindIndex(Function(x) (x & "").StartsWith("01 "))
                Fire(W, "BtnSave_Click", W.BtnSave, EventArgs.Empty)
            End Sub)
        Assert.Equal({"김민수", "내과", "23456"}, {Cell("tx전문의성명"), Cell("tx전문과목"), Cell("tx전문의번호")})
        Assert.NotNull(DirectCast(InputHelperTests.Cell(F, "txSpeDocSign").CellType, CellType.TextCellType).BackgroundImage)
    End Sub

    ' Click on ta용도: the usage picked from the list (kt 42xx) goes into ta용도.
    <Fact>
    Public Sub TheUsagePickedGoesIntoItsCell()
        Open()
        Dim C = InputHelperTests.Cell(F, "ta용도")
        WithDialog(Of FrmYongdo)(Sub() Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False)),
            Sub(W)
                W.LbYongdo.SelectedIndex = W.LbYongdo.Items.IndexOf("학교 제출용")
                Fire(W, "LbYongdo_Click", W.LbYongdo, EventArgs.Empty)
            End Sub)
        Assert.Equal("학교 제출용", Cell("ta용도"))
    End Sub

    ' 상병과거력: the history of a date range is listed, all rows ticked by the header, and 체크항목이동 moves them.
    <Fact>
    Public Sub TickedHistoryDiagnosesAreMoved()
        Open()
        InputHelperTests.LoadPatient(F, "00001234", "01", "정하늘")
        Fire(F, "sBtnSkHis_Click", F.sBtnSkHis, EventArgs.Empty)
        Dim H = Application.OpenForms.OfType(Of Frm병명과거력)().Single()
        H.dtiSymd.Value = #12/1/2026# : H.dtiEymd.Value = #12/31/2026#
        Fire(H, "BtnSearch_Click", H.BtnSearch, EventArgs.Empty)
        Assert.Equal({"I10", "E11.9"}, ColumnValues(H.spr.ActiveSheet, H.spr.ActiveSheet.Columns("상병기호").Index).OrderByDescending(Function(x) x))
        Fire(H, "spr_CellClick", H.spr, At(0, Header:=True))
        H.BtnMove.PerformClick()
        Assert.Equal({"E11.9", "I10"}, Cell("ta상병코드").Split({vbCrLf}, StringSplitOptions.None).OrderBy(Function(x) x))
        Assert.Empty(Application.OpenForms.OfType(Of Frm병명과거력)())
    End Sub

    ' 입원과거력, form 0301: the admission picked gives the admission and discharge date fields.
    <Fact>
    Public Sub ThePickedAdmissionGivesItsDates()
        Open(Form:="0301")
        InputHelperTests.LoadPatient(F, "00001235", "05", "최동현")
        WithDialog(Of Frm입원과거력)(Sub() Fire(F, "sBtnIbHistory_Click", F.sBtnIbHistory, EventArgs.Empty),
            Sub(W)
                W.sprList.Sheets(0).SetActiveCell(0, 0)
                Fire(W, "btnOk_Click", W.btnOk, EventArgs.Empty)
            End Sub)
        Assert.Equal({"2026-12-01", ""}, {Cell("dt입원일"), Cell("dt퇴원일")})
    End Sub

    ' 통원조회, forms 0302/0303: the ticked visit dates (one a day) go into the findings with their count, and the
    ' first and last into their date fields.
    <Fact>
    Public Sub TickedVisitDatesAreWritten()
        Open(Form:="0302")
        InputHelperTests.LoadPatient(F, "00001234", "01", "정하늘")
        WithDialog(Of Frm통원내역조회)(Sub() Fire(F, "sBtnTongSeek_Click", F.sBtnTongSeek, EventArgs.Empty),
            Sub(W)
                Assert.Equal("2", W.txtChongilsu.Text)
                Fire(W, "btnOk_Click", W.btnOk, EventArgs.Empty)
            End Sub)
        Assert.Equal("2026년 11월 05일, 12월 03일(총 2일)", Cell("ta치료소견"))
        Assert.Equal({#11/5/2026#, #12/3/2026#}, {CDate(Cell("dt통원시작일")), CDate(Cell("dt통원종료일"))})
        Assert.Equal("2", Cell("tx통원일수"))
    End Sub

    ' ---- the rules ----

    ''' <summary>Opens 사용자별서식관리 as the settings menu does; True when the dialog stayed open (not refused).</summary>
    Private Function RightsDialogStaysOpen() As Boolean
        Dim Stayed As Boolean
        Dim Tick As New Timer With {.Interval = 1500}
        AddHandler Tick.Tick, Sub()
                                  Tick.Stop()
                                  For Each W In Application.OpenForms.OfType(Of FrmCerUsersForm)().ToList()
                                      Stayed = True
                                      W.Close()
                                  Next
                              End Sub
        Tick.Start()
        Fire(F, "CerUserFormLoad")
        Tick.Dispose()
        Return Stayed
    End Function

    ' 사용자별서식관리 is for ADMINISTRATOR and members of part 9 whose stop date has not passed; others are told so and
    ' the dialog closes.
    <Fact>
    Public Sub TheRightsDialogIsForAdministratorsOnly()
        Const Refused = "관리자만 등록 할 수 있습니다.!!! 관리자에게 문의하세요."
        AddTestUser()
        Open("clerk01")
        Assert.False(RightsDialogStaysOpen())
        Assert.Equal({Refused}, Said)
        My_EXECUTE(DbConnection, $"UPDATE member SET user_part = '9' WHERE user_id = '{TestUser}'", WSREC.DBDir)
        CerUserRecord.ID = TestUser
        Assert.True(RightsDialogStaysOpen())
        My_EXECUTE(DbConnection, $"UPDATE member SET user_jungji = '{Format(Today.AddDays(-1), "yyyyMMdd")}' WHERE user_id = '{TestUser}'", WSREC.DBDir)
        Assert.False(RightsDialogStaysOpen())
        Assert.Equal({Refused, Refused}, Said)
    End Sub

    ' A form removed from the grid (Delete) is revoked by the save, and 삭제 revokes every form of the
    ' user: each rights row is marked cua_dc = '1', its authnew row is deleted and a 'D' is logged.
    <Fact>
    Public Sub RevokedRightsAreMarkedUnmirroredAndLogged()
        AddTestUser()
        For Each Form In {"0101|진단서|1", "0201|진료확인서|2"}
            Dim P = Form.Split("|"c)
            My_EXECUTE(DbConnection, $"INSERT INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_dc) VALUES ('{P(0)}', '{P(1)}', '{TestUser}', {P(2)}, '0', '1', '0', '0', '1', '0')", WSREC.DBDir)
            My_EXECUTE(DbConnection, $"INSERT INTO authnew (auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_select, auth_print) VALUES ('1', '{TestUser}', '{P(0)}', '{P(1)}', 'C', {P(2)}, '1', '1')", WSREC.DBDir)
        Next
        Dim Revoked = Function() Rows($"SELECT CONCAT_WS('|', cua_form, cua_dc, (SELECT COUNT(*) FROM authnew WHERE auth_user = cua_id AND auth_procode = cua_form), " &
                                      $"(SELECT GROUP_CONCAT(auth_gubun ORDER BY auth_date, auth_gubun) FROM authlog WHERE auth_user = cua_id AND auth_pro = cua_form)) FROM ceruserauth WHERE cua_id = '{TestUser}' ORDER BY cua_form")
        Open()
        WithDialog(Of FrmCerUsersForm)(Sub() Fire(F, "CerUserFormLoad"),
            Sub(W)
                Dim Load = Sub()
                               W.txtUsID.Text = TestUser
                               Fire(W, "txtUsID_KeyDown", W.txtUsID, New KeyEventArgs(Keys.Enter))
                           End Sub
                Load()
                W.sprList.ActiveSheet.SetActiveCell(1, 0)
                Fire(W, "sprList_KeyDown", W.sprList, New KeyEventArgs(Keys.Delete))
                Fire(W, "cmdSave_Click", W.cmdSave, EventArgs.Empty)
                Assert.Equal({"0101|0|1|A", "0201|1|0|D"}, Revoked())
                Load()
                Assert.Equal({"0101"}, ColumnValues(W.sprList.ActiveSheet, 1))
                Fire(W, "cmdDelete_Click", W.cmdDelete, EventArgs.Empty)
            End Sub)
        Assert.Equal({"0101|1|0|A,D", "0201|1|0|D"}, Revoked())
        Assert.Contains($"{TestUser}(시험사용자)의 서식을 삭제하시겠습니까?", Said)
    End Sub

    ' FrmSkcode's search (Enter): a code is found with or without its dot and in any case; a word lists the codes whose
    ' names hold it, nothing written; two words "a|b" must both be in the name; no match says so.
    <Fact>
    Public Sub QuickSearchRules()
        Open()
        Dim S As New FrmSkcode(F, False)
        S.Show()
        S.ChkKeepState.Checked = True
        Dim Search = Function(Text As String) As List(Of String)
                         S.txtSkCode.Text = Text
                         Fire(S, "txtSkCode_KeyDown", S.txtSkCode, New KeyEventArgs(Keys.Enter))
                         Return ColumnValues(S.sprSk.Sheets(0), 0)
                     End Function
        Search("j06.9")
        Assert.Equal({"J06.9", "상세불명의 급성 상기도감염"}, {Cell("ta상병코드"), Cell("ta상병명칭")})
        Assert.Equal({"G44.2", "R51"}, Search("두통").OrderBy(Function(x) x))
        Assert.Equal("J06.9", Cell("ta상병코드"))
        Assert.Empty(Search("긴장|두통"))
        Assert.Equal({"J06.9", "G44.2"}, Cell("ta상병코드").Split({vbCrLf}, StringSplitOptions.None))
        Assert.Empty(Search("없는병명"))
        Assert.Equal("검색된 데이터가 없습니다.", S.pnlSkCode.Text)
    End Sub

    ' frmSKcodeInput: a code picked in its search that is already listed (dot and case aside) is refused with a warning;
    ' a new one is added with its name; a typed code that is not in the master is cleared.
    <Fact>
    Public Sub TheListEditorRefusesDuplicatesAndUnknownCodes()
        Open()
        Dim W As New frmSKcodeInput(F, False, New List(Of String) From {"J06.9"}, "상세불명의 급성 상기도감염")
        W.Show()
        Dim Pick = Sub(Code As String, Name As String) Fire(W, "UserSkSearch_CellDoubleClick", New UserSkSearch.skStruct With {.Code = Code, .KorMyung = Name})
        Pick("j069", "상세불명의 급성 상기도감염")
        Assert.Equal({"J06.9는 이미 등록하셨습니다."}, Said)
        Pick("I10", "본태성(원발성) 고혈압")
        Dim Sk = W.sprSkcode.Sheets(0)
        Assert.Equal({"J06.9", "I10", ""}, ColumnValues(Sk, 0).Take(3))
        Sk.Cells(2, 0).Value = "X999"
        Sk.SetActiveCell(2, 0)
        Fire(W, "sprSk_DialogKey", W.sprSkcode, New DialogKeyEventArgs(Keys.Enter))
        Assert.Equal("", Sk.Cells(2, 0).Value & "")
        Assert.Equal({"상세불명의 급성 상기도감염", "본태성(원발성) 고혈압"}, W.RtbMyung.Lines)
    End Sub

    ' Frm통원내역조회: with all visit types a day may have several rows, but the count is of days; unticking a day's rows
    ' lowers it, and OK with no day ticked says so and writes nothing.
    <Fact>
    Public Sub VisitDaysAreCountedOnceAndOneIsNeeded()
        Open()
        InputHelperTests.LoadPatient(F, "00001234", "01", "정하늘")
        Dim W As New Frm통원내역조회 With {.제증명 = F}
        W.Show()
        W.chkYuhyung.Checked = True
        Dim Sheet = W.sprTongSeek.Sheets(0)
        Assert.Equal({"2026-12-03", "2026-12-03", "2026-11-05", "2026-11-05"}, ColumnValues(Sheet, 1))
        Assert.Equal("2", W.txtChongilsu.Text)
        Sheet.Cells(0, 0).Value = False : Sheet.Cells(1, 0).Value = False
        Fire(W, "sprTongSeek_ButtonClicked", W.sprTongSeek, New EditorNotifyEventArgs(Nothing, Nothing, 1, 0))
        Assert.Equal("1", W.txtChongilsu.Text)
        Fire(W, "전체선택해제ToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Fire(W, "btnOk_Click", W.btnOk, EventArgs.Empty)
        Assert.Equal({"선택된 날짜가 없습니다."}, Said)
        Assert.Equal("", Cell("ta치료소견"))
    End Sub

    ' 입원과거력 opens only on a patient with an admission; without one the screen says so.
    <Fact>
    Public Sub AdmissionHistoryNeedsAnAdmission()
        Open(Form:="0301")
        InputHelperTests.LoadPatient(F, "00001234", "01", "정하늘")
        Fire(F, "sBtnIbHistory_Click", F.sBtnIbHistory, EventArgs.Empty)
        Assert.Equal({"정하늘님의 입원내역이 존재하지 않습니다.!!!"}, Said)
        Assert.Empty(Application.OpenForms.OfType(Of Frm입원과거력)())
    End Sub
End Class
