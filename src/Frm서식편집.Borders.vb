' Edits the form layout held in the sprForm spread, always on sheet 0. The four border routines
' restyle one side, or the outline, of every cell in the first selection range. They use the line
' style picked in cmbBorder, drawn in black, and a Gubun of "1" adds the line while any other
' value removes it. Because a cell's ComplexBorder is replaced as a whole, each routine rebuilds
' it from the cell's current sides so that only the targeted side changes. The other routines
' merge or split cells, prompt for column widths, row heights and sheet dimensions, and refill the
' class combo according to the chosen large class.
Imports DevComponents.DotNetBar

Partial Public Class Frm서식편집
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Adds or removes the bottom line of the selection. When adding, only cells in the last
    ''' selected row get the new style on their bottom side, and every other cell keeps its existing
    ''' bottom. For example, a selection starting at row 2 with 3 rows gives RowEnd = 2 + 3 - 1 = 4,
    ''' so only row 4 is underlined. When removing, every selected cell that has a bottom side gets
    ''' a transparent one instead.
    ''' </summary>
    Private Sub BottomLineBorder(ByVal Gubun As String)
        Dim Row As Integer, Col As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim nTypeIndex As Integer
        Dim tsideType As FarPoint.Win.ComplexBorderSideStyle
        Dim BorderCell As FarPoint.Win.ComplexBorder
        Dim ComplexTempSide As FarPoint.Win.ComplexBorderSide
        Dim tcolor As Color
        Dim DotBorderTemp As FarPoint.Win.ComplexBorder
        Dim tb As Boolean, tr As Boolean, tl As Boolean, tt As Boolean, tc As Boolean

        tsideType = Nothing

        With Me.cmbBorder
            nTypeIndex = .SelectedIndex
        End With


        ' The cmbBorder index maps to the line styles in this fixed order. An index outside 0 to
        ' 7, such as -1 with nothing picked, leaves tsideType at the zero enum value set by the
        ' Nothing assignment above.
        Select Case nTypeIndex
            Case 0
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThinLine
            Case 1
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dashed
            Case 2
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dotted
            Case 3
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDot
            Case 4
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDotDot
            Case 5
                tsideType = FarPoint.Win.ComplexBorderSideStyle.MediumLine
            Case 6
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThickLine
            Case 7
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DoubleLine
        End Select

        ' The colour is always black. This single side object is shared by every cell that
        ' receives the new line in this call.
        tcolor = Color.Black
        ComplexTempSide = New FarPoint.Win.ComplexBorderSide(tsideType, tcolor)

        Dim tBottom As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tTop As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tLeft As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tRight As FarPoint.Win.ComplexBorderSide = Nothing
        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            ' Only the first selection range is processed. Any further ranges in a multiple
            ' selection are ignored.
            rCells = sheet.GetSelection(0)
            Row = rCells.Row
            Col = rCells.Column

            ' RowEnd and ColEnd are inclusive last indices, so a one-row selection at row 5 gives
            ' RowEnd = 5 and the loop runs once.
            Dim RowEnd As Integer = Row + rCells.RowCount - 1
            Dim ColEnd As Integer = Col + rCells.ColumnCount - 1

            For i As Integer = Row To RowEnd
                For q As Integer = Col To ColEnd
                    If Gubun = "1" Then
                        tb = False
                        tt = False
                        tr = False
                        tl = False
                        tc = False

                        ' Transparent zero-width sides stand in for sides the cell does not have,
                        ' so the rebuilt border on the add path has all four sides set.
                        tBottom = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tTop = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tLeft = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tRight = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)

                        If i = RowEnd Then tb = True
                        ' The flags record which sides already exist: tr for bottom, tt for top,
                        ' tl for left and tc for right. If the cell has no border at all, they
                        ' stay False, so BorderCell is never read while it is Nothing.
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top

                        ' For a cell in the last row, the new line takes precedence over any
                        ' existing bottom side. Other rows keep the bottom they already had.
                        If tb Then
                            tBottom = ComplexTempSide
                        ElseIf tr Then
                            tBottom = BorderCell.Bottom
                        End If

                        If tl Then tLeft = BorderCell.Left
                        If tc Then tRight = BorderCell.Right
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        ' Assigning a new ComplexBorder replaces all four sides at once, which is
                        ' why the untouched sides were copied from BorderCell above.
                        sheet.Cells(i, q).Border = DotBorderTemp
                    Else
                        '테두리 제거
                        tt = False
                        ' On the remove path, sides start as Nothing, not transparent, so a side
                        ' the cell never had stays absent. An existing bottom is replaced by a
                        ' transparent zero-width side in every selected row, not only the last
                        ' one.
                        tr = False
                        tl = False
                        tc = False
                        tBottom = Nothing
                        tTop = Nothing
                        tLeft = Nothing
                        tRight = Nothing
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top

                        If tr Then
                            tBottom = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        End If

                        If tl Then tLeft = BorderCell.Left
                        If tc Then tRight = BorderCell.Right
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        ' Writes to the same sheet 0 that sheet refers to.
                        Me.sprForm.Sheets(0).Cells(i, q).Border = DotBorderTemp
                    End If
                Next
            Next
            sheet = Nothing
        Catch ex As Exception
            ' A failure part way through the loop leaves the cells already processed with their
            ' new borders. Nothing is rolled back.
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of BottomLineBorder for the left edge. Adding draws the new style only on cells in
    ''' the first selected column (q = Col) and keeps the other cells' left sides. Removing makes
    ''' the left side transparent on every selected cell that has one.
    ''' </summary>
    Private Sub LeftLineBorder(ByVal Gubun As String)
        Dim Row As Integer, Col As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim nTypeIndex As Integer
        Dim tsideType As FarPoint.Win.ComplexBorderSideStyle
        Dim BorderCell As FarPoint.Win.ComplexBorder
        Dim ComplexTempSide As FarPoint.Win.ComplexBorderSide
        Dim tcolor As Color
        Dim DotBorderTemp As FarPoint.Win.ComplexBorder
        Dim tb As Boolean, tr As Boolean, tl As Boolean, tt As Boolean, tc As Boolean

        tsideType = Nothing

        With Me.cmbBorder
            nTypeIndex = .SelectedIndex
        End With


        Select Case nTypeIndex
            Case 0
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThinLine
            Case 1
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dashed
            Case 2
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dotted
            Case 3
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDot
            Case 4
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDotDot
            Case 5
                tsideType = FarPoint.Win.ComplexBorderSideStyle.MediumLine
            Case 6
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThickLine
            Case 7
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DoubleLine
        End Select

        tcolor = Color.Black
        ComplexTempSide = New FarPoint.Win.ComplexBorderSide(tsideType, tcolor)

        Dim tBottom As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tTop As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tLeft As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tRight As FarPoint.Win.ComplexBorderSide = Nothing
        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            rCells = sheet.GetSelection(0)
            Row = rCells.Row
            Col = rCells.Column

            Dim RowEnd As Integer = Row + rCells.RowCount - 1
            Dim ColEnd As Integer = Col + rCells.ColumnCount - 1

            For i As Integer = Row To RowEnd
                For q As Integer = Col To ColEnd
                    '테두리 추가
                    If Gubun = "1" Then
                        tb = False
                        tt = False
                        tr = False
                        tl = False
                        tc = False

                        tBottom = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tTop = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tLeft = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tRight = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)

                        ' Here tb marks the first column of the selection, not a bottom side. It
                        ' decides whether the left side gets the new line.
                        If q = Col Then tb = True
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top
                        ' Top and bottom are copied unchanged. Only the left side is chosen
                        ' between the new line and the existing one.
                        If tr Then tBottom = BorderCell.Bottom


                        ' In the first column the new line replaces any existing left side. In the
                        ' other columns the existing left side is kept when present.
                        If tb Then
                            tLeft = ComplexTempSide
                        ElseIf tl Then
                            tLeft = BorderCell.Left
                        End If
                        If tc Then tRight = BorderCell.Right
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        sheet.Cells(i, q).Border = DotBorderTemp

                        '테두리 제거
                    Else
                        tt = False
                        tr = False
                        tl = False
                        tc = False
                        tBottom = Nothing
                        tTop = Nothing
                        tLeft = Nothing
                        tRight = Nothing
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top
                        If tr Then tBottom = BorderCell.Bottom
                        ' Only a left side that exists is blanked. Top, bottom and right keep
                        ' their current values, or stay Nothing if absent.
                        If tl Then tLeft = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        If tc Then tRight = BorderCell.Right
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        Me.sprForm.Sheets(0).Cells(i, q).Border = DotBorderTemp
                    End If
                Next
            Next
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refills cmbClass to match the large class picked in cmbLClass, then loads the matching form
    ''' list. The string cases are compared with the integer SelectedIndex through Visual Basic's
    ''' implicit conversion. Index 0 gives seven numbered categories followed by CRFormListLoad(0),
    ''' and index 1 gives a single entry followed by IlBanFormListLoad. Any other index leaves both
    ''' the combo and the list untouched. Clearing first keeps repeated calls from duplicating
    ''' items.
    ''' </summary>
    Private Sub ListLoad()
        Select Case Me.cmbLClass.SelectedIndex
            Case "0"
                With Me.cmbClass.Items
                    .Clear()
                    .Add("100 진단서")
                    .Add("200 소견서")
                    .Add("300 확인서")
                    .Add("400 증명서")
                    .Add("500 의뢰서")
                    .Add("800 국민연금서식")
                    .Add("900 기타서식")
                End With
                CRFormListLoad(0)
            Case "1"
                With Me.cmbClass.Items
                    .Clear()
                    .Add("기 타")
                End With
                IlBanFormListLoad()
        End Select
    End Sub

    ''' <summary>
    ''' Draws or removes a box around the selection. When adding, cells in the first row get a new
    ''' top, the last row a new bottom, the first column a new left and the last column a new right.
    ''' Interior sides keep whatever they had. For rows 2 to 3 and columns 1 to 2, cell (2,1) gets
    ''' new top and left sides and cell (3,2) gets new bottom and right sides. A single selected
    ''' cell gets all four. Removing sets all four sides of every selected cell to transparent,
    ''' which clears interior lines as well.
    ''' </summary>
    Private Sub OutLineBorder(ByVal Gubun As String)
        Dim Row As Integer, Col As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim nTypeIndex As Integer
        Dim tsideType As FarPoint.Win.ComplexBorderSideStyle
        Dim BorderCell As FarPoint.Win.ComplexBorder
        Dim ComplexTempSide As FarPoint.Win.ComplexBorderSide
        Dim tcolor As Color
        Dim DotBorderTemp As FarPoint.Win.ComplexBorder
        Dim tb As Boolean, tr As Boolean, tl As Boolean, tt As Boolean

        tsideType = Nothing

        With Me.cmbBorder
            nTypeIndex = .SelectedIndex
        End With


        Select Case nTypeIndex
            Case 0
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThinLine
            Case 1
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dashed
            Case 2
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dotted
            Case 3
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDot
            Case 4
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDotDot
            Case 5
                tsideType = FarPoint.Win.ComplexBorderSideStyle.MediumLine
            Case 6
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThickLine
            Case 7
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DoubleLine
        End Select

        tcolor = Color.Black
        ComplexTempSide = New FarPoint.Win.ComplexBorderSide(tsideType, tcolor)


        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            rCells = sheet.GetSelection(0)
            Row = rCells.Row
            Col = rCells.Column

            Dim RowEnd As Integer = Row + rCells.RowCount - 1
            Dim ColEnd As Integer = Col + rCells.ColumnCount - 1

            For i As Integer = Row To RowEnd
                For q As Integer = Col To ColEnd
                    If Gubun = "1" Then
                        '테두리 추가

                        Dim tBottom As FarPoint.Win.ComplexBorderSide = Nothing
                        Dim tTop As FarPoint.Win.ComplexBorderSide = Nothing
                        Dim tLeft As FarPoint.Win.ComplexBorderSide = Nothing
                        Dim tRight As FarPoint.Win.ComplexBorderSide = Nothing
                        tb = False
                        tt = False
                        tr = False
                        tl = False
                        Dim tb1 As Boolean = False
                        Dim tl1 As Boolean = False
                        Dim tr1 As Boolean = False
                        Dim tt1 As Boolean = False

                        tBottom = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tTop = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tLeft = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tRight = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)

                        ' Position flags: tb for the first row (top), tr for the last row
                        ' (bottom), tl for the first column (left) and tt for the last column
                        ' (right).
                        If i = Row Then tb = True
                        If i = RowEnd Then tr = True
                        If q = Col Then tl = True
                        If q = ColEnd Then tt = True

                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            ' Existing-side flags use a different pairing: tt1 for bottom, tl1 for
                            ' top, tr1 for left and tb1 for right.
                            If Not BorderCell.Bottom Is Nothing Then tt1 = True
                            If Not BorderCell.Top Is Nothing Then tl1 = True
                            If Not BorderCell.Left Is Nothing Then tr1 = True
                            If Not BorderCell.Right Is Nothing Then tb1 = True
                        End If

                        ' Each side takes the new line when the cell lies on that edge of the
                        ' selection. Otherwise it keeps the cell's existing side, or falls back to
                        ' the transparent default set above.
                        If tb Then
                            tTop = ComplexTempSide
                        ElseIf tl1 Then
                            tTop = BorderCell.Top
                        End If

                        If tr Then
                            tBottom = ComplexTempSide
                        ElseIf tt1 Then
                            tBottom = BorderCell.Bottom
                        End If

                        If tl Then
                            tLeft = ComplexTempSide
                        ElseIf tr1 Then
                            tLeft = BorderCell.Left
                        End If

                        If tt Then
                            tRight = ComplexTempSide
                        ElseIf tb1 Then
                            tRight = BorderCell.Right
                        End If

                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        sheet.Cells(i, q).Border = DotBorderTemp

                        '테두리 제거
                    Else
                        ' Removal ignores the cell's current border and writes four transparent
                        ' zero-width sides.
                        Dim tBottom As New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        Dim tTop As New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        Dim tLeft As New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        Dim tRight As New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)

                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        sheet.Cells(i, q).Border = DotBorderTemp
                    End If
                Next
            Next
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of BottomLineBorder for the right edge. Adding draws the new style only on cells in
    ''' the last selected column (q = ColEnd) and keeps the other cells' right sides. Removing makes
    ''' the right side transparent on every selected cell that has one.
    ''' </summary>
    Private Sub RightLineBorder(ByVal Gubun As String)
        Dim Row As Integer, Col As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim nTypeIndex As Integer
        Dim tsideType As FarPoint.Win.ComplexBorderSideStyle
        Dim BorderCell As FarPoint.Win.ComplexBorder
        Dim ComplexTempSide As FarPoint.Win.ComplexBorderSide
        Dim tcolor As Color
        Dim DotBorderTemp As FarPoint.Win.ComplexBorder
        Dim tb As Boolean, tr As Boolean, tl As Boolean, tt As Boolean, tc As Boolean

        tsideType = Nothing

        With Me.cmbBorder
            nTypeIndex = .SelectedIndex
        End With


        Select Case nTypeIndex
            Case 0
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThinLine
            Case 1
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dashed
            Case 2
                tsideType = FarPoint.Win.ComplexBorderSideStyle.Dotted
            Case 3
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDot
            Case 4
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DashDotDot
            Case 5
                tsideType = FarPoint.Win.ComplexBorderSideStyle.MediumLine
            Case 6
                tsideType = FarPoint.Win.ComplexBorderSideStyle.ThickLine
            Case 7
                tsideType = FarPoint.Win.ComplexBorderSideStyle.DoubleLine
        End Select

        tcolor = Color.Black
        ComplexTempSide = New FarPoint.Win.ComplexBorderSide(tsideType, tcolor)

        Dim tBottom As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tTop As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tLeft As FarPoint.Win.ComplexBorderSide = Nothing
        Dim tRight As FarPoint.Win.ComplexBorderSide = Nothing
        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            rCells = sheet.GetSelection(0)
            Row = rCells.Row
            Col = rCells.Column

            Dim RowEnd As Integer = Row + rCells.RowCount - 1
            Dim ColEnd As Integer = Col + rCells.ColumnCount - 1

            For i As Integer = Row To RowEnd
                For q As Integer = Col To ColEnd
                    If Gubun = "1" Then
                        tb = False
                        tt = False
                        tr = False
                        tl = False
                        tc = False

                        tBottom = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tTop = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tLeft = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        tRight = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)

                        ' Here tb marks the last column of the selection. It decides whether the
                        ' right side gets the new line.
                        If q = ColEnd Then tb = True
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top
                        If tr Then tBottom = BorderCell.Bottom
                        If tl Then tLeft = BorderCell.Left

                        ' In the last column the new line replaces any existing right side.
                        ' Elsewhere the existing right side is kept when present.
                        If tb Then
                            tRight = ComplexTempSide
                        ElseIf tc Then
                            tRight = BorderCell.Right
                        End If
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        sheet.Cells(i, q).Border = DotBorderTemp
                    Else
                        '테두리 제거
                        tt = False
                        tr = False
                        tl = False
                        tc = False
                        tBottom = Nothing
                        tTop = Nothing
                        tLeft = Nothing
                        tRight = Nothing
                        BorderCell = sheet.Cells(i, q).Border
                        If Not BorderCell Is Nothing Then
                            If Not BorderCell.Bottom Is Nothing Then tr = True
                            If Not BorderCell.Top Is Nothing Then tt = True
                            If Not BorderCell.Left Is Nothing Then tl = True
                            If Not BorderCell.Right Is Nothing Then tc = True
                        End If

                        If tt Then tTop = BorderCell.Top
                        If tr Then tBottom = BorderCell.Bottom
                        If tl Then tLeft = BorderCell.Left

                        ' Only an existing right side is blanked. A cell without one keeps its
                        ' right side absent.
                        If tc Then tRight = New FarPoint.Win.ComplexBorderSide(Color.Transparent, 0)
                        DotBorderTemp = New FarPoint.Win.ComplexBorder(tLeft, tTop, tRight, tBottom)
                        Me.sprForm.Sheets(0).Cells(i, q).Border = DotBorderTemp
                    End If
                Next
            Next
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Merges the first selection into one span when a block is selected and notSpan is not True.
    ''' The selection's origin and counts are passed to modComSpread.AddSpanCells. In every other
    ''' case, including notSpan = True, it removes the span anchored at the active cell. Row and Col
    ''' start at the active cell and are replaced only on the merge path.
    ''' </summary>
    Private Sub SpreadCellSpan(ByVal Optional notSpan As Boolean = False)
        Dim Row As Integer, Col As Integer, RowCnt As Integer, ColCnt As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            Row = sheet.ActiveRowIndex
            Col = sheet.ActiveColumnIndex
            rCells = sheet.GetSelection(0)

            If sheet.IsBlockSelected And Not notSpan = True Then
                ' A selection with no rows is not merged, so nothing happens in that case.
                If rCells.RowCount > 0 Then
                    Row = rCells.Row
                    Col = rCells.Column
                    RowCnt = rCells.RowCount
                    ColCnt = rCells.ColumnCount
                    pelnodexModComSpread.modComSpread.AddSpanCells(sheet, Row, Col, RowCnt, ColCnt)
                End If
            Else
                sheet.RemoveSpanCell(Row, Col)
            End If
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from the active cell. When TypeIndex is below 17 and a block is selected, a non-empty
    ''' first selection supplies the origin and size instead. No Try surrounds this routine, so
    ''' errors reach the caller.
    ''' </summary>
    Private Sub SpreadChangeCellType(ByVal TypeIndex As Integer)
        Dim Row As Integer, Col As Integer, RowCnt As Integer, ColCnt As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim sheet As FarPoint.Win.Spread.SheetView

        sheet = Me.sprForm.Sheets(0)

        Row = sheet.ActiveRowIndex
        Col = sheet.ActiveColumnIndex

        If TypeIndex < 17 Then
            If sheet.IsBlockSelected Then
                rCells = sheet.GetSelection(0)

                If rCells.RowCount > 0 Then
                    Row = rCells.Row
                    Col = rCells.Column
                    RowCnt = rCells.RowCount
                    ColCnt = rCells.ColumnCount
                Else
                    Select Case TypeIndex
                        Case 17
                            ImageAdd(0, 0, "")
                        Case 18

                            Dim CurrCell As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)
                    End Select
                End If
            End If
        End If

        sheet = Nothing
    End Sub

    ''' <summary>
    ''' Prompts for a column width, prefilled with the active column's current width. A reply that
    ''' IsNumeric rejects, such as an empty string from Cancel, keeps that width. CInt rounds a
    ''' decimal reply, so "45.6" becomes 46.
    ''' </summary>
    Private Sub SpreadColWidth()
        Dim Row As Integer, Col As Integer
        Dim nValue As String
        Dim Width As Integer
        Dim Temp As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim r1 As Integer


        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            Col = sheet.ActiveColumnIndex
            Width = sheet.GetColumnWidth(Col)


            nValue = InputBox("Col Width==>", "Col Width", Width, -1, -1)

            If IsNumeric(nValue) Then
                Width = CInt(nValue)
            End If

            rCells = sheet.GetSelection(0)
            ' With a column selection the width goes to every selected column. Otherwise it goes
            ' only to the active column.
            If rCells.ColumnCount > 0 Then
                Temp = rCells.Column
                ' The range is inclusive. A selection at column 3 with 2 columns sets columns 3
                ' and 4.
                For r1 = Temp To (rCells.Column + rCells.ColumnCount - 1)
                    sheet.SetColumnWidth(r1, Width)
                Next r1
            Else
                sheet.SetColumnWidth(Col, Width)
            End If
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prompts for the sheet's column count, prefilled with the current count. A non-numeric reply
    ''' keeps that count, and the value is applied as is. With no Try here, an error from CInt or
    ''' the ColumnCount setter reaches the caller.
    ''' </summary>
    Private Sub SpreadMaxCols()
        Dim sheet As FarPoint.Win.Spread.SheetView
        Dim MaxCnt As Integer
        Dim nValue As String

        sheet = Me.sprForm.Sheets(0)

        MaxCnt = sheet.ColumnCount

        nValue = InputBox("Max Cols==>", "MaxCols", MaxCnt, -1, -1)

        If IsNumeric(nValue) Then
            MaxCnt = CInt(nValue)
        End If

        sheet.ColumnCount = MaxCnt
    End Sub

    ''' <summary>
    ''' Same as SpreadMaxCols but for RowCount. Entering a smaller number than the current count
    ''' shrinks the sheet to that many rows.
    ''' </summary>
    Private Sub SpreadMaxRows()
        Dim sheet As FarPoint.Win.Spread.SheetView
        Dim MaxCnt As Integer
        Dim nValue As String

        sheet = Me.sprForm.Sheets(0)

        MaxCnt = sheet.RowCount

        nValue = InputBox("Max Rows==>", "MaxRows", MaxCnt, -1, -1)

        If IsNumeric(nValue) Then
            MaxCnt = CInt(nValue)
        End If

        sheet.RowCount = MaxCnt
    End Sub

    ''' <summary>
    ''' Row counterpart of SpreadColWidth. The prompt is prefilled with the active row's height, and
    ''' a non-numeric reply keeps it. The height goes to every row of the first selection when it
    ''' has rows, otherwise to the active row only. For example, a selection at row 4 with 3 rows
    ''' sets rows 4 to 6.
    ''' </summary>
    Private Sub SpreadRowHeight()
        Dim Row As Integer, Col As Integer
        Dim nValue As String
        Dim Height As Integer
        Dim Temp As Integer
        Dim rCells As FarPoint.Win.Spread.Model.CellRange
        Dim r1 As Integer


        Try
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.sprForm.Sheets(0)

            Row = sheet.ActiveRowIndex
            Height = sheet.GetRowHeight(Row)


            nValue = InputBox("Row Height==>", "Row Height", Height, -1, -1)

            If IsNumeric(nValue) Then
                Height = CInt(nValue)
            End If

            rCells = sheet.GetSelection(0)
            If rCells.RowCount > 0 Then
                Temp = rCells.Row
                For r1 = Temp To (rCells.Row + rCells.RowCount - 1)
                    sheet.SetRowHeight(r1, Height)
                Next r1
            Else
                sheet.SetRowHeight(Row, Height)
            End If
            sheet = Nothing
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message)
        End Try
    End Sub
End Class
