' Stands in for FarPoint Spread for Windows Forms: SheetView, the sheet model (cells, rows, columns, spans, selection,
' shapes, print settings). Written from the project's callers only.
Imports System.ComponentModel
Imports System.Drawing
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.DrawingSpace

Namespace FarPoint.Win.Spread
    Public Class SheetView
        Implements ISupportInitialize

        Friend CellMap As New Dictionary(Of Long, CellData)
        Friend RowList As New List(Of AxisData)
        Friend ColList As New List(Of AxisData)
        Friend DefRow As New AxisData With {.Size = 20}
        Friend DefCol As New AxisData With {.Size = 60}
        Friend Spans As New List(Of CellRange)
        Friend Selections As New List(Of CellRange)
        Friend Shapes As New List(Of RectangleShape)
        Friend ReadOnly HeaderOwner As SheetView
        Friend Owner As FpSpread
        Private _activeRow As Integer = 0, _activeCol As Integer = 0
        Private _cells As Cells, _columns As Columns, _rows As Rows
        Private _colHeader As ColumnHeader, _rowHeader As RowHeader

        Public Sub New()
            Init()
            _colHeader = New ColumnHeader(Me)
            _rowHeader = New RowHeader(Me)
            ColumnFooter = New ColumnFooter(Me)
            RowCount = 500 : ColumnCount = 26
        End Sub

        ''' <summary>A header's own cell store.</summary>
        Friend Sub New(headerOwner As SheetView)
            Me.HeaderOwner = headerOwner
            Init()
        End Sub

        Private Sub Init()
            _cells = New Cells(Me) : _columns = New Columns(Me) : _rows = New Rows(Me)
        End Sub

        Friend Shared Function Key(r As Integer, c As Integer) As Long
            Return (CLng(r) << 20) Or CLng(c)
        End Function

        Friend Sub Changed()
            If HeaderOwner IsNot Nothing Then HeaderOwner.Changed() : Return
            Owner?.SheetChanged(Me)
        End Sub

#Region "Settings"
        Public Property SheetName As String = "Sheet1"
        Public Property Tag As Object
        Public Property Protect As Boolean
        Public Property OperationMode As OperationMode = OperationMode.Normal
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property SelectionUnit As SelectionUnit = SelectionUnit.Cell
        Public Property ReferenceStyle As ReferenceStyle = ReferenceStyle.A1
        Public Property ActiveSkin As SheetSkin
        Public Property GrayAreaBackColor As Color = Color.Gray
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat, Color.LightGray)
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat, Color.LightGray)
        Public Property ZoomFactor As Single = 1.0F
        Public Property FrozenRowCount As Integer
        Public Property FrozenColumnCount As Integer
        Public Property PrintInfo As New PrintInfo
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property SheetCornerStyle As New StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As New StyleInfo
        Public ReadOnly Property FilterBar As New FilterBar
        Public ReadOnly Property ColumnFooter As ColumnFooter

        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _colHeader
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _rowHeader
            End Get
        End Property
        Public ReadOnly Property Cells As Cells
            Get
                Return _cells
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return _columns
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return _rows
            End Get
        End Property
        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Owner
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Changed()
        End Sub

        ''' <summary>Back to an empty default sheet.</summary>
        Public Sub Reset()
            CellMap.Clear() : Spans.Clear() : Selections.Clear() : Shapes.Clear()
            RowList.Clear() : ColList.Clear()
            DefRow = New AxisData With {.Size = 20} : DefCol = New AxisData With {.Size = 60}
            If _colHeader IsNot Nothing Then
                _colHeader = New ColumnHeader(Me) : _rowHeader = New RowHeader(Me)
                RowCount = 500 : ColumnCount = 26
            End If
            Protect = False : PrintInfo = New PrintInfo
            Changed()
        End Sub
#End Region

