' Stands in for FarPoint Spread for Windows Forms: enums, event args and small settings classes of FarPoint.Win.Spread.
' Written from the project's callers only.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread
    Public Enum BorderCollapse
        Normal = 0
        Collapse = 1
    End Enum

    <Flags>
    Public Enum ButtonDrawModes
        Always = 0
        CurrentCell = 1
        CurrentRow = 2
        CurrentColumn = 4
    End Enum

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum Centering
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Enum GridLineType
        None = 0
        Flat = 1
        Raised = 2
        Lowered = 3
    End Enum

    Public Enum HeaderAutoText
        Blank = 0
        Numbers = 1
        Letters = 2
    End Enum

    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
        Note = 8
    End Enum

    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
        RowMode = 2
        SingleSelect = 3
        MultiSelect = 4
        ExtendedSelect = 5
    End Enum

    Public Enum PrintOrientation
        Auto = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum PrintType
        All = 0
        CellRange = 1
        CurrentPage = 2
        PageRange = 3
        AllPages = 4
    End Enum

    Public Enum ResetOption
        None = 0
        All = 1
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum TabStripPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    Public Class GridLine
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type : Me.Color = color
        End Sub
        Public Sub New(type As GridLineType)
            Me.New(type, Color.LightGray)
        End Sub
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String
        Public Sub New(names As String)
            Me.Names = names
        End Sub
    End Class

    ''' <summary>Settings of one scroll bar of an FpSpread; ButtonClick is raised when its arrow is clicked.</summary>
    Public Class SpreadScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String = ""
        Public Property Renderer As Object
        Public Property TabIndex As Integer
        Public Event ButtonClick As EventHandler
        Friend Sub RaiseButtonClick(sender As Object)
            RaiseEvent ButtonClick(sender, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' This class and FlatFocusIndicatorRenderer are empty here, so assigning either one changes no
    ''' drawing; in Spread these renderers draw the focus indicator around the active cell.
    ''' </summary>
    Public Class EnhancedFocusIndicatorRenderer
    End Class

    Public Class FlatFocusIndicatorRenderer
    End Class

    Public Class EnhancedScrollBarRenderer
        Public Property BackColor As Color
    End Class

    Public Class FlatScrollBarRenderer
        Public Property BackColor As Color
    End Class

    Public Class SpreadSkin
        Public ReadOnly Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class SheetSkin
        Public ReadOnly Property Name As String
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly [Default] As New SheetSkin("Default")
    End Class

    ''' <summary>
    ''' Only these three skins exist here, and each holds just a name; Spread's DefaultSpreadSkins
    ''' defines more skins, and applying one there restyles the control.
    ''' </summary>
    Public NotInheritable Class DefaultSpreadSkins
        Public Shared ReadOnly Office2007 As New SpreadSkin("Office2007")
        Public Shared ReadOnly Office2013 As New SpreadSkin("Office2013")
        Public Shared ReadOnly Office2016White As New SpreadSkin("Office2016White")
    End Class

    ''' <summary>A style's settings (headers, corners, default cell style).</summary>
    Public Class StyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property Locked As Boolean
        Public Property NoteIndicatorColor As Color = Color.Red
        Public Property Parent As String = ""
        Public Property Renderer As Object
        Public Property CellType As CellType.ICellType
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto

        Public Function CloneStyle() As StyleInfo
            Return CType(MemberwiseClone(), StyleInfo)
        End Function
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Property Name As String = ""
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
        Public Overloads Sub AddRange(styles As NamedStyle())
            MyBase.AddRange(styles)
        End Sub
        Public Function Find(name As String) As NamedStyle
            Return Me.FirstOrDefault(Function(s) s.Name = name)
        End Function
    End Class

    ''' <summary>The root view of an FpSpread (what GetRootWorkbook returns).</summary>
    Public Class SpreadView
        Public ReadOnly Property Owner As FpSpread
        Public Sub New(owner As FpSpread)
            Me.Owner = owner
        End Sub
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view : Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y
            Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view : Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As SpreadView, editingControl As Control, row As Integer, column As Integer)
            Me.View = view : Me.EditingControl = editingControl : Me.Row = row : Me.Column = column
        End Sub
    End Class

    Public Class EditModeEventArgs
        Inherits EventArgs
    End Class

    Public Class DialogKeyEventArgs
        Inherits KeyEventArgs
        Public Sub New(keyData As Keys)
            MyBase.New(keyData)
        End Sub
    End Class

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Range As Model.CellRange
        Public Sub New(view As SpreadView, range As Model.CellRange)
            Me.View = view : Me.Range = range
        End Sub
    End Class

    Public Class SheetTabClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            SheetTabIndex = index
        End Sub
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class

    Public Class LeftChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldLeft As Integer
        Public ReadOnly Property NewLeft As Integer
        Public Sub New(oldLeft As Integer, newLeft As Integer)
            Me.OldLeft = oldLeft : Me.NewLeft = newLeft
        End Sub
    End Class

    Public Class PrintMargin
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Property Header As Integer
        Public Property Footer As Integer
    End Class

    Public Class ScaleRule
        Public ReadOnly Property ResetOption As ResetOption
        Public ReadOnly Property StartFactor As Single
        Public ReadOnly Property EndFactor As Single
        Public ReadOnly Property Interval As Single
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption : Me.StartFactor = startFactor : Me.EndFactor = endFactor : Me.Interval = interval
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of ScaleRule)
    End Class

    ''' <summary>A sheet's print settings, read by PrintSheet/SafePrint.</summary>
    Public Class PrintInfo
        Public Property Header As String = ""
        Public Property Footer As String = ""
        Public Property Margin As New PrintMargin
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property ZoomFactor As Single = 1.0F
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowGrid As Boolean = True
        Public Property ShowColumnHeader As Boolean = False
        Public Property ShowRowHeader As Boolean = False
        Public Property PrintType As PrintType = PrintType.All
        Public Property PageStart As Integer = 1
        Public Property PageEnd As Integer = 1
        Public Property Preview As Boolean
        Public Property Printer As String = ""
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property SmartPrintRules As SmartPrintRulesCollection
        Public Property Centering As Centering = Centering.None
        Public Property PrintToPdf As Boolean
        Public Property PdfFileName As String = ""
        Public Property JobName As String = ""

        Public Function Clone() As PrintInfo
            Dim p = CType(MemberwiseClone(), PrintInfo)
            p.Margin = New PrintMargin With {.Left = Margin.Left, .Top = Margin.Top, .Right = Margin.Right, .Bottom = Margin.Bottom, .Header = Margin.Header, .Footer = Margin.Footer}
            If SmartPrintRules IsNot Nothing Then p.SmartPrintRules = New SmartPrintRulesCollection() : p.SmartPrintRules.AddRange(SmartPrintRules)
            Return p
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    ''' <summary>A block of cells; Column/ColumnCount are -1 for whole rows, Row/RowCount -1 for whole columns.</summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return (Row = -1 OrElse (r >= Row AndAlso r < Row + RowCount)) AndAlso (Column = -1 OrElse (c >= Column AndAlso c < Column + ColumnCount))
        End Function
        Public Overrides Function ToString() As String
            Return $"CellRange({Row},{Column},{RowCount},{ColumnCount})"
        End Function
    End Class

    Public Enum ReferenceStyle
        A1 = 0
        R1C1 = 1
    End Enum

    Public Enum SelectionPolicy
        [Single] = 0
        Range = 1
        MultiRange = 2
    End Enum

    Public Enum SelectionUnit
        Cell = 0
        Row = 1
        Column = 2
    End Enum
End Namespace
