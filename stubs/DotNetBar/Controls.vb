' Stands in for DevComponents DotNetBar's form and simple controls: OfficeForm, ButtonX, LabelX, PanelEx,
' and DevComponents.DotNetBar.Controls TextBoxX, CheckBoxX, ComboBoxEx, ProgressBarX.
Imports DevComponents.StandIn

Namespace DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' EnableGlass is only kept; the form keeps the normal Windows Forms frame with no glass.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
        Private disposeAfterDialog As Boolean

        ' A dialog that disposes itself inside its own ShowDialog (a button's Me.Dispose()) ends the dialog and gives the owner
        ' back on .NET; under Mono the owner stayed disabled and could no longer be closed. Such a dialog is closed here and
        ' disposed once its modal loop has ended.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Modal AndAlso Visible AndAlso Not disposeAfterDialog AndAlso IsHandleCreated Then
                disposeAfterDialog = True
                Close()
                ' a dialog whose FormClosed disposes it (FrmCerUsersForm) is already gone here
                If Not IsDisposed Then BeginInvoke(New MethodInvoker(AddressOf Dispose))
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A button; with SubItems it is a split button: the arrow at its right opens a menu of the items.</summary>
    Public Class ButtonX
        Inherits Button
        Private Const ArrowWidth As Integer = 14
        Private _menu As ContextMenuStrip
        Private _downOnArrow As Boolean
        Private _tip As ToolTip
        Private _tooltip As String = ""

        ''' <summary>
        ''' ColorTable, Shape, Style and SymbolSet are only kept: the button paints as a standard
        ''' Button, with square corners and no colour table.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Shape As Object
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single
        Public ReadOnly Property SubItems As New SubItemCollection(AddressOf MenuItems)

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = value
                If _tip Is Nothing Then _tip = New ToolTip
                _tip.SetToolTip(Me, value)
            End Set
        End Property

        Private Function MenuItems() As ToolStripItemCollection
            If _menu Is Nothing Then _menu = New ContextMenuStrip
            Return _menu.Items
        End Function

        Private ReadOnly Property HasMenu As Boolean
            Get
                Return _menu IsNot Nothing AndAlso _menu.Items.Count > 0
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _downOnArrow = HasMenu AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _downOnArrow Then
                _downOnArrow = False
                _menu.Show(Me, New Point(0, Height))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text = "" AndAlso Symbol <> "" Then
                ' No icon font here: a button with only a symbol shows a look-alike of its glyph
                ' (&HF061 is an arrow to the right).
                Dim glyph = If(Symbol = ChrW(&HF061), "→", "•")
                ' SymbolSize is not read: the look-alike glyph is always drawn in the button's
                ' font family at 14 points, the unit this Font constructor uses.
                Using b As New SolidBrush(If(SymbolColor.IsEmpty, ForeColor, SymbolColor)), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}, f As New Font(Font.FontFamily, 14)
                    e.Graphics.DrawString(glyph, f, b, ClientRectangle, sf)
                End Using
            End If
            If Not HasMenu Then Return
            Dim x = Width - ArrowWidth
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawLine(p, x, 4, x, Height - 5)
            End Using
            Dim cx = x + ArrowWidth \ 2, cy = Height \ 2
            e.Graphics.FillPolygon(Brushes.Black, {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
        End Sub
    End Class

    ''' <summary>SubItems of ButtonX / ButtonItem: adds the items to a menu.</summary>
    Public Class SubItemCollection
        Private ReadOnly _target As Func(Of ToolStripItemCollection)
        Public Sub New(target As Func(Of ToolStripItemCollection))
            _target = target
        End Sub
        Public Sub AddRange(items As BaseItem())
            For Each it In items
                _target().Add(DirectCast(it, ToolStripItem))
            Next
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _target().Count
            End Get
        End Property
    End Class

    ''' <summary>A transparent label whose text is vertically centred; BackgroundStyle can give it a border.</summary>
    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Style, Symbol and SymbolSize are only kept. LabelX here draws no symbol, only the text
        ''' and the border from BackgroundStyle.
        ''' </summary>
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single

        Public Sub New()
            BackColor = Color.Transparent
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Select Case TextAlign
                    Case ContentAlignment.MiddleCenter : Return StringAlignment.Center
                    Case ContentAlignment.MiddleRight : Return StringAlignment.Far
                End Select
                Return StringAlignment.Near
            End Get
            Set(value As StringAlignment)
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            BackgroundStyle.PaintBorder(e.Graphics, ClientRectangle)
        End Sub
    End Class

    ''' <summary>A panel drawn with its Style (gradient, border) that shows its Text.</summary>
    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New PanelStyle

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not Style.PaintBackground(e.Graphics, ClientRectangle) Then
                MyBase.OnPaintBackground(e)
                Style.PaintBorder(e.Graphics, ClientRectangle)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Style.PaintText(e.Graphics, ClientRectangle, Text, Font, ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A text box; while it is empty and not focused it shows WatermarkText in grey.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Private _cue As Label
        Private _watermark As String = ""
        Public ReadOnly Property Border As New ElementStyle
        Public Property DisabledBackColor As Color
        ''' <summary>
        ''' Border, DisabledBackColor and PreventEnterBeep are only kept, so Enter in the box gets
        ''' the ordinary TextBox handling.
        ''' </summary>
        Public Property PreventEnterBeep As Boolean

        Public Property WatermarkText As String
            Get
                Return _watermark
            End Get
            Set(value As String)
                _watermark = If(value, "")
                ShowCue()
            End Set
        End Property

        Private Sub ShowCue()
            Dim show = _watermark <> "" AndAlso TextLength = 0 AndAlso Not Focused
            If show AndAlso _cue Is Nothing Then
                _cue = New Label With {.Dock = DockStyle.Fill, .ForeColor = SystemColors.GrayText, .BackColor = BackColor, .TextAlign = ContentAlignment.MiddleLeft}
                AddHandler _cue.Click, Sub() Focus()
                Controls.Add(_cue)
            End If
            If _cue Is Nothing Then Return
            _cue.Text = _watermark
            _cue.Font = Font
            _cue.Visible = show
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            ShowCue()
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            ShowCue()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            ShowCue()
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' CheckValue is only kept and does not change with Checked, unlike in DotNetBar's
        ''' CheckBoxX.
        ''' </summary>
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A combo box that draws its own items when DrawMode is owner-drawn (as the designers set it).</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim fc = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                Using b As New SolidBrush(fc), sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
                    e.Graphics.DrawString(GetItemText(Items(e.Index)), If(e.Font, Font), b, e.Bounds, sf)
                End Using
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
    End Class

End Namespace
