' Provides the event handlers of a form-layout editor built on FarPoint Spread grids. sprForm
' holds the layout, sprAttribute lists the fields placed on it by row and column, sprAttr is the
' field catalog and sprProperty shows one field's properties. AttributeCheck is the lookup that
' ties a layout cell to its sprAttribute row, and the formula, clear, delete and click handlers
' call it before AttributeDelete or AttrInProperty. Formula mode stores the target cell in
' txtFormula.Tag between the toggle, the reference clicks and AddFormula. The ShapeJik seal box is
' placed from a certificateformattr row, and its geometry is copied back into the grids whenever
' the shape is activated or deactivated.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace
Imports pelnodexModCommon

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Snapshot of the cell chosen when formula mode starts, kept in txtFormula.Tag. The formula
    ''' then lands on this cell, and its original back color can be restored, even if the active
    ''' cell moves while references are being picked.
    ''' </summary>
    Private Structure FormulaRecord
        Public Row As Integer
        Public Col As Integer
        Public BackColor As Color
    End Structure

    Private Sub btnFormula_CheckedChanged(sender As Object, e As EventArgs) Handles btnFormula.CheckedChanged
        ' Ignores changes made while the form is still loading, so setting the button's initial
        ' state does not tint a cell.
        If FormLoadChk = False Then Return
        pnlFormula.Visible = btnFormula.Checked

        With sprForm.ActiveSheet
            Dim fRecord As FormulaRecord
            If btnFormula.Checked Then
                fRecord.Row = .ActiveRowIndex
                fRecord.Col = .ActiveColumnIndex
                ' The original color is saved before the cell is tinted; unchecking writes it back
                ' from the Tag.
                fRecord.BackColor = .Cells(fRecord.Row, fRecord.Col).BackColor
                .Cells(fRecord.Row, fRecord.Col).BackColor = Color.LightSkyBlue
                txtFormula.Tag = fRecord
            ElseIf TypeOf txtFormula.Tag Is FormulaRecord Then
                fRecord = CType(txtFormula.Tag, FormulaRecord)
                .Cells(fRecord.Row, fRecord.Col).BackColor = fRecord.BackColor
                ' Clearing the Tag makes AddFormula fall back to the active cell next time.
                txtFormula.Tag = Nothing
            End If

        End With
    End Sub

    ''' <summary>
    ''' Applies the text of txtFormula to the cell recorded by formula mode, or to the active cell
    ''' when there is no record; an empty text removes that cell's Formula entry from sprAttribute
    ''' instead.
    ''' </summary>
    Private Sub AddFormula()
        Dim strFormula As String = Trim(txtFormula.Text)
        Dim fRecord As FormulaRecord = New FormulaRecord

        With sprForm.ActiveSheet
            .RecalculateAll()

            If TypeOf txtFormula.Tag Is FormulaRecord Then
                fRecord = CType(txtFormula.Tag, FormulaRecord)
            Else
                fRecord.Row = .ActiveRowIndex
                fRecord.Col = .ActiveColumnIndex
            End If

            '공백입력일 경우
            If strFormula = "" Then
                Dim attrSprRow As Integer = -1
                Dim attrChk As Integer = AttributeCheck(fRecord.Row, fRecord.Col, "Formula", attrSprRow)

                ' Only result 2 (an entry of type Formula at this cell) is deleted; a cell holding
                ' another field type (0) or no entry (1) is left alone.
                If attrChk = 2 Then
                    AttributeDelete(fRecord.Row, fRecord.Col, attrSprRow)
                End If
            Else
                Try
                    ' The formula is written only when ControlInsert returns 1 or 2; any other
                    ' result leaves the cell as it was.
                    Dim Result As Integer = ControlInsert("Formula", fRecord.Row, fRecord.Col, False)

                    If Result = 1 Or Result = 2 Then
                        ' An invalid expression throws here and is handled by the Catch.
                        ' Unchecking btnFormula afterwards runs btnFormula_CheckedChanged, which
                        ' restores the saved back color and clears the Tag.
                        .Cells(fRecord.Row, fRecord.Col).Formula = strFormula
                        btnFormula.Checked = False
                        .SetActiveCell(fRecord.Row, fRecord.Col)
                    End If

                Catch ex As Exception
                    .Cells(fRecord.Row, fRecord.Col).Formula = Nothing
                    modCommon.Msg("수식이 올바르지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Scans sprAttribute's first sheet, and the first row whose Row and Col match the cell decides
    ''' the result. Types are compared case-insensitively, and SprRow gets the matching row or -1.
    ''' Example: an entry Row=3, Col=5, Type "formula" gives 2 for (3,5,"Formula"). The same entry
    ''' gives 0 for (3,5,""), which is how callers use an empty type just to find the row.
    ''' </summary>
    Private Function AttributeCheck(tRow As Integer, tCol As Integer, attType As String, Optional ByRef SprRow As Integer = -1) As Integer       '0 : 다른 속성, 1 : 같은 속성 없음, 2 : 같은 속성 존제
        SprRow = -1

        With sprAttribute.Sheets(0)
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim attrRow As Integer = -1
                ' A Row or Col value that is not numeric stays -1, so that row can never match.
                If IsNumeric(.Cells(r, .Columns("Row").Index).Value) Then attrRow = Val(.Cells(r, .Columns("Row").Index).Value)

                Dim attrCol As Integer = -1
                If IsNumeric(.Cells(r, .Columns("Col").Index).Value) Then attrCol = Val(.Cells(r, .Columns("Col").Index).Value)

                Dim attrType As String = Trim(.Cells(r, .Columns("Type").Index).Value)

                If (attrRow = -1 Or attrCol = -1) = False Then
                    If attrRow = tRow And attrCol = tCol Then
                        SprRow = r
                        If LCase(attType) = LCase(attrType) Then
                            Return 2
                        Else
                            Return 0
                        End If
                    End If
                End If
            Next
        End With

        ' Reached when no entry has these coordinates, including when the grid is empty.
        Return 1
    End Function

    Private Sub btnFormulaAdd_Click(sender As Object, e As EventArgs) Handles btnFormulaAdd.Click
        AddFormula()
    End Sub

    Private Sub txtFormula_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormula.KeyDown
        If e.KeyCode = Keys.Enter Then
            AddFormula()
        End If
    End Sub

    ''' <summary>
    ''' Appends the reference that sprForm_CellClick put in txtFormulaPoint to the formula, after
    ''' dropping trailing spaces, and returns focus so typing can continue.
    ''' </summary>
    Private Sub btnFormulaPointAdd_Click(sender As Object, e As EventArgs) Handles btnFormulaPointAdd.Click
        Dim strCell As String = Trim(txtFormulaPoint.Text)
        If strCell <> "" Then
            txtFormula.Text = RTrim(txtFormula.Text) & strCell
            txtFormula.Focus()
        End If
    End Sub

    Private Sub btnAttibuteClear_Click(sender As Object, e As EventArgs) Handles btnAttibuteClear.Click
        AttributeClear()
    End Sub

    ''' <summary>
    ''' Removes the field entries of every cell in the target area. That area is the first selection
    ''' when IsBlockedSpr reports a block, otherwise the active cell widened to its span. Example:
    ''' an active cell (2,1) spanning 2 rows and 3 columns covers rows 2–3 and columns 1–3, six
    ''' cells.
    ''' </summary>
    Private Sub AttributeClear()
        Dim sv As SheetView = sprForm.ActiveSheet
        Dim minR, minC, maxR, maxC As Integer

        If IsBlockedSpr(sprForm, sprForm.ActiveSheetIndex) Then
            ' Only selection 0 is used; any further selections are ignored.
            With sv.GetSelection(0)
                minR = .Row
                minC = .Column
                maxR = minR + .RowCount - 1
                maxC = minC + .ColumnCount - 1
            End With
        Else
            minR = sv.ActiveRowIndex
            minC = sv.ActiveColumnIndex
            Dim span As FarPoint.Win.Spread.Model.CellRange = sv.GetSpanCell(minR, minC)
            If span Is Nothing Then
                maxR = minR
                maxC = minC
            Else
                maxR = minR + span.RowCount - 1
                maxC = minC + span.ColumnCount - 1
            End If
        End If

        For R = minR To maxR
            For C = minC To maxC
                Dim attrSprRow As Integer = -1
                ' The empty type is used only to locate the row; for a cell without an entry,
                ' attrSprRow stays -1 and is passed on as such.
                AttributeCheck(R, C, "", attrSprRow)
                AttributeDelete(R, C, attrSprRow)
            Next
        Next
    End Sub

    Private Sub 체크이미지변경_Click(sender As Object, e As EventArgs) Handles 체크이미지변경.Click
        ' The Tag was set by sprForm_CellClick to the right-clicked checkbox cell type, so the
        ' dialog receives that cell type object.
        Dim frm As Frm체크이미지 = New Frm체크이미지(sender.Tag)
        frm.ShowDialog()
    End Sub

    Private Sub 체크박스캡션추가_Click(sender As Object, e As EventArgs) Handles 체크박스캡션추가.Click
        With sprForm.Sheets(0)
            ' The active cell is read before the modal dialog opens; a right-click has already
            ' made it the clicked cell.
            Dim R As Integer = .ActiveRowIndex
            Dim C As Integer = .ActiveColumnIndex

            Dim frm As Frm체크박스캡션내용추가 = New Frm체크박스캡션내용추가
            frm.ShowDialog()

            ' Leaving either the caption or the alignment unset in the dialog leaves the cell
            ' unchanged.
            If frm.CaptionText = "" Or frm.TextAlign = -1 Then Exit Sub

            ' The caption and alignment are set on the cell's current checkbox cell type object;
            ' the menu offers this item only for checkbox cells.
            Dim cell As CheckBoxCellType = .Cells(R, C).CellType
            cell.Caption = frm.CaptionText

            ' Codes 0 to 3 are the dialog's list positions (TextBottomPictTop, TextLeftPictRight,
            ' TextRightPictLeft, TextTopPictBottom). Any other value keeps the current alignment.
            Select Case frm.TextAlign
                Case "0"
                    cell.TextAlign = ButtonTextAlign.TextBottomPictureTop
                Case "1"
                    cell.TextAlign = ButtonTextAlign.TextLeftPictureRight
                Case "2"
                    cell.TextAlign = ButtonTextAlign.TextRightPictureLeft
                Case "3"
                    cell.TextAlign = ButtonTextAlign.TextTopPictureBottom
            End Select
        End With
    End Sub

    Private Sub BtnMultiline_Click(sender As Object, e As EventArgs) Handles BtnMultiline.Click
        With sprForm.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            Dim R As Integer = .ActiveRowIndex
            Dim C As Integer = .ActiveColumnIndex
            ' A new multiline text type replaces whatever cell type the active cell had, such as a
            ' checkbox or image, together with its settings.
            Dim Cell As TextCellType = New TextCellType
            Cell.Multiline = True

            .Cells(R, C).CellType = Cell
        End With
    End Sub

#Region "병원직인"
    Private Sub HospitalJikLoad(Form As String, Version As String)
        ' The shape is shown only when a stored position exists for this form and version; it is
        ' then made movable and sizable and added to the active layout sheet.
        If HospitalJikPositionRead(Form, Version) = False Then Exit Sub

        With ShapeJik
            .Visible = True
            .CanMove = Moving.HorizontalAndVertical
            .CanSize = Sizing.HeightAndWidth
            .BackColor = Color.Gray
            .ShapeOutlineColor = Color.Black
        End With

        sprForm.ActiveSheet.AddShape(ShapeJik)

    End Sub

    Private Function HospitalJikPositionRead(Form As String, Version As String) As Boolean
        ' Backslashes and single quotes are doubled so the values can sit inside quoted SQL
        ' literals; for example, 1'2 becomes 1''2.
        Dim safeForm As String = Replace(Replace(Form, "\", "\\"), "'", "''")
        Dim safeVersion As String = Replace(Replace(Version, "\", "\\"), "'", "''")
        Dim strSQL As String =
            String.Format(" SELECT cfa_etc1 FROM certificateformattr
                                 WHERE cfa_form = '{0}'
                                 AND cfa_version = '{1}'
                                 AND cfa_attrcode = 'tx병원직인' ", safeForm, safeVersion)

        Dim dt As DataTable = My_SELECT(DbConnection, strSQL, "certification")

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            dt = Nothing
            Return False
        End If

        ' cfa_etc1 holds "Left,Top,Width,Height" from the first returned row; for example,
        ' "120,80,60,60" puts the shape at (120,80) with a size of 60×60.
        Dim tmpArr() As String = Split(dt.Rows(0).Item("cfa_etc1"), ",")

        Dim Left As Integer = 0
        Dim Top As Integer = 0
        Dim Width As Integer = 0
        Dim Height As Integer = 0

        ' With any other number of parts all four values stay 0, so the shape gets location (0,0)
        ' and zero size while the function still returns True.
        If tmpArr.Length = 4 Then
            Left = CInt(Val(tmpArr(0)))
            Top = CInt(Val(tmpArr(1)))
            Width = CInt(Val(tmpArr(2)))
            Height = CInt(Val(tmpArr(3)))
        End If

        With ShapeJik
            .Location = New Point(Left, Top)
            .Size = New Size(Width, Height)
        End With

        Return True
    End Function

    Private Sub sprForm_ShapeActivated(sender As Object, e As EventArgs) Handles sprForm.ShapeActivated
        ' Activating and deactivating both copy the geometry, so a move or resize is recorded once
        ' the user leaves the shape.
        If ShapeJik.Visible = False Then Exit Sub

        HospitalJikValueRead()
    End Sub

    Private Sub sprForm_ShapeDeactivated(sender As Object, e As EventArgs) Handles sprForm.ShapeDeactivated
        If ShapeJik.Visible = False Then Exit Sub

        HospitalJikValueRead()
    End Sub

    ''' <summary>
    ''' Writes X, Y, Width and Height into columns 10–13 of every sprAttribute row whose code column
    ''' (5) is tx병원직인, the columns AttrRecordRead reads as Xpoint..Height. When the property panel
    ''' shows that field, rows 9–12 of sprProperty are updated too.
    ''' </summary>
    Private Sub HospitalJikValueRead()
        With sprAttribute.ActiveSheet
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If Trim(.GetText(r, 5)) = "tx병원직인" Then
                    .Cells(r, 10).Value = ShapeJik.Location.X
                    .Cells(r, 11).Value = ShapeJik.Location.Y
                    .Cells(r, 12).Value = ShapeJik.Width
                    .Cells(r, 13).Value = ShapeJik.Height
                End If
            Next
        End With

        If lblAttrName.Text = "tx병원직인" Then
            With sprProperty.ActiveSheet
                .Cells(9, 1).Value = ShapeJik.Location.X
                .Cells(10, 1).Value = ShapeJik.Location.Y
                .Cells(11, 1).Value = ShapeJik.Width
                .Cells(12, 1).Value = ShapeJik.Height
            End With
        End If
    End Sub

#End Region


    Private Sub sprFormList_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprFormList.SheetTabClick
        If FormLoadChk = False Then Exit Sub
        ' Reloads the list for the clicked tab, but not during form load.
        CRFormListLoad(e.SheetTabIndex)
    End Sub

    ' Opens the template double-clicked in the list (name, code, version) with its seal box.
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick
        If e.ColumnHeader Or e.RowHeader Then Exit Sub
        With sprFormList.ActiveSheet
            Dim Form As String = Trim(.GetText(e.Row, 1)), Version As String = Trim(.GetText(e.Row, 2))
            FormClear()
            ' FormClear empties the editor first, and the seal box is loaded only when OneFormLoad
            ' reports success.
            If OneFormLoad(Form, Trim(.GetText(e.Row, 0)), Version) Then HospitalJikLoad(Form, Version)
        End With
    End Sub

    ' 불러오기: a layout from an .xml file or an Excel sheet.
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        oflgXML.Filter = "서식 (*.xml;*.xls;*.xlsx)|*.xml;*.xls;*.xlsx"
        ' Resetting FileName keeps the previous choice from being proposed; both .xml and Excel
        ' paths go to LoadXMLFile.
        oflgXML.FileName = ""
        If oflgXML.ShowDialog() = DialogResult.OK Then LoadXMLFile(oflgXML.FileName)
    End Sub

    ' The form code is padded as FormSave stores it: 4 digits for 제증명, 10 for 기타.
    Private Sub txtForm_Leave(sender As Object, e As EventArgs) Handles txtForm.Leave
        ' Non-numeric codes are kept as typed. Example: "12" becomes "0012" for class index 0 and
        ' "0000000012" for index 1; any other index leaves it unchanged.
        If Not IsNumeric(Trim(txtForm.Text)) Then Exit Sub
        Select Case cmbLClass.SelectedIndex
            Case 0 : txtForm.Text = Format(Val(txtForm.Text), "0000")
            Case 1 : txtForm.Text = Format(Val(txtForm.Text), "0000000000")
        End Select
    End Sub

    Private Sub txtForm_KeyDown(sender As Object, e As KeyEventArgs) Handles txtForm.KeyDown
        If e.KeyCode = Keys.Enter Then txtFormName.Focus()
    End Sub

    ' Places the double-clicked catalog field (명칭, 코드, Type, 크기, MultiLine, enc, BaseText) at the active layout cell.
    Private Sub sprAttr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprAttr.CellDoubleClick
        If e.ColumnHeader Or e.RowHeader Then Exit Sub
        Dim faR As New FAttrRecord
        FAttrRecordClear(faR)
        With sprAttr.ActiveSheet
            faR.AttrName = Trim(.GetText(e.Row, 0)) : faR.AttrCode = Trim(.GetText(e.Row, 1)) : faR.Type = Trim(.GetText(e.Row, 2))
            faR.Size = Val(.GetText(e.Row, 3)) : faR.MultiLine = Trim(.GetText(e.Row, 4)) : faR.Enc = Trim(.GetText(e.Row, 5)) : faR.BaseText = .GetText(e.Row, 6)
        End With
        ' The field is added to sprAttribute only when AttrAddCatalog returns True.
        If AttrAddCatalog(faR) Then AttributeSpreadAdd(faR)
    End Sub

    Private Sub sprAttr_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAttr.CellClick
        ' A left click on a header sorts by that column; a right click opens a search on that
        ' column, labelled with its header text.
        If e.Button = MouseButtons.Left And e.ColumnHeader Then
            pelnodexModComSpread.modComSpread.SpreadSort(sprAttr, e)
        ElseIf e.Button = MouseButtons.Right And e.ColumnHeader Then
            pelnodexModComSpread.modComSpread.SprSearchShow(sprAttr, sprAttr.ActiveSheetIndex, e.Column, sprAttr.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub

    ' A placed field as the grid sprAttribute holds it (항목, Type, Row, Col, 크기, 코드, XmlIndex under "Items", Idx, enc, 줄, X, Y, Width, Height).
    Private Function AttrRecordRead(Row As Integer) As FAttrRecord
        Dim faR As New FAttrRecord
        ' Defaults come from FAttrRecordClear, and Val turns a blank or non-numeric Row, Col, size
        ' or line value into 0.
        FAttrRecordClear(faR)
        With sprAttribute.ActiveSheet
            faR.AttrName = Trim(.GetText(Row, 0)) : faR.Type = Trim(.GetText(Row, 1)) : faR.Row = Val(.GetText(Row, 2)) : faR.Col = Val(.GetText(Row, 3))
            faR.Size = Val(.GetText(Row, 4)) : faR.AttrCode = Trim(.GetText(Row, 5)) : faR.XmlIndex = Val(.GetText(Row, 6)) : faR.Idx = Trim(.GetText(Row, 7))
            faR.Enc = Trim(.GetText(Row, 8)) : faR.MaxRows = Val(.GetText(Row, 9)) : faR.Xpoint = Trim(.GetText(Row, 10))
            faR.YPoint = Trim(.GetText(Row, 11)) : faR.Width = Trim(.GetText(Row, 12)) : faR.Height = Trim(.GetText(Row, 13))
        End With
        Return faR
    End Function

    Private Sub sprAttribute_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAttribute.CellClick
        If e.ColumnHeader Or e.RowHeader Then Exit Sub
        AttrInProperty(AttrRecordRead(e.Row), e.Row)
    End Sub

    ' Delete removes the field of the active row from the grid and from its layout cell.
    Private Sub sprAttribute_KeyDown(sender As Object, e As KeyEventArgs) Handles sprAttribute.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        With sprAttribute.ActiveSheet
            Dim Row As Integer = .ActiveRowIndex
            If Row < 0 Or Trim(.GetText(Row, 0)) = "" Then Exit Sub
            ' Row and Col from columns 2 and 3 identify the layout cell, so it is cleared along
            ' with the grid row; a blank row or no active row does nothing.
            AttributeDelete(Val(.GetText(Row, 2)), Val(.GetText(Row, 3)), Row)
        End With
    End Sub

    Private Sub sprForm_KeyDown(sender As Object, e As KeyEventArgs) Handles sprForm.KeyDown
        ' Delete on the layout clears the fields of the selection or the active cell.
        If e.KeyCode = Keys.Delete Then AttributeClear()
    End Sub

    ' Left click: in formula mode the cell's A1 reference goes to txtFormulaPoint, otherwise its field is shown.
    ' Right click: the cell menu, with the items that fit the cell's type.
    Private Sub sprForm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellClick
        If e.ColumnHeader Or e.RowHeader Then Exit Sub
        Dim sprRow As Integer = -1
        With sprForm.Sheets(0)
            If e.Button = MouseButtons.Right Then
                ' The clicked cell becomes active, because every menu handler acts on the active
                ' cell.
                .SetActiveCell(e.Row, e.Column)
                Dim ct As Object = .Cells(e.Row, e.Column).CellType
                Dim isCheck As Boolean = TypeOf ct Is CheckBoxCellType, isImage As Boolean = TypeOf ct Is ImageCellType
                AttributeCheck(e.Row, e.Column, "", sprRow)
                ' The label shows the field's name when the cell has an entry, otherwise an R1C1
                ' address; for example, row 0, column 2 gives "R1C3".
                Label.Text = If(sprRow >= 0, sprAttribute.ActiveSheet.GetText(sprRow, 0), "R" & e.Row + 1 & "C" & e.Column + 1)
                For Each item As ToolStripItem In {이미지추가_Normal, 이미지추가_Stretch, 이미지추가_StretchAndScale, 이미지추가_Tile}
                    item.Visible = Not isCheck
                Next
                이미지초기화.Visible = isImage
                체크이미지변경.Visible = isCheck : 체크박스캡션추가.Visible = isCheck
                체크이미지변경.Tag = If(isCheck, ct, Nothing)
                ctmsSub.Show(MousePosition)
            ElseIf btnFormula.Checked Then
                ' Converts the zero-based column to letters. Column 2, row 4 gives "C5". Column 27
                ' gives "AB": 27\26=1 gives "A" and 27 Mod 26=1 gives "B".
                txtFormulaPoint.Text = If(e.Column >= 26, Chr(64 + e.Column \ 26), "") & Chr(65 + e.Column Mod 26) & (e.Row + 1)
            ElseIf AttributeCheck(e.Row, e.Column, "", sprRow) <> 1 Then
                AttrInProperty(AttrRecordRead(sprRow), sprRow)
            End If
        End With
    End Sub

    Private Sub 계산식등록_Click(sender As Object, e As EventArgs) Handles 계산식등록.Click
        ' Checking the button runs btnFormula_CheckedChanged, which enters formula mode on the
        ' active cell, the one just right-clicked.
        btnFormula.Checked = True
    End Sub

    ' The style is the part of the item's name after "_" (Normal, Stretch, StretchAndScale, Tile).
    Private Sub 이미지추가_Click(sender As Object, e As EventArgs) Handles 이미지추가_Normal.Click, 이미지추가_Stretch.Click, 이미지추가_StretchAndScale.Click, 이미지추가_Tile.Click
        With sprForm.Sheets(0)
            ' For example, the item 이미지추가_Stretch passes "Stretch" to ImageAdd for the active
            ' cell.
            ImageAdd(.ActiveRowIndex, .ActiveColumnIndex, Split(CType(sender, ToolStripItem).Name, "_")(1))
        End With
    End Sub

    Private Sub 이미지초기화_Click(sender As Object, e As EventArgs) Handles 이미지초기화.Click
        With sprForm.Sheets(0)
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = Nothing
            ' Clearing both the value and the cell type returns the cell to the sheet's default
            ' type.
            .Cells(.ActiveRowIndex, .ActiveColumnIndex).CellType = Nothing
        End With
    End Sub

    Private Sub cmbFormula_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFormula.SelectedIndexChanged
        ' Index 0 adds nothing. Any other item appends its name and "(", and the caret moves to
        ' the end so the arguments can be typed next.
        If cmbFormula.SelectedIndex <= 0 Then Exit Sub
        txtFormula.Text = RTrim(txtFormula.Text) & cmbFormula.Text & "("
        txtFormula.Focus()
        txtFormula.SelectionStart = txtFormula.TextLength
    End Sub

    ' 여백설정: print margins (left, right, top, bottom) of the layout, kept in mod제증명's tLMargin..tBMargin.
    Private Sub btnMargin_Click(sender As Object, e As EventArgs) Handles btnMargin.Click
        With sprForm.Sheets(0).PrintInfo.Margin
            ' The prompt is prefilled with the current margins. A cancelled box returns an empty
            ' string, which splits into one part, so the method exits.
            Dim m() As String = Split(InputBox("여백 (왼쪽,오른쪽,위,아래)", "여백설정", .Left & "," & .Right & "," & .Top & "," & .Bottom), ",")
            If m.Length <> 4 Then Exit Sub
            ' Val turns a non-numeric part into 0; for example, "50,50,x,30" sets a top margin of
            ' 0.
            tLMargin = Val(m(0)) : tRMargin = Val(m(1)) : tTMargin = Val(m(2)) : tBMargin = Val(m(3))
            .Left = tLMargin : .Right = tRMargin : .Top = tTMargin : .Bottom = tBMargin
        End With
    End Sub


End Class