#Region "Rows and columns"
        Public Property RowCount As Integer
            Get
                Return RowList.Count
            End Get
            Set(v As Integer)
                v = Math.Max(0, v)
                While RowList.Count < v : RowList.Add(New AxisData) : End While
                If RowList.Count > v Then
                    RowList.RemoveRange(v, RowList.Count - v)
                    For Each k In CellMap.Keys.Where(Function(x) (x >> 20) >= v).ToList() : CellMap.Remove(k) : Next
                    Spans.RemoveAll(Function(s) s.Row >= v)
                    Selections.Clear()
                    If _activeRow >= v Then _activeRow = Math.Max(0, v - 1)
                End If
                Changed()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColList.Count
            End Get
            Set(v As Integer)
                v = Math.Max(0, v)
                While ColList.Count < v : ColList.Add(New AxisData) : End While
                If ColList.Count > v Then
                    ColList.RemoveRange(v, ColList.Count - v)
                    For Each k In CellMap.Keys.Where(Function(x) (x And &HFFFFFL) >= v).ToList() : CellMap.Remove(k) : Next
                    Spans.RemoveAll(Function(s) s.Column >= v)
                    Selections.Clear()
                    If _activeCol >= v Then _activeCol = Math.Max(0, v - 1)
                End If
                _colHeader?.HeaderSheet.SetColumnCountOnly(v)
                Changed()
            End Set
        End Property

        Friend Sub SetColumnCountOnly(v As Integer)
            While ColList.Count < v : ColList.Add(New AxisData) : End While
            If ColList.Count > v Then ColList.RemoveRange(v, ColList.Count - v)
        End Sub

        Friend Function RowData(i As Integer) As AxisData
            If i < 0 Then Return DefRow
            If HeaderOwner IsNot Nothing Then
                If i >= RowList.Count AndAlso HeaderOwner._rowHeader IsNot Nothing AndAlso HeaderOwner._rowHeader.HeaderSheet Is Me Then Return HeaderOwner.RowData(i)
                While RowList.Count <= i : RowList.Add(New AxisData) : End While
            End If
            ' Past the last row: a detached default (settings on it are dropped).
            If i >= RowList.Count Then Return New AxisData With {.Size = DefRow.Size}
            Return RowList(i)
        End Function

        Friend Function ColData(i As Integer) As AxisData
            If i < 0 Then Return DefCol
            If HeaderOwner IsNot Nothing Then
                While ColList.Count <= i : ColList.Add(New AxisData) : End While
            End If
            If i >= ColList.Count Then Return New AxisData With {.Size = DefCol.Size}
            Return ColList(i)
        End Function

        Public Function GetRowHeight(row As Integer) As Single
            Dim a = RowData(row)
            Return If(Single.IsNaN(a.Size), DefRow.Size, a.Size)
        End Function

        Public Function GetColumnWidth(column As Integer) As Single
            Dim a = ColData(column)
            Return If(Single.IsNaN(a.Size), DefCol.Size, a.Size)
        End Function

        Public Sub SetRowHeight(row As Integer, height As Single)
            RowData(row).Size = height : Changed()
        End Sub

        Public Sub SetColumnWidth(column As Integer, width As Single)
            ColData(column).Size = width : Changed()
        End Sub

        Public Function GetRowVisible(row As Integer) As Boolean
            Return RowData(row).Visible
        End Function

        Public Function GetColumnVisible(column As Integer) As Boolean
            Return ColData(column).Visible
        End Function

        Public Sub SetRowVisible(row As Integer, visible As Boolean)
            RowData(row).Visible = visible : Changed()
        End Sub

        Public Sub SetColumnVisible(column As Integer, visible As Boolean)
            ColData(column).Visible = visible : Changed()
        End Sub

        Public Sub SetRowPageBreak(row As Integer, pageBreak As Boolean)
            RowData(row).PageBreak = pageBreak
        End Sub

        ''' <summary>Moves every cell, span and row entry at or after index by delta along one axis.</summary>
        Private Sub Shift(isRow As Boolean, index As Integer, delta As Integer)
            Dim moved As New Dictionary(Of Long, CellData)
            For Each kv In CellMap
                Dim r = CInt(kv.Key >> 20), c = CInt(kv.Key And &HFFFFFL)
                Dim p = If(isRow, r, c)
                If delta < 0 AndAlso p >= index AndAlso p < index - delta Then Continue For
                If p >= index Then p += delta
                moved(If(isRow, Key(p, c), Key(r, p))) = kv.Value
            Next
            CellMap = moved
            Dim ns As New List(Of CellRange)
            For Each s In Spans
                Dim p = If(isRow, s.Row, s.Column)
                If delta < 0 AndAlso p >= index AndAlso p < index - delta Then Continue For
                If p >= index Then p += delta
                ns.Add(If(isRow, New CellRange(p, s.Column, s.RowCount, s.ColumnCount), New CellRange(s.Row, p, s.RowCount, s.ColumnCount)))
            Next
            Spans = ns
            Selections.Clear()
        End Sub

        Public Sub AddRows(row As Integer, count As Integer)
            Shift(True, row, count)
            For i = 1 To count : RowList.Insert(Math.Min(row, RowList.Count), New AxisData) : Next
            Changed()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            count = Math.Min(count, RowList.Count - row)
            If count <= 0 Then Return
            Shift(True, row, -count)
            RowList.RemoveRange(row, count)
            If _activeRow >= RowList.Count Then _activeRow = Math.Max(0, RowList.Count - 1)
            Changed()
        End Sub

        Public Sub AddColumns(column As Integer, count As Integer)
            Shift(False, column, count)
            For i = 1 To count : ColList.Insert(Math.Min(column, ColList.Count), New AxisData) : Next
            If _colHeader IsNot Nothing Then
                _colHeader.HeaderSheet.Shift(False, column, count)
                _colHeader.HeaderSheet.SetColumnCountOnly(ColList.Count)
            End If
            Changed()
        End Sub

        Public Sub RemoveColumns(column As Integer, count As Integer)
            count = Math.Min(count, ColList.Count - column)
            If count <= 0 Then Return
            Shift(False, column, -count)
            ColList.RemoveRange(column, count)
            If _colHeader IsNot Nothing Then
                _colHeader.HeaderSheet.Shift(False, column, -count)
                _colHeader.HeaderSheet.SetColumnCountOnly(ColList.Count)
            End If
            If _activeCol >= ColList.Count Then _activeCol = Math.Max(0, ColList.Count - 1)
            Changed()
        End Sub
#End Region

#Region "Cells"
        Friend Function GetData(r As Integer, c As Integer, create As Boolean) As CellData
            Dim d As CellData = Nothing
            Dim k = Key(r, c)
            If CellMap.TryGetValue(k, d) Then Return d
            If Not create Then Return Nothing
            d = New CellData
            CellMap(k) = d
            Return d
        End Function

        Friend Function EffType(r As Integer, c As Integer) As ICellType
            Dim d = GetData(r, c, False)
            If d?.CellType IsNot Nothing Then Return d.CellType
            If r >= 0 AndAlso r < RowList.Count AndAlso RowList(r).Style.CellType IsNot Nothing Then Return RowList(r).Style.CellType
            If c >= 0 AndAlso c < ColList.Count AndAlso ColList(c).Style.CellType IsNot Nothing Then Return ColList(c).Style.CellType
            Return If(DefRow.Style.CellType, If(DefCol.Style.CellType, DefaultStyle.CellType))
        End Function

        Private Function Pick(Of T)(r As Integer, c As Integer, f As Func(Of CellData, T), isSet As Func(Of T, Boolean), dflt As T) As T
            Dim d = GetData(r, c, False)
            If d IsNot Nothing AndAlso isSet(f(d)) Then Return f(d)
            If r >= 0 AndAlso r < RowList.Count AndAlso isSet(f(RowList(r).Style)) Then Return f(RowList(r).Style)
            If c >= 0 AndAlso c < ColList.Count AndAlso isSet(f(ColList(c).Style)) Then Return f(ColList(c).Style)
            If isSet(f(DefRow.Style)) Then Return f(DefRow.Style)
            If isSet(f(DefCol.Style)) Then Return f(DefCol.Style)
            Return dflt
        End Function

        Friend Function EffLocked(r As Integer, c As Integer) As Boolean
            Return Pick(Of Boolean?)(r, c, Function(d) d.Locked, Function(x) x.HasValue, DefaultStyle.Locked).Value
        End Function

        Friend Function EffFont(r As Integer, c As Integer) As Font
            Dim f = Pick(r, c, Function(d) d.Font, Function(x) x IsNot Nothing, Nothing)
            If f IsNot Nothing Then Return f
            If DefaultStyle.Font IsNot Nothing Then Return DefaultStyle.Font
            If HeaderOwner IsNot Nothing Then Return HeaderOwner.EffFont(-1, -1)
            If Owner IsNot Nothing Then Return Owner.Font
            Return System.Windows.Forms.Control.DefaultFont
        End Function

        Friend Function EffColor(r As Integer, c As Integer, fore As Boolean) As Color
            Dim col = Pick(r, c, Function(d) If(fore, d.ForeColor, d.BackColor), Function(x) Not x.IsEmpty, Color.Empty)
            If col.IsEmpty Then col = If(fore, DefaultStyle.ForeColor, DefaultStyle.BackColor)
            Return col
        End Function

        Friend Function EffHAlign(r As Integer, c As Integer) As CellHorizontalAlignment
            Return Pick(Of CellHorizontalAlignment?)(r, c, Function(d) d.HAlign, Function(x) x.HasValue, DefaultStyle.HorizontalAlignment).Value
        End Function

        Friend Function EffVAlign(r As Integer, c As Integer) As CellVerticalAlignment
            Return Pick(Of CellVerticalAlignment?)(r, c, Function(d) d.VAlign, Function(x) x.HasValue, DefaultStyle.VerticalAlignment).Value
        End Function

        ''' <summary>The cell's value: Nothing when empty, as its cell type keeps it otherwise.</summary>
        Public Function GetValue(row As Integer, column As Integer) As Object
            Dim d = GetData(row, column, False)
            If d Is Nothing Then Return Nothing
            If d.Formula IsNot Nothing Then
                Try
                    Return FormulaEngine.Evaluate(Me, d.Formula)
                Catch
                    Return "#VALUE!"
                End Try
            End If
            If d.Value Is Nothing Then Return Nothing
            Dim t = TryCast(EffType(row, column), BaseCellType)
            Return If(t Is Nothing, d.Value, t.NormalizeValue(d.Value))
        End Function

        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            If TypeOf value Is DBNull Then value = Nothing
            Dim t = TryCast(EffType(row, column), BaseCellType)
            If t IsNot Nothing AndAlso value IsNot Nothing AndAlso Not TypeOf t Is DateTimeCellType Then value = t.NormalizeValue(value)
            Dim d = GetData(row, column, value IsNot Nothing)
            If d Is Nothing Then Return
            d.Value = value
            Changed()
        End Sub

        ''' <summary>The cell's text as its cell type shows it; "" when empty.</summary>
        Public Function GetText(row As Integer, column As Integer) As String
            Dim v = GetValue(row, column)
            Dim t = EffType(row, column)
            If t IsNot Nothing Then Return t.FormatValue(v)
            If v Is Nothing Then Return ""
            If TypeOf v Is Image Then Return ""
            Return Convert.ToString(v)
        End Function

        Public Sub SetText(row As Integer, column As Integer, text As String)
            Dim t = EffType(row, column)
            Dim v As Object = If(t IsNot Nothing, t.ParseText(text), If(String.IsNullOrEmpty(text), Nothing, CObj(text)))
            Dim d = GetData(row, column, v IsNot Nothing)
            If d Is Nothing Then Return
            d.Value = v
            Changed()
        End Sub

        ''' <summary>The first cell after startCell (or from the start) whose Tag equals tag; Nothing when none.</summary>
        Public Function GetCellFromTag(startCell As Cell, tag As String) As Cell
            Dim startKey As Long = If(startCell Is Nothing, -1L, Key(startCell.R1, startCell.C1))
            Dim best As Long = Long.MaxValue
            For Each kv In CellMap
                If kv.Key > startKey AndAlso kv.Key < best AndAlso kv.Value.Tag IsNot Nothing AndAlso
                   String.Equals(Convert.ToString(kv.Value.Tag), tag) Then best = kv.Key
            Next
            If best = Long.MaxValue Then Return Nothing
            Dim r = CInt(best >> 20), c = CInt(best And &HFFFFFL)
            Return New Cell(Me, r, c, r, c)
        End Function

        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            Dim last = -1
            For Each kv In CellMap
                Dim d = kv.Value, r = CInt(kv.Key >> 20)
                If r <= last OrElse r >= RowList.Count Then Continue For
                Dim has = (d.Value IsNot Nothing AndAlso Not (TypeOf d.Value Is String AndAlso CStr(d.Value) = "")) OrElse d.Formula IsNot Nothing
                If (flag And NonEmptyItemFlag.Tag) <> 0 AndAlso d.Tag IsNot Nothing Then has = True
                If (flag And NonEmptyItemFlag.Note) <> 0 AndAlso d.Note IsNot Nothing Then has = True
                If has Then last = r
            Next
            Return last
        End Function

        ''' <summary>
        ''' flag is ignored here, so only a stored value or formula marks a column as non-empty, and
        ''' an empty string counts as a value, unlike in GetLastNonEmptyRow. In Spread, the flag
        ''' chooses which kinds of cell content count.
        ''' </summary>
        Public Function GetLastNonEmptyColumn(flag As NonEmptyItemFlag) As Integer
            Dim last = -1
            For Each kv In CellMap
                Dim d = kv.Value, c = CInt(kv.Key And &HFFFFFL)
                If c > last AndAlso c < ColList.Count AndAlso (d.Value IsNot Nothing OrElse d.Formula IsNot Nothing) Then last = c
            Next
            Return last
        End Function

        ''' <summary>Clears a block; dataOnly keeps formatting, tags and cell types.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Dim r0 = If(row < 0, 0, row), c0 = If(column < 0, 0, column)
            Dim r1 = If(row < 0, Integer.MaxValue, row + rowCount - 1), c1 = If(column < 0, Integer.MaxValue, column + columnCount - 1)
            For Each k In CellMap.Keys.ToList()
                Dim r = CInt(k >> 20), c = CInt(k And &HFFFFFL)
                If r < r0 OrElse r > r1 OrElse c < c0 OrElse c > c1 Then Continue For
                If dataOnly Then
                    CellMap(k).Value = Nothing : CellMap(k).Formula = Nothing
                Else
                    CellMap.Remove(k)
                End If
            Next
            Changed()
        End Sub

        ''' <summary>Sorts all rows (values, tags, styles, row settings) by one column's value.</summary>
        Public Function SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean) As Boolean
            ' showIndicator is ignored in this stub, so no sort indicator is drawn in the column
            ' header, whereas Spread shows one when the argument is True. This stub also always
            ' returns True.
            Dim n = RowList.Count
            Dim idx = Enumerable.Range(0, n).ToList()
            Dim keyOf = Function(r As Integer) GetValue(r, column)
            Dim cmp = Function(a As Integer, b As Integer) As Integer
                          Dim va = keyOf(a), vb = keyOf(b)
                          Dim res As Integer
                          If va Is Nothing AndAlso vb Is Nothing Then
                              res = 0
                          ElseIf va Is Nothing Then
                              res = 1
                          ElseIf vb Is Nothing Then
                              res = -1
                          ElseIf IsNumeric(va) AndAlso IsNumeric(vb) AndAlso Not TypeOf va Is Boolean Then
                              res = CDbl(va).CompareTo(CDbl(vb))
                          ElseIf TypeOf va Is Date AndAlso TypeOf vb Is Date Then
                              res = CDate(va).CompareTo(CDate(vb))
                          Else
                              res = String.Compare(Convert.ToString(va), Convert.ToString(vb), StringComparison.CurrentCulture)
                          End If
                          If Not ascending AndAlso va IsNot Nothing AndAlso vb IsNot Nothing Then res = -res
                          Return If(res = 0, a.CompareTo(b), res)
                      End Function
            idx.Sort(Function(a, b) cmp(a, b))
            Dim newPos(n - 1) As Integer
            For i = 0 To n - 1 : newPos(idx(i)) = i : Next
            Dim moved As New Dictionary(Of Long, CellData)
            For Each kv In CellMap
                Dim r = CInt(kv.Key >> 20), c = CInt(kv.Key And &HFFFFFL)
                moved(Key(If(r < n, newPos(r), r), c)) = kv.Value
            Next
            CellMap = moved
            RowList = idx.Select(Function(i) RowList(i)).ToList()
            Selections.Clear()
            Changed()
            Return True
        End Function

        ''' <summary>
        ''' In this stub, formulas are evaluated afresh on each GetValue, so no results are cached
        ''' to recompute. This only raises the change notification, where Spread recalculates its
        ''' stored formula results.
        ''' </summary>
        Public Sub RecalculateAll()
            Changed()
        End Sub
