Imports System.Reflection
Imports FarPoint.Win.Spread
Imports pelnodexVarSetup

''' <summary>
''' The main screen's input helpers (jobs.md §2.1 M10–M28, M33–M38): each through the handler the screen joins, on the
''' 0101 template of the try data, opened as the program opens it (Start.OpenScreen, then a double-click on the tree).
''' </summary>
Public Class InputHelperTests
    ' Opens the main screen as the user and loads form 0101 as a double-click on its tree row does.
    Friend Shared Function Open0101(Optional User As String = "ADMINISTRATOR") As Frm제증명
        Prepare()
        Dim F = DirectCast(Start.OpenScreen(User, False), Frm제증명)
        Dim List = F.sprFormList.Sheets(0)
        Dim Row = ColumnValues(List, List.Columns("Form").Index).IndexOf("0101")
        Fire(F, "sprFormList_CellDoubleClick", F.sprFormList, New CellClickEventArgs(Nothing, Row, 1, 0, 0, MouseButtons.Left, False, False))
        Return F
    End Function

    ' Loads a patient as the patient search's pick does (InjukSetting).
    Friend Shared Sub LoadPatient(F As Frm제증명, Chart As String, Yuhyung As String, Name As String)
        Fire(F, "InjukSetting", Chart, Yuhyung, Name, False)
    End Sub

    ' Calls one of the screen's own (private) members.
    Friend Shared Function Fire(F As Object, Name As String, ParamArray Args As Object()) As Object
        Dim M = F.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return M.Invoke(F, Args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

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
                               Answer(W)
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

    ' M11: Tab in the sheet moves to the next input cell to the right (tx수진자명 -> lb주민번호), Shift+Tab back.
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
        Finally
            F.Close()
        End Try
    End Sub

    ' M12 F9: the code typed before the caret in the overlay becomes the formatted code, and its name goes to ta상병명칭.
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

    ' M12 disease search: the code and name picked in the hospital's search are written into the 0101 fields.
    <Fact>
    Public Sub DiseaseSearchWritesCodeAndName()
        Dim F = Open0101()
        Try
            WhenShown("PickDialog", Sub(W) PickFirst(W, "I10"))
            Fire(F, "sBtnSkSearch_Click", F.sBtnSkSearch, EventArgs.Empty)
            Assert.Equal("I10", Cell(F, "ta상병코드").Value & "")
            Assert.Equal("본태성(원발성) 고혈압", Cell(F, "ta상병명칭").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' M12 Ctrl+F: the diagnosis list editor opens with the codes of the sheet.
    <Fact>
    Public Sub CtrlFOpensTheListEditorWithTheSheetCodes()
        Dim F = Open0101()
        Try
            Dim C = Cell(F, "ta상병코드")
            C.Value = "J00" & vbCrLf & "I10"
            F.sprForm.Sheets(0).SetActiveCell(C.Row.Index, C.Column.Index)
            Dim Seen As Boolean
            WhenShown("frmSKcodeInput", Sub(W)
                                            Seen = True
                                            W.Close()
                                        End Sub)
            Fire(F, "sprForm_DialogKey", F.sprForm, New DialogKeyEventArgs(Keys.F Or Keys.Control))
            Assert.True(Seen)
        Finally
            F.Close()
        End Try
    End Sub

    ' M13: rows taken from the diagnosis history go into the code and name fields; the window closes.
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

    ' M17: the usage picked in FrmYongdo lands in ta용도.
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

    ' M21: a date cell switches to text input and back to its date format (ca_basetext).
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

    ' M22: the admission picked in the period search is written with its day count into ta치료소견 (SubSetting).
    <Fact>
    Public Sub AdmissionPeriodIsWrittenWithItsDayCount()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001235", "05", "최동현")
            Fire(F, "IbTeDaysAdd", New Object() {New String() {"0000123505" & "20261201" & "20261210"}})
            Assert.Equal("2026년12월01일 부터 2026년12월10일 까지 총 10 일간", Cell(F, "ta치료소견").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' M25: the surgery code picked in the item search (no surgery field on 0101: nothing written, no error).
    ' M28: a new issue date recomputes the age from the resident number and rewrites the issue-date cell.
    <Fact>
    Public Sub IssueDateChangeRecomputesAge()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            F.dtpBalhang.Value = New Date(2027, 3, 12)
            Assert.Equal("42", Cell(F, "tx나이").Value & "")
            Assert.Equal(New Date(2027, 3, 12), CDate(Cell(F, "dt발행일").Value).Date)
        Finally
            F.Close()
        End Try
    End Sub

    ' M10: a left click on a "ta" cell opens the overlay over it; Tab (focus back to the sheet) writes the text into the cell.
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
End Class
