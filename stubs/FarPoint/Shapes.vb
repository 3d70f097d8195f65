' Stands in for FarPoint Spread for Windows Forms (FarPoint.Win.Spread.DrawingSpace): the floating rectangle shape
' (the hospital seal picture). Written from the project's callers only. On screen the shape is a child control of the
' FpSpread that the user can drag and resize; Location/Size are in unzoomed sheet pixels.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread.DrawingSpace
    ''' <summary>
    ''' A Windows Forms control that draws a rectangle with optional fill, picture and outline over
    ''' a FpSpread. It keeps its sheet position and size in its own fields and derives its on-screen
    ''' bounds from them. Setting Location, Size, Visible or Parent calls Relayout. Relayout asks
    ''' the attached spread for the zoomed, scrolled screen rectangle, hides the control unless the
    ''' active sheet holds the shape, and clips it to the cell area, so nothing shows until a spread
    ''' is attached. Mouse down activates the shape and starts a move, or a resize when pressed
    ''' within 8 pixels of the bottom-right corner. Mouse moves divide the screen offset by the
    ''' spread's zoom and clamp the position to 0 and the size to 4, and mouse up reports a changed
    ''' drag through ShapeMoved.
    ''' </summary>
    Public Enum Moving
        None = 0
        Horizontal = 1
        Vertical = 2
        HorizontalAndVertical = 3
    End Enum

    Public Enum Sizing
        None = 0
        Height = 1
        Width = 2
        HeightAndWidth = 3
    End Enum

    Public Class RectangleShape
        Inherits Control

        Private _loc As Point
        Private _size As New Size(100, 50)
        Private _visible As Boolean = True
        Private _spread As FpSpread
        Private _full As Rectangle
        Private _drag As Integer ' 0 none, 1 move, 2 size
        Private _start As Point, _startLoc As Point, _startSize As Size, _changed As Boolean

        Public Property CanMove As Moving = Moving.HorizontalAndVertical
        Public Property CanSize As Sizing = Sizing.HeightAndWidth
        Public Property CanRotate As Boolean = True
        Public Property ShapeOutlineColor As Color = Color.Black
        Public Property ShapeOutlineThickness As Integer = 1
        Public Shadows Property BackgroundImage As New FarPoint.Win.Picture

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            Name = "Shape" & Guid.NewGuid().ToString("N").Substring(0, 8)
            MyBase.Visible = False
        End Sub

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                SetStyle(ControlStyles.SupportsTransparentBackColor, True)
                MyBase.BackColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Position on the sheet in unzoomed pixels from the top-left cell.</summary>
        Public Shadows Property Location As Point
            Get
                Return _loc
            End Get
            Set(v As Point)
                _loc = v : Relayout()
            End Set
        End Property

        Public Shadows Property Size As Size
            Get
                Return _size
            End Get
            Set(v As Size)
                _size = v : Relayout()
            End Set
        End Property

        Public Shadows Property Width As Integer
            Get
                Return _size.Width
            End Get
            Set(v As Integer)
                Size = New Size(v, _size.Height)
            End Set
        End Property

        Public Shadows Property Height As Integer
            Get
                Return _size.Height
            End Get
            Set(v As Integer)
                Size = New Size(_size.Width, v)
            End Set
        End Property

        Public Shadows Property Left As Integer
            Get
                Return _loc.X
            End Get
            Set(v As Integer)
                Location = New Point(v, _loc.Y)
            End Set
        End Property

        Public Shadows Property Top As Integer
            Get
                Return _loc.Y
            End Get
            Set(v As Integer)
                Location = New Point(_loc.X, v)
            End Set
        End Property

        Public Shadows Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v : Relayout()
            End Set
        End Property

        Public Shadows Property Parent As Control
            Get
                Return _spread
            End Get
            Set(v As Control)
                Dim sp = TryCast(v, FpSpread)
                If sp IsNot Nothing Then AttachTo(sp)
            End Set
        End Property

        Friend ReadOnly Property AttachedSpread As FpSpread
            Get
                Return _spread
            End Get
        End Property

        Friend Sub AttachTo(sp As FpSpread)
            If _spread Is sp Then Relayout() : Return
            DetachFrom(_spread)
            _spread = sp
            If sp IsNot Nothing AndAlso Not sp.Controls.Contains(Me) Then sp.Controls.Add(Me)
            Relayout()
        End Sub

        Friend Sub DetachFrom(sp As FpSpread)
            If sp Is Nothing OrElse _spread IsNot sp Then Return
            If sp.Controls.Contains(Me) Then sp.Controls.Remove(Me)
            _spread = Nothing
            MyBase.Visible = False
        End Sub

        ''' <summary>Places the control over the spread by the sheet position, zoom and scrolling.</summary>
        Friend Sub Relayout()
            If _spread Is Nothing Then Return
            Dim r = _spread.ShapeScreenRect(Me)
            Dim show = _visible AndAlso r.Width > 0 AndAlso _spread.ActiveSheetHas(Me)
            MyBase.Visible = show
            If show Then
                ' Only the part over the cell area shows (not over headers or scroll bars).
                _full = Rectangle.Round(r)
                Dim vis = Rectangle.Intersect(Rectangle.Round(_spread.CellArea()), _full)
                If vis.Width <= 0 OrElse vis.Height <= 0 Then
                    MyBase.Visible = False
                Else
                    MyBase.Bounds = vis
                    BringToFront()
                    Invalidate()
                End If
            End If
        End Sub

        ''' <summary>The shape's full rectangle in this control's coordinates.</summary>
        Private ReadOnly Property FullLocal As Rectangle
            Get
                Return New Rectangle(_full.X - MyBase.Left, _full.Y - MyBase.Top, _full.Width, _full.Height)
            End Get
        End Property

        Private Function AtCorner(p As Point) As Boolean
            Dim f = FullLocal
            Return CanSize <> Sizing.None AndAlso p.X >= f.Right - 8 AndAlso p.Y >= f.Bottom - 8
        End Function

        Friend Function CloneShape() As RectangleShape
            Dim s As New RectangleShape With {.Name = Name, .CanMove = CanMove, .CanSize = CanSize, .CanRotate = CanRotate,
                .ShapeOutlineColor = ShapeOutlineColor, .ShapeOutlineThickness = ShapeOutlineThickness}
            s.BackColor = BackColor
            s._loc = _loc : s._size = _size : s._visible = _visible
            If BackgroundImage IsNot Nothing Then s.BackgroundImage = New FarPoint.Win.Picture(BackgroundImage.Image, BackgroundImage.Style)
            Return s
        End Function

        ''' <summary>Draws the shape (fill, picture, outline) into a rectangle; used on screen and in print.</summary>
        Friend Sub DrawShape(g As Graphics, r As RectangleF)
            If BackColor.A > 0 Then
                Using b As New SolidBrush(BackColor) : g.FillRectangle(b, r) : End Using
            End If
            If BackgroundImage?.Image IsNot Nothing Then
                Dim st = If(BackgroundImage.Style = FarPoint.Win.RenderStyle.Normal, FarPoint.Win.RenderStyle.Stretch, BackgroundImage.Style)
                FarPoint.Win.Picture.DrawImage(g, BackgroundImage.Image, r, st)
            End If
            If ShapeOutlineColor.A > 0 AndAlso ShapeOutlineThickness > 0 Then
                Using p As New Pen(ShapeOutlineColor, ShapeOutlineThickness)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If _spread IsNot Nothing Then
                ' Show the cells under the shape so a transparent shape looks transparent.
                Dim st = e.Graphics.Save()
                e.Graphics.TranslateTransform(-MyBase.Left, -MyBase.Top)
                _spread.PaintSheet(e.Graphics, New Rectangle(MyBase.Left, MyBase.Top, MyBase.Width, MyBase.Height), False)
                e.Graphics.Restore(st)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim f = FullLocal
            DrawShape(e.Graphics, f)
            If _spread IsNot Nothing AndAlso _spread.ActiveShape Is Me Then
                Using p As New Pen(Color.RoyalBlue, 1) With {.DashStyle = Drawing2D.DashStyle.Dash}
                    e.Graphics.DrawRectangle(p, f.X, f.Y, f.Width - 1, f.Height - 1)
                End Using
                If CanSize <> Sizing.None Then e.Graphics.FillRectangle(Brushes.RoyalBlue, f.Right - 6, f.Bottom - 6, 6, 6)
            End If
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _spread?.ActivateShape(Me)
            If e.Button <> MouseButtons.Left Then Return
            _start = PointToScreen(e.Location) : _startLoc = _loc : _startSize = _size : _changed = False
            If AtCorner(e.Location) Then
                _drag = 2
            ElseIf CanMove <> Moving.None Then
                _drag = 1
            End If
            Capture = True
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim z = If(_spread Is Nothing, 1.0F, _spread.Zoom)
            If _drag = 0 Then
                Cursor = If(AtCorner(e.Location), Cursors.SizeNWSE,
                            If(CanMove <> Moving.None, Cursors.SizeAll, Cursors.Default))
                Return
            End If
            Dim mp = PointToScreen(e.Location)
            Dim dx = CInt((mp.X - _start.X) / z), dy = CInt((mp.Y - _start.Y) / z)
            If _drag = 1 Then
                Location = New Point(If(CanMove = Moving.Vertical, _startLoc.X, Math.Max(0, _startLoc.X + dx)),
                                     If(CanMove = Moving.Horizontal, _startLoc.Y, Math.Max(0, _startLoc.Y + dy)))
            Else
                Size = New Size(If(CanSize = Sizing.Height, _startSize.Width, Math.Max(4, _startSize.Width + dx)),
                                If(CanSize = Sizing.Width, _startSize.Height, Math.Max(4, _startSize.Height + dy)))
            End If
            _changed = True
            _spread?.Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Capture = False
            Dim was = _drag
            _drag = 0
            If was <> 0 AndAlso _changed Then _spread?.ShapeMoved(Me)
        End Sub
    End Class
End Namespace