#End Region

#Region "Spans"
        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Dim nw As New CellRange(row, column, Math.Max(1, rowCount), Math.Max(1, columnCount))
            Spans.RemoveAll(Function(s) s.Row < nw.Row + nw.RowCount AndAlso nw.Row < s.Row + s.RowCount AndAlso
                                         s.Column < nw.Column + nw.ColumnCount AndAlso nw.Column < s.Column + s.ColumnCount)
            If nw.RowCount > 1 OrElse nw.ColumnCount > 1 Then Spans.Add(nw)
            Changed()
        End Sub

        Public Sub RemoveSpanCell(row As Integer, column As Integer)
            If Spans.RemoveAll(Function(s) s.Row = row AndAlso s.Column = column) > 0 Then Changed()
        End Sub

        ''' <summary>The span that holds the cell, or Nothing.</summary>
        Public Function GetSpanCell(row As Integer, column As Integer) As CellRange
            Return SpanAt(row, column)
        End Function

        Friend Function SpanAt(row As Integer, column As Integer) As CellRange
            For Each s In Spans
                If row >= s.Row AndAlso row < s.Row + s.RowCount AndAlso column >= s.Column AndAlso column < s.Column + s.ColumnCount Then Return s
            Next
            Return Nothing
        End Function
#End Region

#Region "Active cell and selection"
        Public Property ActiveRowIndex As Integer
            Get
                Return If(RowList.Count = 0, -1, _activeRow)
            End Get
            Set(v As Integer)
                _activeRow = v : Changed()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return If(ColList.Count = 0, -1, _activeCol)
            End Get
            Set(v As Integer)
                _activeCol = v : Changed()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                If _activeRow < 0 OrElse _activeCol < 0 OrElse _activeRow >= RowCount OrElse _activeCol >= ColumnCount Then Return Nothing
                Return New Cell(Me, _activeRow, _activeCol, _activeRow, _activeCol)
            End Get
        End Property

        Public ReadOnly Property ActiveRow As Row
            Get
                If _activeRow < 0 OrElse _activeRow >= RowCount Then Return Nothing
                Return New Row(Me, _activeRow)
            End Get
        End Property

        Public ReadOnly Property ActiveColumn As Column
            Get
                If _activeCol < 0 OrElse _activeCol >= ColumnCount Then Return Nothing
                Return New Column(Me, _activeCol)
            End Get
        End Property

        ''' <summary>Moves the active cell there and selects it (the whole row in row-selection sheets).</summary>
        Public Sub SetActiveCell(row As Integer, column As Integer)
            _activeRow = row : _activeCol = column
            Selections.Clear()
            If row >= 0 Then Selections.Add(UnitRange(row, column))
            Changed()
        End Sub

        ''' <summary>
        ''' clearSelection is ignored in this stub. The call always acts like the two-argument
        ''' overload: it drops every selection and then selects the new active cell. In Spread, the
        ''' flag decides whether the existing selection is cleared.
        ''' </summary>
        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            SetActiveCell(row, column)
        End Sub

        Friend ReadOnly Property RowSelect As Boolean
            Get
                Return SelectionUnit = SelectionUnit.Row OrElse OperationMode = OperationMode.RowMode OrElse
                       OperationMode = OperationMode.SingleSelect OrElse OperationMode = OperationMode.MultiSelect OrElse OperationMode = OperationMode.ExtendedSelect
            End Get
        End Property

        Friend Function UnitRange(row As Integer, column As Integer) As CellRange
            If RowSelect Then Return New CellRange(row, 0, 1, Math.Max(1, ColumnCount))
            Dim s = SpanAt(row, column)
            If s IsNot Nothing Then Return s
            Return New CellRange(row, column, 1, 1)
        End Function

        Public Function GetSelection(index As Integer) As CellRange
            If index >= 0 AndAlso index < Selections.Count Then Return Selections(index)
            If index = 0 AndAlso ActiveCell IsNot Nothing Then Return UnitRange(_activeRow, _activeCol)
            Return Nothing
        End Function

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return Selections.Count
            End Get
        End Property

        Public ReadOnly Property IsBlockSelected As Boolean
            Get
                Return Selections.Any(Function(s) s.RowCount > 1 OrElse s.ColumnCount > 1 OrElse s.Row = -1 OrElse s.Column = -1) AndAlso Not RowSelect
            End Get
        End Property

        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return Selections.Any(Function(s) s.Contains(row, column))
        End Function

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Selections.Add(New CellRange(row, column, rowCount, columnCount)) : Changed()
        End Sub

        Public Sub ClearSelection()
            Selections.Clear() : Changed()
        End Sub
#End Region

#Region "Shapes"
        Public Sub AddShape(shape As RectangleShape)
            If Not Shapes.Contains(shape) Then Shapes.Add(shape)
            Owner?.ShapesChanged()
        End Sub

        Public Sub RemoveShape(name As String)
            For Each s In Shapes.Where(Function(x) x.Name = name).ToList()
                Shapes.Remove(s)
                s.DetachFrom(Owner)
            Next
            Owner?.ShapesChanged()
        End Sub

        Public Sub ClearShapes()
            For Each s In Shapes : s.DetachFrom(Owner) : Next
            Shapes.Clear()
            Owner?.ShapesChanged()
        End Sub

        Public ReadOnly Property DrawingContainer As IList(Of RectangleShape)
            Get
                Return Shapes.AsReadOnly()
            End Get
        End Property
#End Region

#Region "Measuring"
        Friend Function MeasureCell(g As Graphics, r As Integer, c As Integer, width As Single) As SizeF
            Dim t = GetText(r, c)
            If t = "" Then Return SizeF.Empty
            Dim tt = TryCast(EffType(r, c), TextCellType)
            Dim wrap = tt IsNot Nothing AndAlso (tt.WordWrap OrElse tt.Multiline)
            Return g.MeasureString(t, EffFont(r, c), If(wrap, CInt(Math.Max(1, width - 4)), 100000))
        End Function

        Public Function GetPreferredRowHeight(row As Integer) As Single
            Dim h As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For c = 0 To ColumnCount - 1
                    If Not ColData(c).Visible Then Continue For
                    Dim s = SpanAt(row, c)
                    Dim w = GetColumnWidth(c)
                    If s IsNot Nothing Then
                        If s.Row <> row OrElse s.Column <> c OrElse s.RowCount > 1 Then Continue For
                        w = 0
                        For k = s.Column To s.Column + s.ColumnCount - 1 : w += GetColumnWidth(k) : Next
                    End If
                    h = Math.Max(h, MeasureCell(g, row, c, w).Height + 4)
                Next
            End Using
            Return If(h = 0, GetRowHeight(row), h)
        End Function

        Public Function GetPreferredColumnWidth(column As Integer) As Single
            Dim w As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For r = 0 To RowCount - 1
                    If RowData(r).Visible Then w = Math.Max(w, MeasureCell(g, r, column, 0).Width + 6)
                Next
                If _colHeader IsNot Nothing AndAlso _colHeader.Visible Then
                    w = Math.Max(w, g.MeasureString(ColumnHeaderText(column), EffFont(-1, -1)).Width + 6)
                End If
            End Using
            Return If(w = 0, GetColumnWidth(column), w)
        End Function

        ''' <summary>The caption shown in a column's header.</summary>
        Friend Function ColumnHeaderText(column As Integer) As String
            Dim h = _colHeader.HeaderSheet
            For r = h.RowCount - 1 To 0 Step -1
                Dim t = h.GetText(r, column)
                If t <> "" Then Return t
            Next
            If _colHeader.AutoText = HeaderAutoText.Blank Then Return ""
            If _colHeader.AutoText = HeaderAutoText.Numbers Then Return CStr(column + 1)
            Dim s = "", n = column + 1
            While n > 0
                n -= 1 : s = ChrW(65 + n Mod 26) & s : n \= 26
            End While
            Return s
        End Function
