Imports System.Drawing
Imports System.Reflection
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

''' <summary>
''' The template editor as the admin reaches it: the main screen's 서식편집 button (sBtnCerEdit) opens it; each step calls
''' the handler its button, menu, grid or key calls. Two catalog fields of the tests' own (txT8시험, ckT8동의) are put in
''' the central catalog; templates use codes T8xx; every row the tests add is removed.
''' </summary>
Public MustInherit Class EditorFixture
    Implements IDisposable

    Protected ReadOnly Said As New List(Of String)
    Protected ReadOnly E As Frm서식편집
    Protected ReadOnly Temp As String

    Sub New()
        Prepare()
        Temp = BasePath & "/temp/" : IO.Directory.CreateDirectory(Temp)
        MsgAnswer = Function(text, buttons, icon, caption)
                        Said.Add(text)
                        Return If(buttons = MessageBoxButtons.OK, DialogResult.OK, DialogResult.Yes)
                    End Function
        CleanUp()
        Central("INSERT INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_length) VALUES ('txT8시험', 'T8시험', 'TEXT', 30), ('ckT8동의', 'T8동의', 'CHECKONLY', 0)")
        Dim Main = Start.OpenScreen("ADMINISTRATOR", False)
        Main.GetType().GetMethod("sBtnCerEdit_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main, {Main, EventArgs.Empty})
        E = Application.OpenForms.OfType(Of Frm서식편집)().Single()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Prepare()
        CleanUp()
    End Sub

    Private Sub CleanUp()
        Central("DELETE FROM certificateform WHERE cf_form LIKE 'T8%'")
        Central("DELETE FROM certificateformattr WHERE cfa_form LIKE 'T8%'")
        Central("DELETE FROM certificateattr WHERE ca_attrcode IN ('txT8시험', 'ckT8동의', 'txT8추가')")
        My_EXECUTE(DbConnection, "DELETE FROM ilbanform WHERE form_code LIKE 'T8%'", WSREC.DBDir)
        For Each Folder In {Temp, Application.StartupPath & "/temp/"}  ' FormSave writes beside the running program
            For Each F In If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder, "*T8*"), {})
                IO.File.Delete(F)
            Next
        Next
    End Sub

    Protected Shared Sub Central(Sql As String)
        My_EXECUTE(DbConnection, Sql, "certification")
    End Sub

    Protected Shared Function CentralValue(Sql As String) As String
        Return Scalar(Sql, "certification")
    End Function

    Protected Function Run(Name As String, ParamArray Args() As Object) As Object  ' a handler of the editor, as its control calls it
        Return Fire(E, Name, Args)
    End Function

    Protected Sub Click(Name As String)
        Run(Name, E, EventArgs.Empty)
    End Sub

    Protected Function Ctl(Of T)(Name As String) As T  ' a private control of the editor
        Return DirectCast(E.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(E), T)
    End Function

    Protected Function Spr(Name As String) As FpSpread
        Return Ctl(Of FpSpread)(Name)
    End Function

    Protected Shared Function Cell(Row As Integer, Optional Col As Integer = 0, Optional Button As MouseButtons = MouseButtons.Left) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, Row, Col, 0, 0, Button, False, False)
    End Function

    Protected ReadOnly Property Layout As SheetView
        Get
            Return Spr("sprForm").Sheets(0)
        End Get
    End Property

    Protected Function Placed() As List(Of String)  ' the codes in the placed-fields grid
        Return ColumnValues(Spr("sprAttribute").ActiveSheet, 5).Where(Function(v) v <> "").ToList()
    End Function

    Protected Sub Place(Code As String, Row As Integer, Col As Integer)  ' double-clicks a catalog field at that active cell
        Layout.SetActiveCell(Row, Col)
        Dim r = ColumnValues(Spr("sprAttr").ActiveSheet, 1).IndexOf(Code)
        Assert.True(r >= 0, Code & " not in the catalog")
        Run("sprAttr_CellDoubleClick", Spr("sprAttr"), Cell(r))
    End Sub

    ''' <summary>Runs Answer on the next modal dialog (an input box, a file dialog, the editor's own) once it shows.</summary>
    Protected Shared Sub OnDialog(Answer As Action(Of Form))
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               Dim F = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If F Is Nothing Then Return
                               T.Stop() : T.Dispose()
                               Answer(F)
                           End Sub
        T.Start()
    End Sub

    ''' <summary>Answers the next input box or file dialog with Text and its accept button.</summary>
    Protected Shared Sub Answer(Text As String)
        OnDialog(Sub(F)
                     Controls(F).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = Text
                     DirectCast(F.AcceptButton, Button).PerformClick()
                 End Sub)
    End Sub

    Private Shared Iterator Function Controls(Parent As Control) As IEnumerable(Of Control)
        For Each c As Control In Parent.Controls
            Yield c
            For Each k In Controls(c) : Yield k : Next
        Next
    End Function

    ''' <summary>A layout file as SpreadSerializer.SaveXml writes it: Title in cell (2, 3) of a 10 x 10 sheet.</summary>
    Protected Function LayoutFile(Name As String, Title As String) As String
        Dim S As New FpSpread
        S.Sheets.Add(New SheetView With {.RowCount = 10, .ColumnCount = 10})
        S.Sheets(0).Cells(2, 3).Text = Title
        Model.SpreadSerializer.SaveXml(S, Temp & Name)
        Return Temp & Name
    End Function

    ''' <summary>A template on the central server as the editor saves it: the layout as code page 949 bytes, and a field.</summary>
    Protected Sub ServerTemplate(Form As String, Version As String, Title As String)
        Dim Bytes = System.Text.Encoding.GetEncoding(949).GetBytes(IO.File.ReadAllText(LayoutFile("T8.xml", Title)))
        My_EXECUTE_P(DbConnection, "INSERT INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji) VALUES " &
                     $"('{Form}', '{Version}', '{Title}', '100', @f, '99991231')", "certification", "@f", Bytes)
        Central("INSERT INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_attrcode, cfa_attrname, cfa_type, cfa_row, cfa_col, cfa_size, cfa_etc1) VALUES " &
                $"('{Form}', '{Version}', 1, 'txT8시험', 'T8시험', 'TEXT', 4, 2, 30, ''), ('{Form}', '{Version}', 2, 'tx병원직인', '병원직인', 'TEXT', 6, 2, 10, '120,40,80,60')")
    End Sub

    Protected Function Picture() As String  ' a 4 x 4 picture file
        Using B As New Bitmap(4, 4)
            B.Save(Temp & "T8.png", Imaging.ImageFormat.Png)
        End Using
        Return Temp & "T8.png"
    End Function

    ''' <summary>Reloads the template list (the class combo's handler) and double-clicks the row of Form and Version.</summary>
    Protected Sub OpenFromList(Form As String, Version As String)
        Run("cmbLClass_SelectedIndexChanged", E.cmbLClass, EventArgs.Empty)
        Dim L = Spr("sprFormList").Sheets(0)
        Dim r = Enumerable.Range(0, L.RowCount).First(Function(i) L.GetText(i, 1) = Form AndAlso L.GetText(i, 2) = Version)
        Run("sprFormList_CellDoubleClick", Spr("sprFormList"), Cell(r))
    End Sub
End Class

''' <summary>The editor's jobs (print and preview are left to the printing tests), one test a job.</summary>
Public Class EditorTests
    Inherits EditorFixture

    ' The list shows every version of a code, newest first; the 배포버전 tab only those not stopped.
    <Fact>
    Public Sub TheListShowsTheVersionsAndTheDistributedTab()
        Central("INSERT INTO certificateform (cf_form, cf_version, cf_formname, cf_jungji) VALUES ('T801', '20250101', '시험서', '20251231'), ('T801', '20261201', '시험서', '99991231')")
        Run("cmbLClass_SelectedIndexChanged", E.cmbLClass, EventArgs.Empty)
        Dim Versions = Function(Sheet As Integer) Enumerable.Range(0, Spr("sprFormList").Sheets(Sheet).RowCount).Where(Function(r) Spr("sprFormList").Sheets(Sheet).GetText(r, 1) = "T801").
            Select(Function(r) Spr("sprFormList").Sheets(Sheet).GetText(r, 2))
        Assert.Equal({"20261201", "20250101"}, Versions(0))
        Dim L = Spr("sprFormList").Sheets(0), Row = ColumnValues(L, 1).IndexOf("T801")
        Assert.Equal({False, True}, {L.Cells(Row, 0).ForeColor.ToArgb() = Color.Red.ToArgb(), L.Cells(Row + 1, 0).ForeColor.ToArgb() = Color.Red.ToArgb()})  ' stopped: red
        Run("sprFormList_SheetTabClick", Spr("sprFormList"), New SheetTabClickEventArgs(1))
        Assert.Equal({"20261201"}, Versions(1))
    End Sub

    ' A template double-clicked in the list comes back: its layout, its fields, its code/name/version, its seal box.
    <Fact>
    Public Sub ATemplateOpensFromTheList()
        ServerTemplate("T802", "20261201", "시험 진단서")
        OpenFromList("T802", "20261201")
        Assert.Equal("시험 진단서", Layout.GetText(2, 3))
        Assert.Equal({"txT8시험", "tx병원직인"}, Placed())
        Assert.Equal("T802|시험 진단서|2026-12-01", E.txtForm.Text & "|" & E.txtFormName.Text & "|" & E.ApplyDatePicker.Text)
        Dim Seal = Layout.DrawingContainer.Single()
        Assert.Equal(New Rectangle(120, 40, 80, 60), New Rectangle(Seal.Location, Seal.Size))
    End Sub

    ' 불러오기 with an .xml layout chosen in the file dialog; the editing grid lines and headers come back.
    <Fact>
    Public Sub ALayoutOpensFromAnXmlFile()
        Answer(LayoutFile("T803.xml", "파일 서식"))
        Click("btnOpen_Click")
        Assert.Equal("파일 서식", Layout.GetText(2, 3))
        Assert.True(Layout.ColumnHeader.Visible And Layout.RowHeader.Visible)
    End Sub

    ' 불러오기 with an Excel workbook: its texts and merged cells.
    <Fact>
    Public Sub ALayoutOpensFromAnExcelFile()
        Dim Wb As New NPOI.XSSF.UserModel.XSSFWorkbook
        Dim Ws = Wb.CreateSheet("진단서")
        Ws.CreateRow(2).CreateCell(1).SetCellValue("엑셀 서식")
        Ws.AddMergedRegion(New NPOI.SS.Util.CellRangeAddress(2, 3, 1, 4))
        Using Fs = IO.File.Create(Temp & "T804.xlsx")
            Wb.Write(Fs)
        End Using
        Answer(Temp & "T804.xlsx")
        Click("btnOpen_Click")
        Assert.Equal("엑셀 서식", Layout.GetText(2, 1))
        Dim Span = Layout.GetSpanCell(2, 1)
        Assert.Equal("2,4", Span.RowCount & "," & Span.ColumnCount)
    End Sub

    ' A selection is merged, centred and framed.
    <Fact>
    Public Sub TheSelectionIsMergedCentredAndFramed()
        Layout.AddSelection(1, 1, 2, 3)
        Click("btMerge_Click") : Click("btCenter_Click") : Click("btOutLine_Click")
        Dim Span = Layout.GetSpanCell(1, 1)
        Assert.Equal("2,3", Span.RowCount & "," & Span.ColumnCount)
        Assert.Equal(CellHorizontalAlignment.Center, Layout.Cells(2, 3).HorizontalAlignment)
        Dim TopLeft = DirectCast(Layout.Cells(1, 1).Border, FarPoint.Win.ComplexBorder), BottomRight = DirectCast(Layout.Cells(2, 3).Border, FarPoint.Win.ComplexBorder)
        Assert.Equal(Color.Black, TopLeft.Top.Color) : Assert.Equal(Color.Black, TopLeft.Left.Color)
        Assert.Equal(Color.Black, BottomRight.Bottom.Color) : Assert.Equal(Color.Black, BottomRight.Right.Color)
    End Sub

    ' A catalog field is placed at the active cell; Delete on the layout or on the field list removes it again.
    <Fact>
    Public Sub ACatalogFieldIsPlacedAndRemoved()
        Place("txT8시험", 3, 2)
        Place("tx의사성명", 5, 2)
        Assert.Equal("txT8시험", Layout.Cells(3, 2).Tag)
        Assert.Equal(30, DirectCast(Layout.Cells(3, 2).CellType, TextCellType).MaxLength)
        Assert.Equal({"txT8시험", "tx의사성명"}, Placed())
        Layout.SetActiveCell(3, 2)
        Run("sprForm_KeyDown", Spr("sprForm"), New KeyEventArgs(Keys.Delete))
        Assert.Null(Layout.Cells(3, 2).Tag)
        Spr("sprAttribute").ActiveSheet.SetActiveCell(0, 0)
        Run("sprAttribute_KeyDown", Spr("sprAttribute"), New KeyEventArgs(Keys.Delete))
        Assert.Null(Layout.Cells(5, 2).CellType)
        Assert.Empty(Placed())
    End Sub

    ' A field clicked in the field list shows its properties; 적용 writes the changed size back.
    <Fact>
    Public Sub AFieldsPropertiesAreApplied()
        Place("txT8시험", 3, 2)
        Run("sprAttribute_CellClick", Spr("sprAttribute"), Cell(0))
        Dim P = Spr("sprProperty").ActiveSheet
        Assert.Equal("txT8시험|30", E.lblAttrName.Text & "|" & P.GetText(5, 1))
        P.Cells(5, 1).Value = 12
        Click("cmdSummit_Click")
        Assert.Equal("12", Spr("sprAttribute").ActiveSheet.GetText(0, 4))
        Assert.Equal(12, DirectCast(Layout.Cells(3, 2).CellType, TextCellType).MaxLength)
        Click("cmdSummit_Click")  ' again, with the property grid emptied: nothing changes
        Assert.Equal("3,2,12", String.Join(",", Enumerable.Range(2, 3).Select(Function(c) Spr("sprAttribute").ActiveSheet.GetText(0, c))))
    End Sub

    ' 계산식등록, a click on a cell for its reference, a function from the list, 입력: the cell gets the formula.
    <Fact>
    Public Sub AFormulaIsBuiltInThePanel()
        Layout.Cells(0, 0).Value = 2 : Layout.Cells(0, 1).Value = 3
        Layout.SetActiveCell(0, 2)
        Click("계산식등록_Click")
        Ctl(Of ComboBox)("cmbFormula").SelectedIndex = Ctl(Of ComboBox)("cmbFormula").Items.IndexOf("SUM")
        Run("sprForm_CellClick", Spr("sprForm"), Cell(0, 0))
        Click("btnFormulaPointAdd_Click")
        Ctl(Of TextBox)("txtFormula").Text &= ":B1)"
        Click("btnFormulaAdd_Click")
        Assert.Equal("SUM(A1:B1)", Layout.Cells(0, 2).Formula)
        Assert.False(Ctl(Of DevComponents.DotNetBar.ButtonItem)("btnFormula").Checked)
        Assert.Equal({"Formula1"}, ColumnValues(Spr("sprAttribute").ActiveSheet, 0).Where(Function(v) v <> "").ToArray())
    End Sub

    ' 이미지추가 (Stretch) puts the picture chosen in the file dialog in the cell; 이미지초기화 clears it.
    <Fact>
    Public Sub AnImageIsPutInACellAndCleared()
        Layout.SetActiveCell(2, 2)
        Answer(Picture())
        Run("이미지추가_Click", E.이미지추가_Stretch, EventArgs.Empty)
        Assert.Equal(FarPoint.Win.RenderStyle.Stretch, DirectCast(Layout.Cells(2, 2).CellType, ImageCellType).Style)
        Assert.IsAssignableFrom(Of Image)(Layout.Cells(2, 2).Value)
        Click("이미지초기화_Click")
        Assert.Null(Layout.Cells(2, 2).Value)
        Assert.Null(Layout.Cells(2, 2).CellType)
    End Sub

    ' A right click on a check box offers its items (not the image ones); 체크이미지변경 takes the picture chosen for
    ' "checked", 체크박스캡션추가 the caption and its place typed in its dialog.
    <Fact>
    Public Sub ACheckBoxGetsItsPictureAndCaptionFromTheCellMenu()
        Place("ckT8동의", 3, 2)
        Run("sprForm_CellClick", Spr("sprForm"), Cell(3, 2, MouseButtons.Right))
        E.ctmsSub.Close()
        Assert.Equal("True|False", E.체크이미지변경.Available & "|" & E.이미지추가_Normal.Available)
        OnDialog(Sub(F)
                     Dim D = DirectCast(F, Frm체크이미지)
                     Answer(Picture())
                     D.GetType().GetMethod("picFalse_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(D, {D.picTrue, EventArgs.Empty})
                     D.btnSave.PerformClick()
                 End Sub)
        Run("체크이미지변경_Click", E.체크이미지변경, EventArgs.Empty)
        OnDialog(Sub(F)
                     Dim D = DirectCast(F, Frm체크박스캡션내용추가)
                     D.TxtCaption.Text = "동의함" : D.CbTextAlign.SelectedIndex = 1
                     D.BtnCaptionSave.PerformClick()
                 End Sub)
        Run("체크박스캡션추가_Click", E.체크박스캡션추가, EventArgs.Empty)
        Dim Box = DirectCast(Layout.Cells(3, 2).CellType, CheckBoxCellType)
        Assert.Equal(New Size(4, 4), Box.Picture.True.Size)
        Assert.Equal("동의함", Box.Caption)
        Assert.Equal(FarPoint.Win.ButtonTextAlign.TextLeftPictureRight, Box.TextAlign)
    End Sub

    ' Placing the hospital seal shows its box; where the box is moved to is read into the field list.
    <Fact>
    Public Sub TheSealBoxIsPlacedAndItsPositionRead()
        Place("tx병원직인", 6, 2)
        Dim Seal = Layout.DrawingContainer.Single()
        Seal.Location = New Point(150, 60)
        Run("sprForm_ShapeDeactivated", Spr("sprForm"), EventArgs.Empty)
        Assert.Equal({"150", "60", "80", "80"}, Enumerable.Range(10, 4).Select(Function(c) Spr("sprAttribute").ActiveSheet.GetText(0, c)))
    End Sub

    ' 여백설정 asks for the four margins and sets them on the layout's print settings.
    <Fact>
    Public Sub TheMarginsAreAskedAndSet()
        Answer("10,20,30,40")
        Click("btnMargin_Click")
        With Layout.PrintInfo.Margin
            Assert.Equal("10,20,30,40", .Left & "," & .Right & "," & .Top & "," & .Bottom)
        End With
    End Sub

    ' 저장 writes the template to the central server: the layout (cp949), its class, the fields with the seal's box.
    <Fact>
    Public Sub ATemplateIsSavedToTheCentralServer()
        E.txtForm.Text = "T809" : E.txtFormName.Text = "시험 서식" : E.cmbClass.SelectedIndex = 0
        E.ApplyDatePicker.Value = #12/1/2026#
        Place("txT8시험", 3, 2)
        Place("tx병원직인", 6, 2)
        Click("cmdSave_Click")
        Assert.Equal("시험 서식|100|99991231|0", CentralValue("SELECT CONCAT_WS('|', cf_formname, cf_class, cf_jungji, cf_etc1) FROM certificateform WHERE cf_form = 'T809' AND cf_version = '20261201'"))
        Assert.Equal("txT8시험:3:2:|tx병원직인:6:2:100,100,80,80", CentralValue("SELECT GROUP_CONCAT(CONCAT_WS(':', cfa_attrcode, cfa_row, cfa_col, cfa_etc1) ORDER BY cfa_seq SEPARATOR '|') FROM certificateformattr WHERE cfa_form = 'T809'"))
        Dim Xml = System.Text.Encoding.GetEncoding(949).GetString(DirectCast(My_SELECT(DbConnection, "SELECT cf_file FROM certificateform WHERE cf_form = 'T809'", "certification").Rows(0)(0), Byte()))
        Dim S As New FpSpread
        S.Open(New IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(Xml)))
        Assert.Equal("txT8시험", S.Sheets(0).Cells(3, 2).Tag)
        Assert.Contains("T809", ColumnValues(Spr("sprFormList").Sheets(0), 1))
    End Sub

    ' For 기타: a general form is saved in the hospital's ilbanform, listed and opened again with its Korean text, and saved again.
    <Fact>
    Public Sub AGeneralFormIsSavedInTheHospitalAndOpensAgain()
        E.cmbLClass.SelectedIndex = 1
        E.txtForm.Text = "T811" : E.txtFormName.Text = "시험 일반서식" : E.cmbClass.SelectedIndex = 0
        Layout.Cells(2, 3).Text = "일반 서식 제목"
        Click("cmdSave_Click")
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM ilbanform WHERE form_code = 'T811'"))
        OpenFromList("T811", "")  ' the list of 기타 forms has no version
        Assert.Equal("일반 서식 제목", Layout.GetText(2, 3))
        Assert.Equal("T811|시험 일반서식", E.txtForm.Text & "|" & E.txtFormName.Text)
        ' Saved again under another class typed in the combo: the same row takes the class and the layout.
        E.cmbClass.Text = "200 기 타" : Layout.Cells(2, 3).Text = "바뀐 제목"
        Click("cmdSave_Click")
        Assert.Equal("200", Scalar("SELECT GROUP_CONCAT(form_gubun) FROM ilbanform WHERE form_code = 'T811'"))
        OpenFromList("T811", "")
        Assert.Equal("바뀐 제목", Layout.GetText(2, 3))
    End Sub

    ' 삭제 removes the template's version shown (form and fields); its other versions stay.
    <Fact>
    Public Sub TheVersionShownIsDeleted()
        ServerTemplate("T810", "20261201", "시험 삭제")
        ServerTemplate("T810", "20250101", "시험 삭제")
        OpenFromList("T810", "20261201")
        Click("cmdDelete_Click")
        Assert.Equal("20250101", CentralValue("SELECT GROUP_CONCAT(cf_version) FROM certificateform WHERE cf_form = 'T810'"))
        Assert.Equal("20250101", CentralValue("SELECT GROUP_CONCAT(DISTINCT cfa_version) FROM certificateformattr WHERE cfa_form = 'T810'"))
    End Sub
    ' 기초 > Attribute 등록 opens the registration dialog (tested in MissingFormTests); what it registered is in the
    ' catalog once it closes.
    <Fact>
    Public Sub TheCatalogIsReloadedAfterTheRegistrationDialog()
        Dim Shown As Form = Nothing
        OnDialog(Sub(F)
                     Shown = F
                     Central("INSERT INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_length) VALUES ('txT8추가', 'T8추가', 'TEXT', 10)")
                     F.Close()
                 End Sub)
        Click("cmdCRAttribute등록_Click")
        Assert.IsType(Of FrmAttribute등록)(Shown)
        Assert.Contains("txT8추가", ColumnValues(Spr("sprAttr").ActiveSheet, 1))
    End Sub

    ' 취소 empties the editor (layout, fields, code); 종료 closes it.
    <Fact>
    Public Sub CancelEmptiesTheEditorAndExitClosesIt()
        E.txtForm.Text = "T813"
        Place("txT8시험", 3, 2)
        Click("cmdCancel_Click")
        Assert.Equal("", E.txtForm.Text)
        Assert.Empty(Placed())
        Assert.Null(Layout.Cells(3, 2).Tag)
        Click("cmdExit_Click")
        Assert.True(E.IsDisposed)
    End Sub
End Class
