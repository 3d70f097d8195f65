' Lets the user place typed input fields into the cells of the Spread sheet sprForm, and keeps
' those cells in step with the attribute list in sprAttribute. Load centres the form on the first
' screen, opens the MariaDB connection into DbConnection, runs the setup routines in a fixed
' order, and sets FormLoadChk last. AttrAdd and AttrAddCatalog turn a record's Type string into a
' cell type, put the name or code into the cell's text or tag, and write the chosen cell back into
' the ByRef record. For CHECKONLY fields, AttrAddCatalog uses AttrbuteExist and AttrbuteIndexExist
' to build the cell tag. AttributeDelete undoes a placement on sheet 0 and can also drop the
' matching attribute row.
Imports FarPoint.Win.Spread
Imports DevExpress.Utils
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Imaging
Imports FarPoint.ExcelTabModel.ExcelFile.Save.ExcelSave
Imports System.Data.OleDb
Imports System.IO.File
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' FormLoadChk turns True only after every setup call in Load has returned. DbConnection is
    ''' filled in by ServerConnectMariaDB during Load.
    ''' </summary>
    Private FormLoadChk As Boolean = False : Public DbConnection As MySql.Data.MySqlClient.MySqlConnection
    Private ShapeJik As New FarPoint.Win.Spread.DrawingSpace.RectangleShape  '직인 관련 Shape 선언

    Public Sub New()
        InitializeComponent()
        cmbFormula.Items.AddRange(New String() {"", "SUM", "SUMIF", "REPLACE", "AVERAGE", "IF", "COUNT", "MAX", "SIN"})
        ' Index 0 is the leading blank item, so the combo starts with no function chosen.
        cmbFormula.SelectedIndex = 0
    End Sub

    Private Sub Frm서식편집_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frm서식편집_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        sprForm.Tag = "-f"
        sprForm.BorderCollapse = FarPoint.Win.Spread.BorderCollapse.Collapse
        ' The "/" operator gives a Double, which VB rounds when it is stored in Top. For example,
        ' (1045 - 700) / 2 = 172.5, which rounds to even and gives 172.
        Me.Top = (Screen.AllScreens(0).WorkingArea.Height - Me.Height) / 2  '폼의 크기를 얻어
        Me.Left = (Screen.AllScreens(0).WorkingArea.Width - Me.Width) / 2   '중앙배치로 해라.
        ' Format drops the time of day, and the string converts back to today's date at midnight.
        ApplyDatePicker.Value = Format(Date.Now, "yyyy-MM-dd")
        SpreadSetCursor(Me)
        ' The connection is made before the loaders and FormClear run.
        ServerConnectMariaDB(DbConnection)
        MakeDirectory()
        CRAttrsLoad()
        BorderComboSet()
        ClassComboSet()
        FormClear()
        FormLoadChk = True
        ShapeJik.Visible = False
    End Sub

    ''' <summary>
    ''' Returns 0 and shows a message when AttributeCheck reports the cell as occupied, and returns
    ''' 2 with no change for its result 2. Otherwise it places the field and returns 1. A Row or Col
    ''' of -1 means the active cell of the active sheet.
    ''' </summary>
    Private Function AttrAdd(ByRef faR As FAttrRecord, Optional Row As Integer = -1, Optional Col As Integer = -1) As Integer
        With sprForm.ActiveSheet
            Row = IIf(Row = -1, .ActiveRowIndex, Row)
            Col = IIf(Col = -1, .ActiveColumnIndex, Col)
            Select Case AttributeCheck(Row, Col, faR.Type)
                Case 0 : Msg("빈 셀이 아닙니다.!!!", MessageBoxButtons.OK, 1, "") : Return 0
                Case 2 : Return 2
            End Select
            ' The old cell type is cleared first, so types that set none, such as GRID, leave a
            ' plain cell.
            .Cells(Row, Col).CellType = Nothing
            Select Case UCase(faR.Type)
                Case "LABEL"
                    Dim CtTxt As New TextCellType
                    .Cells(Row, Col).CellType = New EmptyCellType
                    .Cells(Row, Col).Text = faR.AttrName
                    .Cells(Row, Col).Locked = True
                Case "TEXT"
                    Dim CtTxt As New TextCellType
                    .Cells(Row, Col).CellType = CtTxt
                    ' Size is ByRef, so the caller's record also gets the fallback. Over 10000 or
                    ' exactly 0 becomes 100, so 20000 becomes 100 and 50 stays 50. Negative sizes
                    ' pass through unchanged.
                    If faR.Size > 10000 Or faR.Size = 0 Then faR.Size = 100
                    CtTxt.MaxLength = faR.Size
                    .Cells(Row, Col).Text = faR.AttrName
                Case "TEXTAREA"
                    Dim CtTxt As New TextCellType
                    .Cells(Row, Col).CellType = CtTxt
                    CtTxt.Multiline = True
                    CtTxt.WordWrap = True
                    CtTxt.ScrollBars = ScrollBars.Vertical
                    ' The same rule applies here, but with a fallback of 2000.
                    If faR.Size > 10000 Or faR.Size = 0 Then faR.Size = 2000
                    CtTxt.MaxLength = faR.Size
                    .Cells(Row, Col).Text = faR.AttrName
                Case "CHECK"
                    Dim CtCheck As New CheckBoxCellType
                    .Cells(Row, Col).CellType = CtCheck
                    ' Check, button and image cells show no name text, so the name is kept in Tag
                    ' instead.
                    .Cells(Row, Col).Tag = faR.AttrName
                    CtCheck.Caption = ""
                Case "BUTTON"
                    Dim CtBtn As New ButtonCellType
                    .Cells(Row, Col).CellType = CtBtn
                    .Cells(Row, Col).Tag = faR.AttrName
                Case "IMAGE"
                    Dim CtImg As New ImageCellType
                    CtImg.Style = FarPoint.Win.RenderStyle.Stretch
                    .Cells(Row, Col).CellType = CtImg
                    .Cells(Row, Col).Tag = faR.AttrName
                Case "NUMERIC"
                    Dim CtNum As New NumberCellType : CtNum.FixedPoint = False
                    .Cells(Row, Col).CellType = CtNum
                Case "DATE/TIME"
                    Dim CtDate As New DateTimeCellType
                    .Cells(Row, Col).CellType = CtDate
                    CtDate.DateTimeFormat = DateTimeFormat.UserDefined
                Case "COMBO"
                    Dim CtCombo As New ComboBoxCellType
                    .Cells(Row, Col).CellType = CtCombo
                ' GRID gets no cell type, only the cleared cell and the recorded position.
                Case "GRID"
                ' These three types share a fixed limit of 255 characters and store the name in
                ' both Text and Tag.
                Case "SKCODE", "SKMYUNG", "JYMYUNG"
                    Dim CtTxt As New TextCellType
                    .Cells(Row, Col).CellType = CtTxt
                    CtTxt.MaxLength = 255
                    .Cells(Row, Col).Text = faR.AttrName
                    .Cells(Row, Col).Tag = faR.AttrName
            End Select
            ' The caller reads the final position back from faR.
            faR.Row = Row
            faR.Col = Col
            AttrAdd = 1
        End With
    End Function

    ''' <summary>
    ''' Places a field of the attribute catalog (sprAttr) at the active cell; called by sprAttr_CellDoubleClick.
    ''' </summary>
    Private Function AttrAddCatalog(ByRef faR As FAttrRecord) As Boolean
        ' sRow and IndexExist only receive AttrbuteExist's outputs.
        Dim Row, Col As Integer, sRow As Integer : Dim IndexExist As Boolean

        ' This always works on sheet 0 at its active cell, whatever sheet is active.
        With sprForm.Sheets(0)
            Dim ctrlTxt As New TextCellType
            Dim ctrlChk As New CheckBoxCellType
            Dim ctrlRdo As New MultiOptionCellType
            Dim ctrlBtn As New ButtonCellType
            Dim ctrlCbo As New ComboBoxCellType
            Dim ctrlNum As New NumberCellType
            Dim ctrlCrr As New GeneralCellType
            Dim ctrlDTP As New DateTimeCellType

            Row = .ActiveRowIndex : Col = .ActiveColumnIndex
            ' Value?.ToString yields Nothing for an empty value, and VB compares Nothing as equal
            ' to "". So a cell passes only when both its trimmed text and its value are blank.
            If Trim(.Cells(Row, Col).Text) <> "" Or
                        .Cells(Row, Col).Value?.ToString <> "" Then Msg("빈 셀이 아닙니다.!!!", MessageBoxButtons.OK, 1, "") : Return False
            .Cells(Row, Col).CellType = Nothing

            Select Case UCase(faR.Type)
                ' LABEL shows the code and TITLE shows the name. Both are locked and keep the code
                ' in Tag.
                Case "LABEL"
                    .Cells(Row, Col).CellType = New EmptyCellType
                    .Cells(Row, Col).Tag = faR.AttrCode
                    .Cells(Row, Col).Text = faR.AttrCode
                    .Cells(Row, Col).Locked = True
                Case "TITLE"
                    .Cells(Row, Col).CellType = New EmptyCellType
                    .Cells(Row, Col).Tag = faR.AttrCode
                    .Cells(Row, Col).Text = faR.AttrName
                    .Cells(Row, Col).Locked = True
                Case "TEXT"
                    .Cells(Row, Col).CellType = ctrlTxt
                    ' Over 10000 or 0 falls back to 100, and the ByRef record is updated as well.
                    If faR.Size > 10000 Or faR.Size = 0 Then faR.Size = 100
                    ctrlTxt.MaxLength = faR.Size
                    .Cells(Row, Col).Tag = faR.AttrCode
                    .Cells(Row, Col).Text = faR.AttrCode
                Case "TEXTAREA"
                    .Cells(Row, Col).CellType = ctrlTxt
                    ctrlTxt.Multiline = True
                    ctrlTxt.WordWrap = True
                    ctrlTxt.ScrollBars = ScrollBars.Vertical
                    ' TEXTAREA falls back to 2000 instead.
                    If faR.Size > 10000 Or faR.Size = 0 Then faR.Size = 2000
                    ctrlTxt.MaxLength = faR.Size
                    .Cells(Row, Col).Tag = faR.AttrCode
                    .Cells(Row, Col).Text = faR.AttrCode
                Case "CHECK"
                    .Cells(Row, Col).CellType = ctrlChk
                    .Cells(Row, Col).Tag = faR.AttrCode
                    ctrlChk.Caption = ""
                ' The tag is a three-digit index followed by the code. It is "000" when column 5
                ' of sprAttribute has no row with this code. Otherwise the index is one more than
                ' the highest index for this name, so a highest index of 7 gives "008" & AttrCode.
                Case "CHECKONLY"
                    .Cells(Row, Col).CellType = ctrlChk
                    If Not AttrbuteExist(faR, sRow, IndexExist) Then
                        faR.Idx = "000"
                    Else
                        faR.Idx = Format(Val(AttrbuteIndexExist(faR)), "000")
                    End If
                    .Cells(Row, Col).Tag = faR.Idx & faR.AttrCode
                    ctrlChk.Caption = ""
                Case "RADIO"
                    .Cells(Row, Col).CellType = ctrlRdo
                    ctrlRdo.Orientation = FarPoint.Win.RadioOrientation.Horizontal
                    ' The radio cell has a single option, labelled with the field name.
                    ctrlRdo.Items = {faR.AttrName}
                    .Cells(Row, Col).Tag = faR.AttrCode
                Case "BUTTON"
                    .Cells(Row, Col).CellType = ctrlBtn
                    .Cells(Row, Col).Tag = faR.AttrCode
                    ctrlBtn.Text = faR.AttrName
                Case "IMAGE"
                    .Cells(Row, Col).CellType = New ImageCellType
                    .Cells(Row, Col).Tag = faR.AttrCode
                Case "NUMERIC"
                    ' The number cell allows 0 through 9.9 with one decimal place. The values are
                    ' given as strings and converted implicitly.
                    ctrlNum.FixedPoint = False : ctrlNum.MaximumValue = "9.9" : ctrlNum.MinimumValue = "0" : ctrlNum.DecimalPlaces = "1"
                    .Cells(Row, Col).CellType = ctrlNum
                    .Cells(Row, Col).Tag = faR.AttrCode
                Case "DATE/TIME"
                    .Cells(Row, Col).CellType = ctrlDTP
                    ctrlDTP.DateTimeFormat = DateTimeFormat.UserDefined
                    ' BaseText supplies the custom date pattern.
                    ctrlDTP.UserDefinedFormat = faR.BaseText
                    .Cells(Row, Col).Tag = faR.AttrCode
                Case "GRID"
                Case "COMBO"
                    .Cells(Row, Col).CellType = ctrlCbo
                    .Cells(Row, Col).Tag = faR.AttrCode
            End Select
            faR.Row = Row : faR.Col = Col
            AttrAddCatalog = True
        End With
    End Function

    ''' <summary>
    ''' Stops at the first row whose column 5 matches AttrCode, ignoring case. On a match it sets
    ''' sRow and sets IndexExist from column 7. With no match it returns False and leaves both ByRef
    ''' values untouched.
    ''' </summary>
    Private Function AttrbuteExist(faR As FAttrRecord, ByRef sRow As Integer, ByRef IndexExist As Boolean) As Boolean
        With sprAttribute.ActiveSheet
            For Row As Integer = 0 To .RowCount - 1
                If UCase(.Cells(Row, 5).Value) = UCase(faR.AttrCode) Then
                    sRow = Row
                    ' An empty column 7 compares equal to "", so IndexExist becomes False.
                    If .Cells(Row, 7).Value = "" Then IndexExist = False Else IndexExist = True
                    Return True
                End If
            Next Row
        End With
        Return False
    End Function

    ''' <summary>
    ''' Returns the highest column 7 value among the rows whose column 0 matches AttrName, ignoring
    ''' case, plus 1. With no match it returns 1, and Val turns non-numeric text into 0. For
    ''' example, the values "2" and "5" give 6.
    ''' </summary>
    Private Function AttrbuteIndexExist(faR As FAttrRecord) As Integer
        Dim RowCnt = 0 : Dim tmpRowCnt As Integer
        With sprAttribute.ActiveSheet
            Dim LastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) '마지막 데이터가 있는 행을 구한다.
            ' Only rows up to the last row holding data are scanned.
            For Row As Integer = 0 To LastRow
                If UCase(.Cells(Row, 0).Value) = UCase(faR.AttrName) Then
                    tmpRowCnt = Val(.Cells(Row, 7).Value)
                    If RowCnt < tmpRowCnt Then RowCnt = tmpRowCnt
                End If
            Next Row
        End With
        Return RowCnt + 1
    End Function

    Private Sub AttributeDelete(Row As Integer, Col As Integer, AttSprRow As Integer)

        ' An AttSprRow of -1 clears only the form cell and leaves the attribute grid alone. A removed
        ' row moves the rows below up: no field stays chosen, as after 적용, so 적용 can't write over the next.
        If AttSprRow > -1 Then
            sprAttribute.ActiveSheet.RemoveRows(AttSprRow, 1)
            lblRow.Text = ""
            ' Passing True clears only the data, so the property grid keeps its formatting.
            sprProperty.ActiveSheet.ClearRange(0, 0, sprProperty.ActiveSheet.RowCount, sprProperty.ActiveSheet.ColumnCount, True)
        End If
        ' Like AttrAddCatalog, this always works on sheet 0. All five parts are cleared because
        ' AttrAddCatalog's empty-cell check reads both Text and Value.
        With sprForm.Sheets(0)
            .Cells(Row, Col).Formula = Nothing
            .Cells(Row, Col).Value = Nothing
            .Cells(Row, Col).CellType = Nothing
            .Cells(Row, Col).Tag = Nothing
            .Cells(Row, Col).Text = Nothing
        End With
    End Sub

End Class
