' Stands in for FarPoint Spread for Windows Forms (FarPoint.Win namespace): borders, pictures and shared enums.
' Written from the project's callers only.
Imports System.Drawing

Namespace FarPoint.Win
    Public Enum ButtonTextAlign
        TextRightPictureLeft = 0
        TextLeftPictureRight = 1
        TextBottomPictureTop = 2
        TextTopPictureBottom = 3
    End Enum

    Public Enum ComplexBorderSideStyle
        None = 0
        ThinLine = 1
        MediumLine = 2
        Dashed = 3
        Dotted = 4
        ThickLine = 5
        DoubleLine = 6
        HairLine = 7
        MediumDashed = 8
        DashDot = 9
        MediumDashDot = 10
        DashDotDot = 11
        MediumDashDotDot = 12
        SlantedDashDot = 13
    End Enum

    Public Enum FocusRectangle
        Auto = 0
        Show = 1
        Hide = 2
    End Enum

    Public Enum HorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum RadioOrientation
        Horizontal = 0
        Vertical = 1
    End Enum

    Public Enum RenderStyle
        Normal = 0
        Stretch = 1
        StretchAndScale = 2
        Tile = 3
    End Enum

    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
    End Enum

    ''' <summary>One side of a cell border: colour, style and width. Treated as immutable.</summary>
    Public Class ComplexBorderSide
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Style As ComplexBorderSideStyle
        Public ReadOnly Property Width As Integer

        Public Sub New(color As Color, width As Integer)
            Me.Color = color
            Me.Width = width
            Me.Style = If(width > 0 AndAlso color.A > 0, ComplexBorderSideStyle.ThinLine, ComplexBorderSideStyle.None)
        End Sub

        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
            Me.Width = If(style = ComplexBorderSideStyle.None, 0, 1)
        End Sub

        Public Sub New(style As ComplexBorderSideStyle)
            Me.New(style, Color.Black)
        End Sub

        Public Sub New(color As Color)
            Me.New(color, 1)
        End Sub

        ''' <summary>True when this side draws nothing.</summary>
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return Style = ComplexBorderSideStyle.None OrElse Color.A = 0
            End Get
        End Property

        ''' <summary>Pen width in pixels for the style.</summary>
        Public ReadOnly Property PenWidth As Single
            Get
                Select Case Style
                    Case ComplexBorderSideStyle.MediumLine, ComplexBorderSideStyle.MediumDashed, ComplexBorderSideStyle.MediumDashDot,
                         ComplexBorderSideStyle.MediumDashDotDot, ComplexBorderSideStyle.SlantedDashDot
                        Return 2
                    Case ComplexBorderSideStyle.ThickLine
                        Return 3
                    Case Else
                        Return Math.Max(1, If(Width > 3, 3, Width))
                End Select
            End Get
        End Property

        Public Function CreatePen(Optional scale As Single = 1) As Pen
            Dim p As New Pen(Color, PenWidth * scale)
            Select Case Style
                Case ComplexBorderSideStyle.Dashed, ComplexBorderSideStyle.MediumDashed : p.DashStyle = Drawing2D.DashStyle.Dash
                Case ComplexBorderSideStyle.Dotted, ComplexBorderSideStyle.HairLine : p.DashStyle = Drawing2D.DashStyle.Dot
                Case ComplexBorderSideStyle.DashDot, ComplexBorderSideStyle.MediumDashDot, ComplexBorderSideStyle.SlantedDashDot : p.DashStyle = Drawing2D.DashStyle.DashDot
                Case ComplexBorderSideStyle.DashDotDot, ComplexBorderSideStyle.MediumDashDotDot : p.DashStyle = Drawing2D.DashStyle.DashDotDot
            End Select
            Return p
        End Function
    End Class

    ''' <summary>A cell border: four sides (each may be Nothing) and an optional diagonal line.</summary>
    Public Class ComplexBorder
        Public ReadOnly Property Left As ComplexBorderSide
        Public ReadOnly Property Top As ComplexBorderSide
        Public ReadOnly Property Right As ComplexBorderSide
        Public ReadOnly Property Bottom As ComplexBorderSide
        Public ReadOnly Property DiagonalLine As ComplexBorderSide
        Public ReadOnly Property DiagonalUp As Boolean
        Public ReadOnly Property DiagonalDown As Boolean

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide,
                       diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
            DiagonalLine = diagonal : Me.DiagonalUp = diagonalUp : Me.DiagonalDown = diagonalDown
        End Sub

        Public Sub New(side As ComplexBorderSide)
            Me.New(side, side, side, side)
        End Sub
    End Class

    ''' <summary>An image with how it is laid out in a cell or shape.</summary>
    Public Class Picture
        Public Property Image As Image
        Public Property Style As RenderStyle = RenderStyle.Normal
        Public Property AlignHorz As HorizontalAlignment = HorizontalAlignment.Center
        Public Property AlignVert As VerticalAlignment = VerticalAlignment.Center

        Public Sub New()
        End Sub

        Public Sub New(image As Image)
            Me.Image = image
        End Sub

        Public Sub New(image As Image, style As RenderStyle)
            Me.Image = image
            Me.Style = style
        End Sub

        Public Function Clone() As Picture
            Return New Picture(If(Image Is Nothing, Nothing, CType(Image.Clone(), Image)), Style) With {.AlignHorz = AlignHorz, .AlignVert = AlignVert}
        End Function

        ''' <summary>Draws the image into a rectangle by its render style and alignment.</summary>
        Public Sub Draw(g As Graphics, r As RectangleF)
            DrawImage(g, Image, r, Style, AlignHorz, AlignVert)
        End Sub

        Public Shared Sub DrawImage(g As Graphics, img As Image, r As RectangleF, style As RenderStyle,
                                    Optional h As HorizontalAlignment = HorizontalAlignment.Center,
                                    Optional v As VerticalAlignment = VerticalAlignment.Center)
            If img Is Nothing OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim st = g.Save()
            g.SetClip(r, Drawing2D.CombineMode.Intersect)
            Select Case style
                Case RenderStyle.Stretch
                    g.DrawImage(img, r)
                Case RenderStyle.Tile
                    Dim y = r.Top
                    While y < r.Bottom
                        Dim x = r.Left
                        While x < r.Right
                            g.DrawImage(img, x, y, img.Width, img.Height)
                            x += Math.Max(1, img.Width)
                        End While
                        y += Math.Max(1, img.Height)
                    End While
                Case Else
                    Dim w As Single = img.Width, hh As Single = img.Height
                    If style = RenderStyle.StretchAndScale Then
                        Dim f = Math.Min(r.Width / Math.Max(1, w), r.Height / Math.Max(1, hh))
                        w *= f : hh *= f
                    End If
                    Dim x = If(h = HorizontalAlignment.Left, r.Left, If(h = HorizontalAlignment.Right, r.Right - w, r.Left + (r.Width - w) / 2))
                    Dim y = If(v = VerticalAlignment.Top, r.Top, If(v = VerticalAlignment.Bottom, r.Bottom - hh, r.Top + (r.Height - hh) / 2))
                    g.DrawImage(img, x, y, w, hh)
            End Select
            g.Restore(st)
        End Sub
    End Class
End Namespace

' Namespaces the project imports without using anything from them.
Namespace FarPoint.CalcEngine
    Public Class CalcEngineInfo
    End Class
End Namespace

Namespace FarPoint.ExcelTabModel.ExcelFile.Save
    Public Class ExcelSave
    End Class
End Namespace

Namespace FarPoint.Win.Spread.UI
    Public Class SpreadUIInfo
    End Class
End Namespace
