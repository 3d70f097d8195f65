' Handles the form editor's toolbar and command buttons. Formatting buttons (colours, font,
' alignment, border lines) act on the current selection in sheet 0 of sprForm, walking each
' selected range cell by cell and showing any exception in a message box. Row and column insert or
' delete buttons shift the Row and Col positions stored in sprAttribute before the grid itself
' changes, so each attribute stays on the same form cell. Print and preview hide the headers and
' grid lines while printing and then turn them back on. 속성확정 copies the values edited in
' sprProperty back into the chosen sprAttribute row, while save, delete and cancel reset the
' editor and reload the form list and attributes.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.DrawingSpace
Imports DevComponents.DotNetBar
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports ralrito.mod제증명

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "사용자 정의 함수"

    '상단선 긋기
    Private Sub TopLineBorder(Gubun As String)
        ' Draws ("1") or clears (any other value) the top border of each cell, but only in the
        ' first selected range; later ranges of a multi-range selection are not touched. The other
        ' three sides are copied from each cell's existing ComplexBorder, so only the top side
        ' changes.
        Dim StartRow As Integer,
            StartCol As Integer,
            ObjRange As Model.CellRange,
            EndRow As Integer,
            EndCol As Integer

        Dim BorderStyle As ComplexBorderSideStyle

        ' Maps the style combo index 0–7 to a line style; any other index, such as -1 when nothing
        ' is chosen, leaves BorderStyle at its default value.
        Select Case cmbBorder.SelectedIndex
            Case 0
                BorderStyle = ComplexBorderSideStyle.ThinLine
            Case 1
                BorderStyle = ComplexBorderSideStyle.Dashed
            Case 2
                BorderStyle = ComplexBorderSideStyle.Dotted
            Case 3
                BorderStyle = ComplexBorderSideStyle.DashDot
            Case 4
                BorderStyle = ComplexBorderSideStyle.DashDotDot
            Case 5
                BorderStyle = ComplexBorderSideStyle.MediumLine
            Case 6
                BorderStyle = ComplexBorderSideStyle.ThickLine
            Case 7
                BorderStyle = ComplexBorderSideStyle.DoubleLine
        End Select

        ' One black side of the chosen style is built once and reused for every top edge drawn in
        ' this call.
        Dim NewBorder As New ComplexBorderSide(BorderStyle, Color.Black)

        Dim IsStartRow As Boolean,
            IsTop As Boolean,
            IsBottom As Boolean,
            IsLeft As Boolean,
            IsRight As Boolean

        Dim StrBorder As ComplexBorderSide = Nothing,
            LftBorder As ComplexBorderSide = Nothing,
            RgtBorder As ComplexBorderSide = Nothing,
            BtmBorder As ComplexBorderSide = Nothing

        ' Any exception stops the loop and is shown in a message box, for example the cast below
        ' when a cell's border is not a ComplexBorder; cells already processed keep their new
        ' borders.
        Try
            With sprForm.Sheets(0)

                ObjRange = .GetSelection(0)

                StartRow = ObjRange.Row
                StartCol = ObjRange.Column
                ' End indices are inclusive: a range starting at row 2 with RowCount 3 gives
                ' EndRow 4.
                EndRow = StartRow + ObjRange.RowCount - 1
                EndCol = StartCol + ObjRange.ColumnCount - 1

                For Row = StartRow To EndRow
                    For Col = StartCol To EndCol
                        ' Draw mode. Sides the cell lacks become transparent zero-width sides
                        ' instead of Nothing, so afterwards every side of the cell is set.
                        If Gubun = "1" Then
                            IsStartRow = False
                            IsTop = False
                            IsBottom = False
                            IsLeft = False
                            IsRight = False

                            StrBorder = New ComplexBorderSide(Color.Transparent, 0)
                            LftBorder = New ComplexBorderSide(Color.Transparent, 0)
                            RgtBorder = New ComplexBorderSide(Color.Transparent, 0)
                            BtmBorder = New ComplexBorderSide(Color.Transparent, 0)

                            ' Only the range's first row gets the new line. In a selection of rows
                            ' 2–4, rows 3 and 4 keep their existing top, so one line runs along
                            ' the top of the block rather than between every row.
                            If Row = StartRow Then IsStartRow = True

                            Dim OldBorder = CType(.Cells(Row, Col).Border, ComplexBorder)

                            If Not OldBorder Is Nothing Then
                                If Not OldBorder.Bottom Is Nothing Then
                                    IsBottom = True
                                End If
                                If Not OldBorder.Top Is Nothing Then
                                    IsTop = True
                                End If
                                If Not OldBorder.Left Is Nothing Then
                                    IsLeft = True
                                End If
                                If Not OldBorder.Right Is Nothing Then
                                    IsRight = True
                                End If
                            End If

                            ' OldBorder.Top is read only when IsTop is True, and IsTop can only be
                            ' True when OldBorder is not Nothing.
                            If IsStartRow Then StrBorder = NewBorder Else If IsTop Then StrBorder = OldBorder.Top

                            If IsBottom Then BtmBorder = OldBorder.Bottom
                            If IsLeft Then LftBorder = OldBorder.Left
                            If IsRight Then RgtBorder = OldBorder.Right

                            ' ComplexBorder takes its sides in left, top, right, bottom order.
                            Dim AllBorder = New ComplexBorder(LftBorder, StrBorder, RgtBorder, BtmBorder)
                            .Cells(Row, Col).Border = AllBorder
                        Else
                            ' Clear mode, applied to every row of the range. The top becomes a
                            ' transparent zero-width side only where one existed; the other
                            ' existing sides are copied unchanged, and sides that were missing
                            ' stay Nothing.
                            IsTop = False
                            IsBottom = False
                            IsLeft = False
                            IsRight = False
                            StrBorder = Nothing
                            LftBorder = Nothing
                            RgtBorder = Nothing
                            BtmBorder = Nothing

                            Dim OldBorder = CType(.Cells(Row, Col).Border, ComplexBorder)

                            If Not OldBorder Is Nothing Then
                                If Not OldBorder.Bottom Is Nothing Then
                                    IsBottom = True
                                End If
                                If Not OldBorder.Top Is Nothing Then
                                    IsTop = True
                                End If
                                If Not OldBorder.Left Is Nothing Then
                                    IsLeft = True
                                End If
                                If Not OldBorder.Right Is Nothing Then
                                    IsRight = True
                                End If
                            End If

                            If IsTop Then
                                StrBorder = New ComplexBorderSide(Color.Transparent, 0)
                            End If

                            If IsBottom Then BtmBorder = OldBorder.Bottom
                            If IsLeft Then LftBorder = OldBorder.Left
                            If IsRight Then RgtBorder = OldBorder.Right

                            Dim AllBorder = New ComplexBorder(LftBorder, StrBorder, RgtBorder, BtmBorder)
                            sprForm.Sheets(0).Cells(Row, Col).Border = AllBorder
                        End If
                    Next
                Next

            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "이벤트 프로시져"

    '배경색
    Private Sub btBackColor_Click(sender As Object, e As EventArgs) Handles btBackColor.Click
        ' Shows the colour dialog and, on OK, paints the background of every cell in every
        ' selected range; cancelling the dialog changes nothing.
        Try
            With cdlgForm
                .FullOpen = True
                .ShowHelp = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim ObjRange As Model.CellRange,
                        Row As Integer,
                        Col As Integer,
                        RowPos As Integer,
                        ColPos As Integer

                    With sprForm.Sheets(0)
                        ObjRange = .GetSelection(0)

                        ' Nothing is painted when the first range has no rows. The range is
                        ' re-read inside the K loop, so every selected range is painted.
                        If ObjRange.RowCount > 0 Then
                            For K As Integer = 0 To .SelectionCount - 1
                                ObjRange = .GetSelection(K)
                                For N As Integer = 0 To ObjRange.RowCount - 1
                                    For W As Integer = 0 To ObjRange.ColumnCount - 1
                                        RowPos = ObjRange.Row + N
                                        ColPos = ObjRange.Column + W
                                        .Cells(RowPos, ColPos).BackColor = cdlgForm.Color
                                    Next
                                Next
                            Next
                        End If
                    End With
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '하단
    Private Sub btBottom_Click(sender As Object, e As EventArgs) Handles btBottom.Click
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)
                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    ' As with the colours, every selected range gets this alignment.
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                ' Absolute position is the range origin plus the offset: a range
                                ' at row 5, column 2, two rows by three columns, covers rows 5–6
                                ' and columns 2–4.
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                .Cells(RowPos, ColPos).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '실선하단
    Private Sub btBottomLine_Click(sender As Object, e As EventArgs) Handles btBottomLine.Click
        ' Passes "1" to draw; the matching delete button passes "0" to the same routine.
        BottomLineBorder("1")
    End Sub

    '실선하단삭제
    Private Sub btBottomLineDel_Click(sender As Object, e As EventArgs) Handles btBottomLineDel.Click
        BottomLineBorder("0")
    End Sub

    '가운데
    Private Sub btCenter_Click(sender As Object, e As EventArgs) Handles btCenter.Click
        ' Horizontal centring of every selected cell; vertical centring is done by btMiddle.
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)
                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                .Cells(RowPos, ColPos).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '컬럼추가
    Private Sub btColAdd_Click(sender As Object, e As EventArgs) Handles btColAdd.Click
        Dim Col As Integer

        With sprForm.Sheets(0)
            ' Inserts a column before the active column. Attribute positions are shifted first,
            ' while the sheet still has its old layout. For example, with active column 3 an
            ' attribute at column 3 moves to 4, and one at column 2 stays.
            Col = .ActiveColumnIndex

            Change_AttributeRowCol(Col, , True)

            .AddColumns(Col, 1)
            ' Width 20 goes to the new column only, so widths set earlier on other columns are
            ' kept.
            .SetColumnWidth(Col, 20)
        End With
    End Sub

    '컬럼삭제
    Private Sub btColDel_Click(sender As Object, e As EventArgs) Handles btColDel.Click
        With sprForm.Sheets(0)
            Dim Col As Integer
            Col = .ActiveColumnIndex

            ' Deleting column 3 moves every attribute at column 3 or later back by one: one at 5
            ' goes to 4, and one that sat on column 3 itself goes to 2.
            Change_AttributeRowCol(Col)

            .RemoveColumns(Col, 1)
        End With
    End Sub

    '컬럼넓이
    Private Sub btColWidth_Click(sender As Object, e As EventArgs) Handles btColWidth.Click
        SpreadColWidth()
    End Sub

    '폰트
    Private Sub btFont_Click(sender As Object, e As EventArgs) Handles btFont.Click
        Dim DlgFont As New FontDialog
        Dim ActiveSheet As SheetView = sprForm.ActiveSheet

        ' The dialog starts from the active cell's font; with no active cell, the null-conditional
        ' assigns Nothing.
        DlgFont.Font = ActiveSheet.ActiveCell?.Font

        If DlgFont.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                Dim SelCells As IEnumerable(Of FarPoint.Win.Spread.Cell) = GetSelectionCells(ActiveSheet)

                ' An empty selection returns without changing any cell.
                If Not SelCells.Any Then Return

                For Each objCell In SelCells
                    ' Each selected cell receives the same Font object the dialog returned.
                    objCell.Font = DlgFont.Font
                Next
            Catch ex As Exception
                MessageBoxEx.Show(ex.Message)
            End Try
        End If
    End Sub

    '글자색
    Private Sub btForeColor_Click(sender As Object, e As EventArgs) Handles btForeColor.Click
        ' Follows the same flow as the background colour, but sets the text colour instead.
        Try
            With cdlgForm
                .FullOpen = True
                .ShowHelp = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim ObjRange As Model.CellRange,
                        Row As Integer,
                        Col As Integer,
                        RowPos As Integer,
                        ColPos As Integer

                    With sprForm.Sheets(0)
                        ObjRange = .GetSelection(0)

                        If ObjRange.RowCount > 0 Then
                            For K As Integer = 0 To .SelectionCount - 1
                                ObjRange = .GetSelection(K)
                                For N As Integer = 0 To ObjRange.RowCount - 1
                                    For W As Integer = 0 To ObjRange.ColumnCount - 1
                                        RowPos = ObjRange.Row + N
                                        ColPos = ObjRange.Column + W
                                        .Cells(RowPos, ColPos).ForeColor = cdlgForm.Color
                                    Next
                                Next
                            Next
                        End If
                    End With
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '좌우로
    Private Sub btLeft_Click(sender As Object, e As EventArgs) Handles btLeft.Click
        ' Sets left horizontal alignment on every cell of every selected range.
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)

                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                .Cells(RowPos, ColPos).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '좌측실선
    Private Sub btLeftLine_Click(sender As Object, e As EventArgs) Handles btLeftLine.Click
        LeftLineBorder("1")
    End Sub

    '좌측실선삭제
    Private Sub btLeftLineDel_Click(sender As Object, e As EventArgs) Handles btLeftLineDel.Click
        LeftLineBorder("0")
    End Sub

    '최대 열수
    Private Sub btMaxCols_Click(sender As Object, e As EventArgs) Handles btMaxCols.Click
        SpreadMaxCols()
    End Sub

    '최대 행수
    Private Sub btMaxRows_Click(sender As Object, e As EventArgs) Handles btMaxRows.Click
        SpreadMaxRows()
    End Sub

    '병합
    Private Sub btMerge_Click(sender As Object, e As EventArgs) Handles btMerge.Click
        ' Passes False here; the split button passes True to the same routine.
        SpreadCellSpan(False)
    End Sub

    '중앙
    Private Sub btMiddle_Click(sender As Object, e As EventArgs) Handles btMiddle.Click
        ' Vertical centring of every selected cell; horizontal centring is done by btCenter.
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)

                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                .Cells(RowPos, ColPos).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '외곽선
    Private Sub btOutLine_Click(sender As Object, e As EventArgs) Handles btOutLine.Click
        OutLineBorder("1")
    End Sub

    '외곽선삭제
    Private Sub btOutLineDel_Click(sender As Object, e As EventArgs) Handles btOutLineDel.Click
        OutLineBorder("0")
    End Sub

    '우로정렬
    Private Sub btRight_Click(sender As Object, e As EventArgs) Handles btRight.Click
        ' Sets right horizontal alignment on every cell of every selected range.
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)

                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                .Cells(RowPos, ColPos).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    '우측실선
    Private Sub btRightLine_Click(sender As Object, e As EventArgs) Handles btRightLine.Click
        RightLineBorder("1")
    End Sub

    '우측실선삭제
    Private Sub btRightLineDel_Click(sender As Object, e As EventArgs) Handles btRightLineDel.Click
        RightLineBorder("0")
    End Sub

    '행추가
    Private Sub btRowAdd_Click(sender As Object, e As EventArgs) Handles btRowAdd.Click
        Dim Row As Integer

        With sprForm.Sheets(0)
            Row = .ActiveRowIndex

            ' Inserts a row before the active row, after shifting attribute rows at or below it
            ' down by one. For example, with active row 4 an attribute at row 4 moves to 5.
            Change_AttributeRowCol(Row, True, True)

            .AddRows(Row, 1)
        End With
    End Sub

    '행삭제
    Private Sub btRowDel_Click(sender As Object, e As EventArgs) Handles btRowDel.Click
        With sprForm.Sheets(0)
            Dim Row As Integer
            Row = .ActiveRowIndex

            ' Deleting row 4 moves attribute rows 4 and later up by one: row 4 becomes 3, and row
            ' 7 becomes 6.
            Change_AttributeRowCol(Row, True)

            .RemoveRows(Row, 1)
        End With
    End Sub

    ''' <summary>
    ''' Shifts the positions stored in sprAttribute when the form grid gains or loses a row or
    ''' column at index Value. RowLine picks the Row column instead of Col, and Plus adds 1 instead
    ''' of subtracting 1. Only positions greater than or equal to Value move.
    ''' </summary>
    Private Sub Change_AttributeRowCol(Value As Integer, Optional RowLine As Boolean = False, Optional Plus As Boolean = False)
        With sprAttribute.ActiveSheet
            For N As Integer = 0 To .RowCount - 1
                ' Rows whose 항목 cell is blank are skipped, so empty lines in the attribute grid
                ' are never renumbered.
                If Trim(.Cells(N, .Columns("항목").Index).Value) <> "" Then
                    If RowLine Then
                        ' Val turns non-numeric text into 0, so such an entry counts as position 0
                        ' and is shifted whenever Value is 0.
                        Dim RowPosition = CInt(Val(.Cells(N, .Columns("Row").Index).Value))

                        If Value <= RowPosition Then
                            ' IIf returns an Object, so the sum is late-bound; the numeric result
                            ' replaces whatever text the cell held.
                            .Cells(N, .Columns("Row").Index).Value = RowPosition + IIf(Plus, 1, -1)
                        End If
                    Else
                        Dim ColPosition = CInt(Val(.Cells(N, .Columns("Col").Index).Value))
                        If Value <= ColPosition Then .Cells(N, .Columns("Col").Index).Value = ColPosition + IIf(Plus, 1, -1)
                    End If
                End If
            Next
        End With
    End Sub

    '행높이
    Private Sub btRowHeight_Click(sender As Object, e As EventArgs) Handles btRowHeight.Click
        SpreadRowHeight()
    End Sub

    '나누기
    Private Sub btSplit_Click(sender As Object, e As EventArgs) Handles btSplit.Click
        SpreadCellSpan(True)
    End Sub

    '위로정렬
    Private Sub btTop_Click(sender As Object, e As EventArgs) Handles btTop.Click
        Try
            Dim ObjRange As Model.CellRange,
                Row As Integer,
                Col As Integer,
                RowPos As Integer,
                ColPos As Integer

            With sprForm.Sheets(0)

                ObjRange = .GetSelection(0)

                If ObjRange.RowCount > 0 Then
                    For K As Integer = 0 To .SelectionCount - 1
                        ObjRange = .GetSelection(K)
                        For N As Integer = 0 To ObjRange.RowCount - 1
                            For W As Integer = 0 To ObjRange.ColumnCount - 1
                                RowPos = ObjRange.Row + N
                                ColPos = ObjRange.Column + W

                                ' Sets top vertical alignment on every cell of every selected
                                ' range.
                                .Cells(RowPos, ColPos).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
                            Next
                        Next
                    Next
                End If
            End With
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub


    '윗선
    Private Sub btTopLine_Click(sender As Object, e As EventArgs) Handles btTopLine.Click
        TopLineBorder("1")
    End Sub

    '윗선삭제
    Private Sub btTopLineDel_Click(sender As Object, e As EventArgs) Handles btTopLineDel.Click
        TopLineBorder("0")
    End Sub

    ''' <summary>
    ''' Reloads the list whenever the category combo changes.
    ''' </summary>
    Private Sub cmbLClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLClass.SelectedIndexChanged
        ListLoad()
    End Sub

    '취소
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Resets the editor, then reloads the list for the current category. Index 0 loads through
        ' CRFormListLoad(0) and index 1 through IlBanFormListLoad; any other index, including -1,
        ' reloads no list. The string cases are compared with the integer index after conversion.
        FormClear()
        Select Case cmbLClass.SelectedIndex
            Case "0"
                CRFormListLoad(0)
            Case "1"
                IlBanFormListLoad()
        End Select

        ' Attributes are reloaded in every case, whichever list branch ran.
        CRAttrsLoad()
    End Sub

    Private Sub cmdCRAttribute등록_Click(sender As Object, e As EventArgs) Handles cmdCRAttribute등록.Click
        Dim AttributeForm As New FrmAttribute등록
        ' The dialog is modal, so attributes reload only after it closes and pick up anything it
        ' registered.
        AttributeForm.ShowDialog()

        CRAttrsLoad()
    End Sub

    '삭제
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Only an explicit No cancels; any other result goes on to delete.
        If Msg("서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub

        FormDelete()
        ' After deletion the list reloads with argument 0, whatever category is selected.
        CRFormListLoad(0)
        CRAttrsLoad()
    End Sub

    '기타
    Private Sub cmdEtc_Click(sender As Object, e As EventArgs) Handles cmdEtc.Click

    End Sub

    '종료
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    '인쇄미리보기
    Private Sub cmdPreview_Click(sender As Object, e As EventArgs) Handles cmdPreview.Click
        ' White flat grid lines keep the grid off the printed page, along with the hidden headers.
        ' Afterwards the headers come back and the grid lines are set to light gray, a fixed value
        ' rather than whatever the sheet had before.
        Dim oldGriLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.White),
            newGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.LightGray)

        With sprForm.Sheets(0)
            .ColumnHeader.Visible = False
            .RowHeader.Visible = False
            .HorizontalGridLine = oldGriLine
            .VerticalGridLine = oldGriLine
        End With

        With sprForm.Sheets(0).PrintInfo
            .ShowBorder = False
            ' With Preview set, PrintSheet opens a preview instead of sending the sheet to the
            ' printer.
            .Preview = True
        End With
        sprForm.PrintSheet(0)

        With sprForm.Sheets(0)
            .ColumnHeader.Visible = True
            .RowHeader.Visible = True
            .HorizontalGridLine = newGridLine
            .VerticalGridLine = newGridLine
        End With
    End Sub

    '인쇄
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' Same steps as the preview, but with Preview off, so PrintSheet prints directly.
        Dim oldGriLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.White),
            newGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.LightGray)

        With sprForm.Sheets(0)
            .ColumnHeader.Visible = False
            .RowHeader.Visible = False
            .HorizontalGridLine = oldGriLine
            .VerticalGridLine = oldGriLine
        End With

        With sprForm.Sheets(0).PrintInfo
            .ShowBorder = False
            .Preview = False
        End With
        sprForm.PrintSheet(0)

        With sprForm.Sheets(0)
            .ColumnHeader.Visible = True
            .RowHeader.Visible = True
            .HorizontalGridLine = newGridLine
            .VerticalGridLine = newGridLine
        End With
    End Sub

    '저장
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Order matters: the current form is saved before FormClear empties the editor, then the
        ' list and attributes reload and the window title is cleared.
        FormSave()
        FormClear()
        CRFormListLoad(0)
        CRAttrsLoad()
        Me.Text = ""
    End Sub

    '속성확정
    Private Sub cmdSummit_Click(sender As Object, e As EventArgs) Handles cmdSummit.Click
        ' Commits the property grid for one attribute. It reads the values, applies the size to
        ' the form cell, writes the numbers back into the chosen sprAttribute row, moves the seal
        ' shape when the code matches, and then empties the property grid.
        Dim OneAttributeRecord As FAttrRecord,
            RowIdx As Integer

        OneAttributeRecord = Nothing
        RowIdx = -1

        ' lblRow holds the sprAttribute row being edited. Non-numeric text means nothing is
        ' chosen and the click does nothing.
        If IsNumeric(lblRow.Text) Then
            RowIdx = lblRow.Text
        End If

        If RowIdx <> -1 Then
            FAttrRecordClear(OneAttributeRecord)
            Dim PropertySheet As SheetView = sprProperty.ActiveSheet
            ' Property rows are read by fixed position in column 1: 0 name, 1 type, 2 code, 3 row,
            ' 4 col, 5 size, 6 max rows, and 8 to 12 index, X, Y, width, height. Row 7 is not
            ' read.
            OneAttributeRecord.AttrName = Trim(PropertySheet.Cells(0, 1).Value)
            OneAttributeRecord.Type = Trim(PropertySheet.Cells(1, 1).Value)
            OneAttributeRecord.AttrCode = Trim(PropertySheet.Cells(2, 1).Value)
            ' Row, Col, Size and MaxRows fall back to 0 when their cell is not numeric, so a blank
            ' row and col target cell (0, 0) of the form.
            OneAttributeRecord.Row = 0
            If IsNumeric(PropertySheet.Cells(3, 1).Value) Then OneAttributeRecord.Row = PropertySheet.Cells(3, 1).Value

            OneAttributeRecord.Col = 0
            If IsNumeric(PropertySheet.Cells(4, 1).Value) Then OneAttributeRecord.Col = PropertySheet.Cells(4, 1).Value

            OneAttributeRecord.Size = 0
            If IsNumeric(PropertySheet.Cells(5, 1).Value) Then OneAttributeRecord.Size = PropertySheet.Cells(5, 1).Value

            OneAttributeRecord.MaxRows = 0
            If IsNumeric(PropertySheet.Cells(6, 1).Value) Then OneAttributeRecord.MaxRows = PropertySheet.Cells(6, 1).Value

            OneAttributeRecord.Idx = Trim(PropertySheet.Cells(8, 1).Value)
            OneAttributeRecord.Xpoint = Trim(PropertySheet.Cells(9, 1).Value)
            OneAttributeRecord.YPoint = Trim(PropertySheet.Cells(10, 1).Value)
            OneAttributeRecord.Width = Trim(PropertySheet.Cells(11, 1).Value)
            OneAttributeRecord.Height = Trim(PropertySheet.Cells(12, 1).Value)
            PropertySheet = Nothing

            Dim ActiveSheet As SheetView = sprForm.ActiveSheet

            ' The size becomes the cell's MaxLength only when the target cell has a TextCellType;
            ' other cell types are left as they are.
            If TypeOf ActiveSheet.Cells(OneAttributeRecord.Row, OneAttributeRecord.Col).CellType Is CellType.TextCellType Then
                CType(ActiveSheet.Cells(OneAttributeRecord.Row, OneAttributeRecord.Col).CellType, CellType.TextCellType).MaxLength = OneAttributeRecord.Size
            End If

            ActiveSheet = Nothing

            With sprAttribute.ActiveSheet
                ' Written to sprAttribute columns 2 row, 3 col, 4 size, 9 max rows, and 10–13 X,
                ' Y, width, height; name, type, code and index are not written back.
                .Cells(RowIdx, 2).Value = OneAttributeRecord.Row
                .Cells(RowIdx, 3).Value = OneAttributeRecord.Col
                .Cells(RowIdx, 4).Value = OneAttributeRecord.Size
                .Cells(RowIdx, 9).Value = OneAttributeRecord.MaxRows
                .Cells(RowIdx, 10).Value = OneAttributeRecord.Xpoint
                .Cells(RowIdx, 11).Value = OneAttributeRecord.YPoint
                .Cells(RowIdx, 12).Value = OneAttributeRecord.Width
                .Cells(RowIdx, 13).Value = OneAttributeRecord.Height

                ' For the code tx병원직인, ShapeJik is moved and resized to the X, Y, width and height
                ' just entered, but only while it is visible.
                If OneAttributeRecord.AttrCode = "tx병원직인" And ShapeJik.Visible Then
                    ShapeJik.Location = New Point(OneAttributeRecord.Xpoint, OneAttributeRecord.YPoint)
                    ShapeJik.Size = New Size(OneAttributeRecord.Width, OneAttributeRecord.Height)
                End If
            End With

            With sprProperty.ActiveSheet
                If .RowCount > 0 Then
                    ' ClearRange with True clears the values only, leaving the property grid's
                    ' formatting in place.
                    .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                End If
            End With
            lblRow.Text = ""  ' no field chosen now: another 적용 must not write the emptied grid's zeros over this one
        End If
    End Sub

#End Region
End Class
