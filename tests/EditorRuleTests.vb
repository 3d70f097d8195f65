Imports System.Drawing
Imports FarPoint.Win.Spread

''' <summary>The rules the editor's jobs rest on: the form code, what a save keeps and refuses, where a field may go.</summary>
Public Class EditorRuleTests
    Inherits EditorFixture

    ' txtForm.Leave: a numeric code is padded to 4 digits for 제증명 and to 10 for 기타; a code with letters is kept.
    <Fact>
    Public Sub ANumericFormCodeIsPaddedForItsClass()
        Dim Leave = Function(Code As String)
                        E.txtForm.Text = Code
                        Run("txtForm_Leave", E.txtForm, EventArgs.Empty)
                        Return E.txtForm.Text
                    End Function
        Assert.Equal("0012", Leave("12"))
        Assert.Equal("T8a", Leave("T8a"))
        E.cmbLClass.SelectedIndex = 1
        Assert.Equal("0000000012", Leave("12"))
    End Sub

    ' FormSave: no code or no name, no row; a second save of a version replaces its fields while the stop date and
    ' the 자동배포 flag are stored.
    <Fact>
    Public Sub ASaveNeedsCodeAndNameAndReplacesItsVersion()
        E.txtFormName.Text = "시험 서식"
        Click("cmdSave_Click")
        E.txtForm.Text = "T820"
        Click("cmdSave_Click")
        Assert.Equal({"서식코드를 입력하세요.!!", "서식명칭을 입력하세요.!!"}, Said)
        Assert.Equal("0", CentralValue("SELECT COUNT(*) FROM certificateform WHERE cf_form = 'T820'"))
        For Each Fields In {({"txT8시험", "tx의사성명"}), ({"txT8시험"})}
            E.txtForm.Text = "T820" : E.txtFormName.Text = "시험 서식" : E.ApplyDatePicker.Value = #12/1/2026#
            For i = 0 To Fields.Length - 1
                Place(Fields(i), 3 + i, 2)
            Next
            E.ExpiryDatePicker.Value = #6/30/2027# : E.ChkJadongBaepo.Checked = True
            Click("cmdSave_Click")
        Next
        Assert.Equal("20261201|20270630|1", CentralValue("SELECT GROUP_CONCAT(CONCAT_WS('|', cf_version, cf_jungji, cf_etc1)) FROM certificateform WHERE cf_form = 'T820'"))
        Assert.Equal("txT8시험", CentralValue("SELECT GROUP_CONCAT(cfa_attrcode) FROM certificateformattr WHERE cfa_form = 'T820'"))
    End Sub

    ' AttrAddCatalog refuses a cell that holds something; AttrAdd (a formula) refuses a cell holding another field.
    <Fact>
    Public Sub AnOccupiedCellRefusesAField()
        Place("txT8시험", 3, 2)
        Place("tx의사성명", 3, 2)
        Layout.SetActiveCell(3, 2)
        Click("계산식등록_Click")
        Ctl(Of TextBox)("txtFormula").Text = "1+1"
        Click("btnFormulaAdd_Click")
        Assert.Equal({"빈 셀이 아닙니다.!!!", "빈 셀이 아닙니다.!!!"}, Said)
        Assert.Equal({"txT8시험"}, Placed())
        Assert.Equal("txT8시험", Layout.Cells(3, 2).Tag)
        Assert.Equal("", Layout.Cells(3, 2).Formula & "")
    End Sub

    ' CHECKONLY: the boxes of one field are numbered in their tags, 000 for the first.
    <Fact>
    Public Sub TheBoxesOfACheckFieldAreNumbered()
        Place("ckT8동의", 3, 2)
        Place("ckT8동의", 3, 4)
        Place("ckT8동의", 3, 6)
        Assert.Equal({"000ckT8동의", "001ckT8동의", "002ckT8동의"}, {Layout.Cells(3, 2).Tag, Layout.Cells(3, 4).Tag, Layout.Cells(3, 6).Tag})
        Assert.Equal({"000", "001", "002"}, ColumnValues(Spr("sprAttribute").ActiveSheet, 7).Take(3))
    End Sub
    ' 행추가/열삭제: the placed fields follow the rows and columns inserted or removed before them.
    <Fact>
    Public Sub FieldsFollowInsertedAndRemovedRowsAndColumns()
        Place("txT8시험", 3, 2)
        Layout.SetActiveCell(1, 0)
        Click("btRowAdd_Click")
        Click("btColDel_Click")
        Assert.Equal("txT8시험", Layout.Cells(4, 1).Tag)
        Assert.Equal("4,1", Spr("sprAttribute").ActiveSheet.GetText(0, 2) & "," & Spr("sprAttribute").ActiveSheet.GetText(0, 3))
    End Sub

    ' cmbBorder: each entry of the line-style list draws the style it names, on each side and around the selection.
    <Fact>
    Public Sub EachLineStyleDrawsTheStyleItNames()
        Dim Named = {"Solid:ThinLine", "Dash:Dashed", "Dot:Dotted", "Dash Dot:DashDot", "Dash Dot Dot:DashDotDot", "Medium Line:MediumLine", "Thick:ThickLine", "Double Line:DoubleLine"}
        Dim Box = Ctl(Of DevComponents.DotNetBar.ComboBoxItem)("cmbBorder")
        Assert.Equal(Named.Length, Box.Items.Count)
        For i = 0 To Named.Length - 1
            Box.SelectedIndex = i
            Layout.ClearSelection() : Layout.AddSelection(i, 0, 1, 1)
            For Each Side In {"btTopLine_Click", "btLeftLine_Click", "btRightLine_Click", "btBottomLine_Click"} : Click(Side) : Next
            Layout.ClearSelection() : Layout.AddSelection(i, 2, 1, 1)
            Click("btOutLine_Click")
            For Each B As FarPoint.Win.ComplexBorder In {Layout.Cells(i, 0).Border, Layout.Cells(i, 2).Border}
                Assert.Equal(Enumerable.Repeat(Named(i), 4), {B.Top, B.Left, B.Right, B.Bottom}.Select(Function(S) Box.SelectedItem.ToString() & ":" & S.Style.ToString()))
            Next
        Next
    End Sub

    ' AttributeDelete: after a field is deleted in the field list no field stays chosen, so 적용 writes over no other.
    <Fact>
    Public Sub ApplyAfterADeleteChangesNoOtherField()
        Place("tx의사성명", 8, 4)
        Place("txT8시험", 3, 2)
        Run("sprAttribute_CellClick", Spr("sprAttribute"), Cell(0))
        Spr("sprAttribute").ActiveSheet.SetActiveCell(0, 0)
        Run("sprAttribute_KeyDown", Spr("sprAttribute"), New KeyEventArgs(Keys.Delete))
        Click("cmdSummit_Click")
        Assert.Equal({"txT8시험"}, Placed())
        Assert.Equal("3,2,30", String.Join(",", Enumerable.Range(2, 3).Select(Function(c) Spr("sprAttribute").ActiveSheet.GetText(0, c))))
    End Sub
End Class
