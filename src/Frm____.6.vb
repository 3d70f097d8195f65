Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace
Imports pelnodexModCommon

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Structure FormulaRecord
        Public Row As Integer
        Public Col As Integer
        Public BackColor As Color
    End Structure

    Private Sub btnFormula_CheckedChanged(sender As Object, e As EventArgs) Handles btnFormula.CheckedChanged
        ' Events raised while the form is still loading are ignored.
        If FormLoadChk = False Then Return
        pnlFormula.Visible = btnFormula.Checked

        With sprForm.ActiveSheet
            Dim fRecord As FormulaRecord
            If btnFormula.Checked Then
                fRecord.Row = .ActiveRowIndex
                fRecord.Col = .ActiveColumnIndex
                fRecord.BackColor = .Cells(fRecord.Row, fRecord.Col).BackColor
                .Cells(fRecord.Row, fRecord.Col).BackColor = Color.LightSkyBlue
                ' The record keeps the cell's original back color so that unchecking can restore
                ' it after the highlight. AddFormula also targets this cell, even if the user has
                ' since moved the active cell.
                txtFormula.Tag = fRecord
            ElseIf TypeOf txtFormula.Tag Is FormulaRecord Then
                fRecord = CType(txtFormula.Tag, FormulaRecord)
                .Cells(fRecord.Row, fRecord.Col).BackColor = fRecord.BackColor
                txtFormula.Tag = Nothing
            End If

        End With
    End Sub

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

                If attrChk = 2 Then
                    AttributeDelete(fRecord.Row, fRecord.Col, attrSprRow)
                End If
            Else
                Try
                    Dim Result As Integer = ControlInsert("Formula", fRecord.Row, fRecord.Col, False)

                    ' Any other result leaves the formula unset, and the panel stays open.
                    If Result = 1 Or Result = 2 Then
                        .Cells(fRecord.Row, fRecord.Col).Formula = strFormula
                        ' Unchecking raises CheckedChanged, which restores the cell's color and
                        ' clears the Tag. The formula has to be set before this, because the Tag
                        ' no longer holds the cell afterwards.
                        btnFormula.Checked = False
                        .SetActiveCell(fRecord.Row, fRecord.Col)
                    End If

                Catch ex As Exception
                    ' A rejected formula is cleared from the cell. The Tag and the highlight
                    ' remain, so the user can edit the formula and retry.
                    .Cells(fRecord.Row, fRecord.Col).Formula = Nothing
                    modCommon.Msg("수식이 올바르지 않습니다. 확인해주세요.", MessageBoxButtons.OK, 1, "")
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' The first row whose Row and Col match decides the result. SprRow is set for results 0 and 2,
    ''' and stays -1 for result 1.
    ''' </summary>
    Private Function AttributeCheck(tRow As Integer, tCol As Integer, attType As String, Optional ByRef SprRow As Integer = -1) As Integer       '0 : 다른 속성, 1 : 같은 속성 없음, 2 : 같은 속성 존제
        SprRow = -1

        With sprAttribute.Sheets(0)
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim attrRow As Integer = -1
                ' A non-numeric Row or Col leaves -1, and that row is skipped.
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

    Private Sub btnFormulaPointAdd_Click(sender As Object, e As EventArgs) Handles btnFormulaPointAdd.Click
        Dim strCell As String = Trim(txtFormulaPoint.Text)
        If strCell <> "" Then
            ' The cell reference is appended with no separator, after trailing spaces are trimmed.
            txtFormula.Text = RTrim(txtFormula.Text) & strCell
            txtFormula.Focus()
        End If
    End Sub

    Private Sub btnAttibuteClear_Click(sender As Object, e As EventArgs) Handles btnAttibuteClear.Click
        AttributeClear()
    End Sub

    Private Sub AttributeClear()
        Dim sv As SheetView = sprForm.ActiveSheet
        Dim minR, minC, maxR, maxC As Integer

        If IsBlockedSpr(sprForm, sprForm.ActiveSheetIndex) Then
            With sv.GetSelection(0)
                minR = .Row
                minC = .Column
                ' The selection is turned into inclusive bounds. Row 2 with RowCount 3 gives rows
                ' 2 to 4.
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
                ' A 2x3 span at (4,1) gives rows 4 to 5 and columns 1 to 3.
                maxR = minR + span.RowCount - 1
                maxC = minC + span.ColumnCount - 1
            End If
        End If

        For R = minR To maxR
            For C = minC To maxC
                Dim attrSprRow As Integer = -1
                ' The empty type only affects the return value, which is ignored here. Only the
                ' row index of any attribute on the cell is used.
                AttributeCheck(R, C, "", attrSprRow)
                AttributeDelete(R, C, attrSprRow)
            Next
        Next
    End Sub

    Private Sub 체크이미지변경_Click(sender As Object, e As EventArgs) Handles 체크이미지변경.Click
        Dim frm As Frm체크이미지 = New Frm체크이미지(sender.Tag)
        frm.ShowDialog()
    End Sub

    Private Sub 체크박스캡션추가_Click(sender As Object, e As EventArgs) Handles 체크박스캡션추가.Click
        With sprForm.Sheets(0)
            Dim R As Integer = .ActiveRowIndex
            Dim C As Integer = .ActiveColumnIndex

            Dim frm As Frm체크박스캡션내용추가 = New Frm체크박스캡션내용추가
            frm.ShowDialog()

            ' An empty caption or an alignment of -1 means the dialog was cancelled.
            If frm.CaptionText = "" Or frm.TextAlign = -1 Then Exit Sub

            Dim cell As CheckBoxCellType = .Cells(R, C).CellType
            cell.Caption = frm.CaptionText

            ' Codes 0 to 3 pick the text and picture layout. Any other value keeps the current
            ' alignment.
            Select Case frm.TextAlign
                Case "0"
                    cell.TextAlign = ButtonTextAlign.TextLeftPictureRight
                Case "1"
                    cell.TextAlign = ButtonTextAlign.TextRightPictureLeft
                Case "2"
                    cell.TextAlign = ButtonTextAlign.TextBottomPictureTop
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
            Dim Cell As TextCellType = New TextCellType
            Cell.Multiline = True

            ' This replaces the cell's existing cell type.
            .Cells(R, C).CellType = Cell
        End With
    End Sub