#End Region

        ''' <summary>A deep, independent copy of the sheet (not attached to any spread).</summary>
        Public Function Clone() As SheetView
            Dim s As New SheetView()
            CopyTo(s)
            Return s
        End Function

        Friend Sub CopyTo(s As SheetView)
            Dim types As New Dictionary(Of ICellType, ICellType)
            Dim ct = Function(t As ICellType) As ICellType
                         If t Is Nothing Then Return Nothing
                         If Not types.ContainsKey(t) Then types(t) = If(TypeOf t Is BaseCellType, CType(t, BaseCellType).CloneType(), t)
                         Return types(t)
                     End Function
            Dim cp = Function(d As CellData) As CellData
                         Dim n = d.Copy()
                         n.CellType = ct(d.CellType)
                         Return n
                     End Function
            Dim ax = Function(a As AxisData) As AxisData
                         Dim n = a.Copy()
                         n.Style = cp(a.Style)
                         Return n
                     End Function
            s.CellMap = CellMap.ToDictionary(Function(kv) kv.Key, Function(kv) cp(kv.Value))
            s.RowList = RowList.Select(ax).ToList()
            s.ColList = ColList.Select(ax).ToList()
            s.DefRow = ax(DefRow) : s.DefCol = ax(DefCol)
            s.Spans = New List(Of CellRange)(Spans)
            s.Selections = New List(Of CellRange)(Selections)
            s._activeRow = _activeRow : s._activeCol = _activeCol
            s.SheetName = SheetName : s.Tag = Tag : s.Protect = Protect : s.OperationMode = OperationMode
            s.SelectionPolicy = SelectionPolicy : s.SelectionUnit = SelectionUnit : s.ReferenceStyle = ReferenceStyle
            s.ActiveSkin = ActiveSkin : s.GrayAreaBackColor = GrayAreaBackColor
            s.HorizontalGridLine = HorizontalGridLine : s.VerticalGridLine = VerticalGridLine
            s.ZoomFactor = ZoomFactor : s.FrozenRowCount = FrozenRowCount : s.FrozenColumnCount = FrozenColumnCount
            s.PrintInfo = PrintInfo.Clone()
            CopyStyle(DefaultStyle, s.DefaultStyle)
            ' The copy keeps the font its cells showed with, even in a spread with another font.
            If s.DefaultStyle.Font Is Nothing AndAlso HeaderOwner Is Nothing Then s.DefaultStyle.Font = EffFont(-1, -1)
            If _colHeader IsNot Nothing AndAlso s._colHeader IsNot Nothing Then
                _colHeader.HeaderSheet.CopyTo(s._colHeader.HeaderSheet)
                s._colHeader.Visible = _colHeader.Visible : s._colHeader.AutoText = _colHeader.AutoText
                CopyStyle(_colHeader.DefaultStyle, s._colHeader.DefaultStyle)
                _rowHeader.HeaderSheet.CopyTo(s._rowHeader.HeaderSheet)
                s._rowHeader.Visible = _rowHeader.Visible : s._rowHeader.AutoText = _rowHeader.AutoText
                CopyStyle(_rowHeader.DefaultStyle, s._rowHeader.DefaultStyle)
            End If
            s.Shapes = Shapes.Select(Function(x) x.CloneShape()).ToList()
        End Sub

        Friend Shared Sub CopyStyle(a As StyleInfo, b As StyleInfo)
            b.BackColor = a.BackColor : b.ForeColor = a.ForeColor : b.Font = a.Font : b.Locked = a.Locked
            b.HorizontalAlignment = a.HorizontalAlignment : b.VerticalAlignment = a.VerticalAlignment
            b.Parent = a.Parent : b.Renderer = a.Renderer : b.CellType = a.CellType : b.VisualStyles = a.VisualStyles
            b.NoteIndicatorColor = a.NoteIndicatorColor
        End Sub

        Public Overrides Function ToString() As String
            Return SheetName
        End Function
    End Class

    ''' <summary>The sheets of an FpSpread: Sheets(0), Sheets("name"), Add, AddRange, Find.</summary>
    Public Class SheetViewCollection
        Implements IEnumerable(Of SheetView)
        Private ReadOnly _owner As FpSpread
        Private ReadOnly _list As New List(Of SheetView)
        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return _list(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As SheetView
            Get
                Return Find(name)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function Add(sheet As SheetView) As Integer
            _list.Add(sheet)
            sheet.Owner = _owner
            _owner.SheetsChanged()
            Return _list.Count - 1
        End Function
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
        Public Sub Insert(index As Integer, sheet As SheetView)
            _list.Insert(index, sheet) : sheet.Owner = _owner : _owner.SheetsChanged()
        End Sub
        Public Sub Remove(sheet As SheetView)
            _list.Remove(sheet) : _owner.SheetsChanged()
        End Sub
        Public Sub RemoveAt(index As Integer)
            _list.RemoveAt(index) : _owner.SheetsChanged()
        End Sub
        Public Sub Clear()
            _list.Clear() : _owner.SheetsChanged()
        End Sub
        Public Function IndexOf(sheet As SheetView) As Integer
            Return _list.IndexOf(sheet)
        End Function
        Public Function Find(name As String) As SheetView
            Return _list.FirstOrDefault(Function(s) s.SheetName = name)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of SheetView) Implements IEnumerable(Of SheetView).GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class
End Namespace
