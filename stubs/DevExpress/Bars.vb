' Stands in for DevExpress XtraBars: BarManager, PopupMenu, the bar items (BarButtonItem, BarCheckItem,
' BarHeaderItem, BarEditItem), LinkPersistInfo, BarDockControl, Bar and their enums and event args.
Imports System.ComponentModel
Imports DevExpress.StandIn
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarManagerCategory
        Public ReadOnly Property Name As String
        Public ReadOnly Property Guid As Guid
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub
    End Class

    ''' <summary>Holds the bar items; raises ItemClick for a click on any of them (after the item's own ItemClick).</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Categories As New List(Of BarManagerCategory)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property Items As BarItemCollection
        ''' <summary>
        ''' Setting Form only stores the control here; in DevExpress, assigning the form is what
        ''' makes the manager create its dock controls and host its bars on that form.
        ''' </summary>
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            Items = New BarItemCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Friend Sub OnItemClick(item As BarItem)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(item))
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. In DevExpress, the BarManager holds back
        ''' its layout between these two calls and applies it at EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarItemCollection
        Inherits List(Of BarItem)
        Private ReadOnly _manager As BarManager
        Friend Sub New(manager As BarManager)
            _manager = manager
        End Sub
        Public Shadows Sub AddRange(items As BarItem())
            For Each it In items
                it.Manager = _manager
                Add(it)
            Next
        End Sub
    End Class

    ''' <summary>A zero-size strip where a BarManager would dock bars.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    ''' <summary>A tool bar definition; kept only (no form attaches one to its manager).</summary>
    Public Class Bar
        Inherits Component
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property Text As String = ""
    End Class

    ''' <summary>A menu entry; Caption is its text. A click raises ItemClick and then its manager's ItemClick.</summary>
    Public Class BarItem
        Inherits ToolStripMenuItem
        Private _visibility As BarItemVisibility
        Public Property Manager As BarManager
        Public Property CategoryGuid As Guid
        Public Property Id As Integer
        Public ReadOnly Property ImageOptions As New ImageOptions(Sub(img) Image = img)
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                ' Setting OnlyInCustomizing leaves the item shown in this stub, unlike DevExpress,
                ' which shows such an item only while the bars are being customized; OnlyInRuntime
                ' behaves the same in both.
                Available = value <> BarItemVisibility.Never
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
            Manager?.OnItemClick(Me)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>A menu entry with a check mark, flipped before the click events.</summary>
    Public Class BarCheckItem
        Inherits BarItem
        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A bold caption between menu entries; clicking it does nothing.</summary>
    Public Class BarHeaderItem
        Inherits BarItem
        Public Sub New()
            Font = New Font(Font, FontStyle.Bold)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
        End Sub
    End Class

    ''' <summary>A menu entry with an editor: its sub-menu holds a text box for EditValue, shown beside the caption.
    ''' Enter or closing the sub-menu posts the text (EditValueChanged when it changed); closing raises HiddenEditor.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private ReadOnly _box As New ToolStripTextBox
        Private _value As Object
        Public Property Edit As RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Event HiddenEditor As ItemClickEventHandler

        Public Sub New()
            DropDownItems.Add(_box)
            AddHandler _box.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then Post() : DropDown.Close()
                                     End Sub
            AddHandler DropDown.Closed, Sub(s, e)
                                            Post()
                                            RaiseEvent HiddenEditor(Me, New ItemClickEventArgs(Me))
                                        End Sub
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Equals(value, _value) Then Return
                _value = value
                _box.Text = If(value Is Nothing, "", value.ToString())
                ShortcutKeyDisplayString = _box.Text
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub Post()
            If _box.Text <> If(_value Is Nothing, "", _value.ToString()) Then EditValue = _box.Text
        End Sub
    End Class

    ''' <summary>A link of an item into a PopupMenu; BeginGroup puts a separator before it.</summary>
    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>A context menu of the linked items.</summary>
    Public Class PopupMenu
        Inherits ContextMenuStrip
        Implements ISupportInitialize
        Private _manager As BarManager
        Public ReadOnly Property LinksPersistInfo As LinkCollection

        Public Sub New()
            LinksPersistInfo = New LinkCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
            LinksPersistInfo = New LinkCollection(Me)
        End Sub

        Public Property Manager As BarManager
            Get
                Return _manager
            End Get
            Set(value As BarManager)
                _manager = value
                For Each it In Items.OfType(Of BarItem)()
                    If it.Manager Is Nothing Then it.Manager = value
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LinkCollection
        Private ReadOnly _menu As PopupMenu
        Friend Sub New(menu As PopupMenu)
            _menu = menu
        End Sub
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                If l.BeginGroup AndAlso _menu.Items.Count > 0 Then _menu.Items.Add(New ToolStripSeparator)
                If l.Item.Manager Is Nothing Then l.Item.Manager = _menu.Manager
                _menu.Items.Add(l.Item)
            Next
        End Sub
    End Class

End Namespace