#Region "병원직인"
    Private Sub HospitalJikLoad(Form As String, Version As String)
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
        ' Backslashes are doubled because MySQL treats them as escape characters in string
        ' literals by default. Quotes are doubled so the value stays inside its literal.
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

        ' cfa_etc1 holds "Left,Top,Width,Height", for example "120,40,80,80". Only the first
        ' returned row is read.
        Dim tmpArr() As String = Split(dt.Rows(0).Item("cfa_etc1"), ",")

        Dim Left As Integer = 0
        Dim Top As Integer = 0
        Dim Width As Integer = 0
        Dim Height As Integer = 0

        ' If the field does not have exactly four parts, all values stay 0. The function still
        ' returns True, so the seal is shown at 0,0 with zero size.
        If tmpArr.Length = 4 Then
            ' Val reads only the leading number: "12px" gives 12, and "abc" gives 0.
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
        If ShapeJik.Visible = False Then Exit Sub

        HospitalJikValueRead()
    End Sub

    Private Sub sprForm_ShapeDeactivated(sender As Object, e As EventArgs) Handles sprForm.ShapeDeactivated
        If ShapeJik.Visible = False Then Exit Sub

        HospitalJikValueRead()
    End Sub

    ''' <summary>
    ''' Column 5 of the attribute grid holds the attribute code, and columns 10 to 13 hold the
    ''' position. Every matching row is updated.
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

        ' The property grid rows 9 to 12 are updated only while the seal attribute is the one on
        ' display.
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
        CRFormListLoad(e.SheetTabIndex)
    End Sub


End Class
