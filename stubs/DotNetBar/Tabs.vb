' Stands in for DevComponents DotNetBar's tab control: TabControl, TabItem (the tab header) and TabControlPanel (its page).
Imports DevComponents.StandIn

Namespace DevComponents.DotNetBar

    ''' <summary>A tab control whose tabs are TabItems, each showing its AttachedControl (a TabControlPanel).
    ''' The pages follow the order of Tabs and take the items' Text; SelectedTabIndex may be set before the tabs exist.</summary>
    Public Class TabControl
        Inherits System.Windows.Forms.TabControl
        Implements System.ComponentModel.ISupportInitialize
        Private _syncing As Boolean
        Private _wanted As Integer = -1

        Public ReadOnly Property Tabs As New TabItemCollection(Me)
        ''' <summary>
        ''' Only stored here, so the user cannot drag tabs into a new order; in DotNetBar, True lets
        ''' the user reorder tabs by dragging them.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        ''' <summary>
        ''' Only stored here, so the selected tab's caption keeps the control's own Font; DotNetBar
        ''' draws the selected tab's text in this font.
        ''' </summary>
        Public Property SelectedTabFont As Font
        ''' <summary>
        ''' Style and TabLayoutType are only stored here and change neither the look nor the
        ''' arrangement of the tabs, whereas in DotNetBar they choose how the tab strip is drawn and
        ''' laid out.
        ''' </summary>
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public Event SelectedTabChanged As EventHandler(Of TabStripTabChangedEventArgs)

        Public Property SelectedTabIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                _wanted = value
                If value >= 0 AndAlso value < TabPages.Count Then SelectedIndex = value
            End Set
        End Property

        Public Shadows Property SelectedTab As TabItem
            Get
                Dim page = MyBase.SelectedTab
                If page Is Nothing Then Return Nothing
                Return Tabs.Items.FirstOrDefault(Function(t) t.AttachedControl Is page)
            End Get
            Set(value As TabItem)
                Dim page = TryCast(value?.AttachedControl, TabPage)
                If page IsNot Nothing AndAlso TabPages.Contains(page) Then MyBase.SelectedTab = page
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _syncing Then Return
            _wanted = SelectedIndex
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs)
        End Sub

        ''' <summary>Puts the pages of the visible items in the order of Tabs, with the items' captions.</summary>
        Friend Sub SyncTabs()
            Dim attached As New List(Of TabPage), order As New List(Of TabPage)
            For Each it In Tabs.Items
                Dim page = TryCast(it.AttachedControl, TabPage)
                If page Is Nothing Then Continue For
                If it.Text <> "" Then page.Text = it.Text
                attached.Add(page)
                If it.Visible AndAlso Not order.Contains(page) Then order.Add(page)
            Next
            For Each page As TabPage In TabPages
                If Not attached.Contains(page) Then order.Add(page)
            Next
            Dim same = order.Count = TabPages.Count
            For i = 0 To order.Count - 1
                If same AndAlso TabPages(i) IsNot order(i) Then same = False
            Next
            If Not same Then
                _syncing = True
                TabPages.Clear()
                TabPages.AddRange(order.ToArray())
                _syncing = False
            End If
            If _wanted >= 0 AndAlso _wanted < TabPages.Count AndAlso SelectedIndex <> _wanted Then SelectedIndex = _wanted
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TabItemCollection
        Private ReadOnly _owner As TabControl
        Friend ReadOnly Items As New List(Of TabItem)
        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub
        Public Sub Add(item As TabItem)
            Items.Add(item)
            item.Owner = _owner
            _owner.SyncTabs()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As TabItem
            Get
                Return Items(index)
            End Get
        End Property
    End Class

    ''' <summary>The header of a tab; its page is AttachedControl.</summary>
    Public Class TabItem
        Inherits System.ComponentModel.Component
        Private _text As String = "", _attached As Control, _visible As Boolean = True
        Friend Owner As TabControl

        Public Property Name As String = ""

        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Owner?.SyncTabs()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                Owner?.SyncTabs()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Owner?.SyncTabs()
            End Set
        End Property
    End Class

    ''' <summary>The page of a tab, painted with its Style.</summary>
    Public Class TabControlPanel
        Inherits TabPage
        Private _item As TabItem
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New PanelStyle

        Public Property TabItem As TabItem
            Get
                Return _item
            End Get
            Set(value As TabItem)
                _item = value
                If value IsNot Nothing AndAlso value.AttachedControl Is Nothing Then value.AttachedControl = Me
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Style.PaintBackground(e.Graphics, ClientRectangle) Then
                MyBase.OnPaintBackground(e)
                Style.PaintBorder(e.Graphics, ClientRectangle)
            End If
        End Sub
    End Class

End Namespace
