' Stands in for FarPoint Spread for Windows Forms: Cell, Cells, Column(s), Row(s) and the header areas.
' Written from the project's callers only. These are light views onto the SheetView model.
Imports System.Drawing
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread
    ''' <summary>What one cell (or a row or column) holds of its own; unset members inherit.</summary>
    Friend Class CellData
        Public Value As Object
        Public Tag As Object
        Public Note As String
        Public ErrorText As String
        Public Formula As String
        Public CellType As ICellType
        Public Locked As Boolean?
        Public Font As Font
        Public ForeColor As Color = Color.Empty
        Public BackColor As Color = Color.Empty
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.ComplexBorder

        Public Function Copy() As CellData
            Return CType(MemberwiseClone(), CellData)
        End Function
    End Class

    ''' <summary>One row or column: size, visibility, tag and style.</summary>
    Friend Class AxisData
        Public Size As Single = Single.NaN
        Public Visible As Boolean = True
        Public Tag As Object
        Public Label As String
        Public PageBreak As Boolean
        Public Resizable As Boolean = True
        Public ImeMode As ImeMode = ImeMode.NoControl
        Public VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Public Style As New CellData

        Public Function Copy() As AxisData
            Dim a = CType(MemberwiseClone(), AxisData)
            a.Style = Style.Copy()
            Return a
        End Function
    End Class

    ''' <summary>A view of one cell, or of a block of cells whose setters apply to every cell of the block.</summary>
    Public Class Cell
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly R1, C1, R2, C2 As Integer

        Friend Sub New(sheet As SheetView, r As Integer, c As Integer, r2 As Integer, c2 As Integer)
            Me.Sheet = sheet : R1 = Math.Min(r, r2) : C1 = Math.Min(c, c2) : Me.R2 = Math.Max(r, r2) : Me.C2 = Math.Max(c, c2)
        End Sub

        Private Sub ForAll(act As Action(Of CellData))
            For r = R1 To R2
                For c = C1 To C2
                    act(Sheet.GetData(r, c, True))
                Next
            Next
            Sheet.Changed()
        End Sub

        Private ReadOnly Property Own As CellData
            Get
                Return Sheet.GetData(R1, C1, False)
            End Get
        End Property

        Public ReadOnly Property Parent As Cells
            Get
                Return Sheet.Cells
            End Get
        End Property

        Public ReadOnly Property Row As Row
            Get
                Return New Row(Sheet, R1)
            End Get
        End Property

        Public ReadOnly Property Column As Column
            Get
                Return New Column(Sheet, C1)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Sheet.GetValue(R1, C1)
            End Get
            Set(v As Object)
                For r = R1 To R2
                    For c = C1 To C2
                        Sheet.SetValue(r, c, v)
                    Next
                Next
            End Set
        End Property

        Public Property Text As String
            Get
                Return Sheet.GetText(R1, C1)
            End Get
            Set(v As String)
                For r = R1 To R2
                    For c = C1 To C2
                        Sheet.SetText(r, c, v)
                    Next
                Next
            End Set
        End Property

        Public Property Tag As Object
            Get
                Return Own?.Tag
            End Get
            Set(v As Object)
                ForAll(Sub(d) d.Tag = v)
            End Set
        End Property

        Public Property Note As String
            Get
                Return Own?.Note
            End Get
            Set(v As String)
                ForAll(Sub(d) d.Note = v)
            End Set
        End Property

        Public Property ErrorText As String
            Get
                Return Own?.ErrorText
            End Get
            Set(v As String)
                ForAll(Sub(d) d.ErrorText = v)
            End Set
        End Property

        Public Property Formula As String
            Get
                Return If(Own?.Formula, "")
            End Get
            Set(v As String)
                If Not String.IsNullOrEmpty(v) Then FormulaEngine.Check(v)
                ForAll(Sub(d) d.Formula = If(String.IsNullOrEmpty(v), Nothing, v))
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Return Sheet.EffType(R1, C1)
            End Get
            Set(v As ICellType)
                ForAll(Sub(d) d.CellType = v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return Sheet.EffLocked(R1, C1)
            End Get
            Set(v As Boolean)
                ForAll(Sub(d) d.Locked = v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return Sheet.EffFont(R1, C1)
            End Get
            Set(v As Font)
                ForAll(Sub(d) d.Font = v)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Sheet.EffColor(R1, C1, True)
            End Get
            Set(v As Color)
                ForAll(Sub(d) d.ForeColor = v)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Sheet.EffColor(R1, C1, False)
            End Get
            Set(v As Color)
                ForAll(Sub(d) d.BackColor = v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Sheet.EffHAlign(R1, C1)
            End Get
            Set(v As CellHorizontalAlignment)
                ForAll(Sub(d) d.HAlign = v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Sheet.EffVAlign(R1, C1)
            End Get
            Set(v As CellVerticalAlignment)
                ForAll(Sub(d) d.VAlign = v)
            End Set
        End Property

        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Return Own?.Border
            End Get
            Set(v As FarPoint.Win.ComplexBorder)
                ForAll(Sub(d) d.Border = v)
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim s = Sheet.SpanAt(R1, C1)
                Return If(s IsNot Nothing AndAlso s.Row = R1 AndAlso s.Column = C1, s.RowCount, 1)
            End Get
            Set(v As Integer)
                Sheet.AddSpanCell(R1, C1, Math.Max(1, v), ColumnSpan)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim s = Sheet.SpanAt(R1, C1)
                Return If(s IsNot Nothing AndAlso s.Row = R1 AndAlso s.Column = C1, s.ColumnCount, 1)
            End Get
            Set(v As Integer)
                Sheet.AddSpanCell(R1, C1, RowSpan, Math.Max(1, v))
            End Set
        End Property
    End Class

    ''' <summary>The cells of a sheet: Cells(r, c), Cells(r, c, r2, c2), Cells("tag"), Cells.Get(r, c).</summary>
    Public Class Cells
        Friend ReadOnly Sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Parent As SheetView
            Get
                Return Sheet
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(Sheet, row, column, row, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(Sheet, row, column, row2, column2)
            End Get
        End Property

        ''' <summary>The first cell (by row, then column) whose Tag equals the string; Nothing when none.</summary>
        Default Public ReadOnly Property Item(tag As String) As Cell
            Get
                Return Sheet.GetCellFromTag(Nothing, tag)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function

        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return Item(row, column, row2, column2)
        End Function
    End Class

    ''' <summary>A view of one column (Index -1 is the default column).</summary>
    Public Class Column
        Friend ReadOnly Sheet As SheetView
        Private ReadOnly _index As Integer
        Friend Sub New(sheet As SheetView, index As Integer)
            Me.Sheet = sheet : _index = index
        End Sub
        Private ReadOnly Property A As AxisData
            Get
                Return Sheet.ColData(_index)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property
        Public Property Width As Single
            Get
                Return Sheet.GetColumnWidth(_index)
            End Get
            Set(v As Single)
                A.Size = v : Sheet.Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return A.Visible
            End Get
            Set(v As Boolean)
                A.Visible = v : Sheet.Changed()
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return A.Tag
            End Get
            Set(v As Object)
                A.Tag = v
            End Set
        End Property
        ''' <summary>Header caption (the header cell of this column).</summary>
        Public Property Label As String
            Get
                If Sheet.HeaderOwner Is Nothing AndAlso _index >= 0 Then Return Sheet.ColumnHeaderText(_index)
                Return If(A.Label, "")
            End Get
            Set(v As String)
                If Sheet.HeaderOwner Is Nothing AndAlso _index >= 0 Then
                    Dim h = Sheet.ColumnHeader.HeaderSheet
                    h.SetValue(h.RowCount - 1, _index, v)
                Else
                    A.Label = v
                End If
                Sheet.Changed()
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return A.Style.CellType
            End Get
            Set(v As ICellType)
                A.Style.CellType = v : Sheet.Changed()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(A.Style.Font, Sheet.EffFont(-1, -1))
            End Get
            Set(v As Font)
                A.Style.Font = v : Sheet.Changed()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return A.Style.ForeColor
            End Get
            Set(v As Color)
                A.Style.ForeColor = v : Sheet.Changed()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return A.Style.BackColor
            End Get
            Set(v As Color)
                A.Style.BackColor = v : Sheet.Changed()
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(A.Style.HAlign, CellHorizontalAlignment.General)
            End Get
            Set(v As CellHorizontalAlignment)
                A.Style.HAlign = v : Sheet.Changed()
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(A.Style.VAlign, CellVerticalAlignment.General)
            End Get
            Set(v As CellVerticalAlignment)
                A.Style.VAlign = v : Sheet.Changed()
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return If(A.Style.Locked, Sheet.DefaultStyle.Locked)
            End Get
            Set(v As Boolean)
                A.Style.Locked = v
            End Set
        End Property
        Public Property Resizable As Boolean
            Get
                Return A.Resizable
            End Get
            Set(v As Boolean)
                A.Resizable = v
            End Set
        End Property
        Public Property ImeMode As ImeMode
            Get
                Return A.ImeMode
            End Get
            Set(v As ImeMode)
                A.ImeMode = v
            End Set
        End Property
        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Return A.VisualStyles
            End Get
            Set(v As FarPoint.Win.VisualStyles)
                A.VisualStyles = v
            End Set
        End Property
    End Class

    ''' <summary>A view of one row (Index -1 is the default row).</summary>
    Public Class Row
        Friend ReadOnly Sheet As SheetView
        Private ReadOnly _index As Integer
        Friend Sub New(sheet As SheetView, index As Integer)
            Me.Sheet = sheet : _index = index
        End Sub
        Private ReadOnly Property A As AxisData
            Get
                Return Sheet.RowData(_index)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property
        Public Property Height As Single
            Get
                Return Sheet.GetRowHeight(_index)
            End Get
            Set(v As Single)
                A.Size = v : Sheet.Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return A.Visible
            End Get
            Set(v As Boolean)
                A.Visible = v : Sheet.Changed()
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return A.Tag
            End Get
            Set(v As Object)
                A.Tag = v
            End Set
        End Property
        Public Property Label As String
            Get
                Return If(A.Label, "")
            End Get
            Set(v As String)
                A.Label = v : Sheet.Changed()
            End Set
        End Property
        Public Property PageBreak As Boolean
            Get
                Return A.PageBreak
            End Get
            Set(v As Boolean)
                A.PageBreak = v
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return If(A.Style.Locked, Sheet.DefaultStyle.Locked)
            End Get
            Set(v As Boolean)
                A.Style.Locked = v
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return A.Style.CellType
            End Get
            Set(v As ICellType)
                A.Style.CellType = v : Sheet.Changed()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(A.Style.Font, Sheet.EffFont(-1, -1))
            End Get
            Set(v As Font)
                A.Style.Font = v : Sheet.Changed()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return A.Style.BackColor
            End Get
            Set(v As Color)
                A.Style.BackColor = v : Sheet.Changed()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return A.Style.ForeColor
            End Get
            Set(v As Color)
                A.Style.ForeColor = v : Sheet.Changed()
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(A.Style.HAlign, CellHorizontalAlignment.General)
            End Get
            Set(v As CellHorizontalAlignment)
                A.Style.HAlign = v : Sheet.Changed()
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(A.Style.VAlign, CellVerticalAlignment.General)
            End Get
            Set(v As CellVerticalAlignment)
                A.Style.VAlign = v : Sheet.Changed()
            End Set
        End Property
        Public Property Resizable As Boolean
            Get
                Return A.Resizable
            End Get
            Set(v As Boolean)
                A.Resizable = v
            End Set
        End Property
        Public Property VisualStyles As FarPoint.Win.VisualStyles
            Get
                Return A.VisualStyles
            End Get
            Set(v As FarPoint.Win.VisualStyles)
                A.VisualStyles = v
            End Set
        End Property
    End Class

    ''' <summary>The columns of a sheet or header: by index, by Tag, Get(i), Default, For Each.</summary>
    Public Class Columns
        Implements IEnumerable(Of Column)
        Friend ReadOnly Sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(Sheet, index)
            End Get
        End Property
        ''' <summary>The first column whose Tag equals the string; Nothing when none.</summary>
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                For i = 0 To Sheet.ColumnCount - 1
                    Dim t = Sheet.ColData(i).Tag
                    If t IsNot Nothing AndAlso String.Equals(Convert.ToString(t), tag) Then Return New Column(Sheet, i)
                Next
                Return Nothing
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return New Column(Sheet, index)
        End Function
        Public ReadOnly Property [Default] As Column
            Get
                Return New Column(Sheet, -1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Sheet.ColumnCount
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Column) Implements IEnumerable(Of Column).GetEnumerator
            Return Enumerable.Range(0, Sheet.ColumnCount).Select(Function(i) New Column(Sheet, i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Rows
        Implements IEnumerable(Of Row)
        Friend ReadOnly Sheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(Sheet, index)
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return New Row(Sheet, index)
        End Function
        Public ReadOnly Property [Default] As Row
            Get
                Return New Row(Sheet, -1)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Sheet.RowCount
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
            Return Enumerable.Range(0, Sheet.RowCount).Select(Function(i) New Row(Sheet, i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The column header: its own rows and cells (captions) over the sheet's columns.</summary>
    Public Class ColumnHeader
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly HeaderSheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
            HeaderSheet = New SheetView(sheet) With {.RowCount = 1}
            HeaderSheet.RowData(-1).Size = 20
        End Sub
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property Cells As Cells
            Get
                Return HeaderSheet.Cells
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return HeaderSheet.Rows
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return Sheet.Columns
            End Get
        End Property
        Public Property RowCount As Integer
            Get
                Return HeaderSheet.RowCount
            End Get
            Set(v As Integer)
                HeaderSheet.RowCount = v
            End Set
        End Property
    End Class

    ''' <summary>The row header: its own columns over the sheet's rows.</summary>
    Public Class RowHeader
        Friend ReadOnly Sheet As SheetView
        Friend ReadOnly HeaderSheet As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
            HeaderSheet = New SheetView(sheet) With {.ColumnCount = 1}
            HeaderSheet.ColData(-1).Size = 35
        End Sub
        Public Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property Cells As Cells
            Get
                Return HeaderSheet.Cells
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return HeaderSheet.Columns
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return Sheet.Rows
            End Get
        End Property
        Public Property ColumnCount As Integer
            Get
                Return HeaderSheet.ColumnCount
            End Get
            Set(v As Integer)
                HeaderSheet.ColumnCount = v
            End Set
        End Property
        ''' <summary>Total width of the visible row-header columns in pixels.</summary>
        Friend ReadOnly Property TotalWidth As Single
            Get
                If Not Visible Then Return 0
                Dim w As Single = 0
                For i = 0 To HeaderSheet.ColumnCount - 1
                    If HeaderSheet.ColData(i).Visible Then w += HeaderSheet.GetColumnWidth(i)
                Next
                Return w
            End Get
        End Property
    End Class

    Public Class ColumnFooter
        Friend ReadOnly Sheet As SheetView
        Private ReadOnly _rows As SheetView
        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
            _rows = New SheetView(sheet) With {.RowCount = 1}
        End Sub
        Public Property Visible As Boolean
        Public ReadOnly Property DefaultStyle As New StyleInfo
        Public ReadOnly Property Columns As Columns
            Get
                Return Sheet.Columns
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return _rows.Rows
            End Get
        End Property
    End Class

    Public Class FilterBar
        Public Property Visible As Boolean
        Public ReadOnly Property DefaultStyle As New StyleInfo
    End Class
End Namespace
