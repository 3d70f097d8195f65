' Stands in for DevComponents DotNetBar's item toolbar: ItemPanel, BaseItem, ButtonItem, ComboBoxItem.
Imports DevComponents.StandIn

Namespace DevComponents.DotNetBar

    ''' <summary>Common type of the items, so that designer arrays can mix ButtonItem and ComboBoxItem.</summary>
    Public Interface BaseItem
    End Interface

    ''' <summary>A tool bar of ButtonItems and ComboBoxItems.</summary>
    Public Class ItemPanel
        Inherits ToolStrip
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String = ""
        Public Shadows ReadOnly Property Items As New SubItemCollection(Function() MyBase.Items)

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
            Dock = DockStyle.None
            AutoSize = False
            BackColor = Color.White
        End Sub
    End Class

    ''' <summary>A tool bar button or menu entry: shows its Icon (else its Text); with SubItems it opens a menu
    ''' and still raises Click.</summary>
    Public Class ButtonItem
        Inherits ToolStripMenuItem
        Implements BaseItem
        Private _icon As Icon

        Public Property GlobalItem As Boolean = True
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public ReadOnly Property SubItems As New SubItemCollection(Function() DropDownItems)

        Public Property AutoCheckOnClick As Boolean
            Get
                Return CheckOnClick
            End Get
            Set(value As Boolean)
                CheckOnClick = value
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(value As String)
                ToolTipText = value
                If String.IsNullOrEmpty(Text) AndAlso Image Is Nothing Then Text = value
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                Image = If(value Is Nothing, Nothing, value.ToBitmap())
                DisplayStyle = If(value Is Nothing, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
            End Set
        End Property
    End Class

    Public Class ComboBoxItem
        Inherits ToolStripComboBox
        Implements BaseItem

        ' Kept, not handed to the list: its rows are drawn by the system (DrawMode Normal), which takes the font's height
        ' as on Windows, and Mono draws rows of another height blank.
        Public Property ItemHeight As Integer
    End Class

End Namespace
