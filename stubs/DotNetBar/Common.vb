' Stands in for DevComponents DotNetBar: its enums, small types and the style objects the designers set.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office2000 = 0
        OfficeXP = 1
        Office2003 = 2
        VS2005 = 3
        Office2007 = 4
        Windows7 = 5
        Office2010 = 6
        Metro = 7
        OfficeMobile2014 = 8
        StyleManagerControlled = 9
    End Enum

    Public Enum eButtonColor
        Blue
        BlueOrb
        BlueWithBackground
        Flat
        Office2007WithBackground
        Office2010
        Orange
        OrangeWithBackground
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        ItemText
        ItemPressedBorder
        BarBackground
        BarBackground2
        BarDockedBorder
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Etched
    End Enum

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
    End Enum

    Public Enum eShortcut
        None
        AltDown
        F2
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

    Public Enum eTabStripStyle
        Office2007
        Office2007Dock
    End Enum

    Public Enum eTabLayoutType
        FitContainer
        FixedWithNavigationBox
    End Enum

    ''' <summary>Shape of a ButtonX; kept only (buttons are drawn square).</summary>
    Public Class RoundRectangleShapeDescriptor
        Public Property CornerSize As Integer = 2
        Public Sub New()
        End Sub
        Public Sub New(cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' Show opens the plain Windows Forms MessageBox with only the text, not DotNetBar's styled
    ''' message box.
    ''' </summary>
    Public Class MessageBoxEx
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
    End Class

End Namespace

Namespace DevComponents.StandIn

    ''' <summary>The colours of a DotNetBar colour scheme part, approximated.</summary>
    Public Module Scheme
        ''' <summary>
        ''' The colours are fixed and do not follow the chosen eDotNetBarStyle or colour table, as
        ''' DotNetBar's scheme colours do. A part with no case here, such as None, gives
        ''' Color.Empty, which ColorPart.Resolve and PanelStyle treat as no colour.
        ''' </summary>
        Public Function SchemeColor(part As DotNetBar.eColorSchemePart) As Color
            Select Case part
                Case DotNetBar.eColorSchemePart.PanelBackground : Return Color.FromArgb(227, 239, 255)
                Case DotNetBar.eColorSchemePart.PanelBackground2 : Return Color.FromArgb(175, 210, 255)
                Case DotNetBar.eColorSchemePart.PanelBorder, DotNetBar.eColorSchemePart.BarDockedBorder, DotNetBar.eColorSchemePart.ItemPressedBorder
                    Return Color.FromArgb(101, 147, 207)
                Case DotNetBar.eColorSchemePart.PanelText, DotNetBar.eColorSchemePart.ItemText : Return Color.FromArgb(21, 66, 139)
                Case DotNetBar.eColorSchemePart.BarBackground : Return Color.FromArgb(221, 236, 254)
                Case DotNetBar.eColorSchemePart.BarBackground2 : Return Color.FromArgb(129, 169, 226)
            End Select
            Return Color.Empty
        End Function
    End Module

    ''' <summary>A colour given directly or as a part of the colour scheme (Style.BackColor1 etc.).</summary>
    Public Class ColorPart
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As DotNetBar.eColorSchemePart
        Public Function Resolve() As Color
            If Not Color.IsEmpty Then Return Color
            Return SchemeColor(ColorSchemePart)
        End Function
    End Class

    ''' <summary>The Style of PanelEx and TabControlPanel.</summary>
    Public Class PanelStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property LineAlignment As StringAlignment = StringAlignment.Center
        Public ReadOnly Property BackColor1 As New ColorPart
        Public ReadOnly Property BackColor2 As New ColorPart
        Public ReadOnly Property BorderColor As New ColorPart
        Public ReadOnly Property ForeColor As New ColorPart
        Public Property Border As DotNetBar.eBorderType
        Public Property BorderSide As DotNetBar.eBorderSide = DotNetBar.eBorderSide.All
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property MarginLeft As Integer
        Public Property MarginTop As Integer

        ''' <summary>Fills the background (gradient of BackColor1/BackColor2) and draws the border.</summary>
        Public Function PaintBackground(g As Graphics, r As Rectangle) As Boolean
            Dim c1 = BackColor1.Resolve(), c2 = BackColor2.Resolve()
            If c1.IsEmpty Then Return False
            If c2.IsEmpty OrElse r.Width <= 0 OrElse r.Height <= 0 Then
                Using b As New SolidBrush(c1) : g.FillRectangle(b, r) : End Using
            Else
                Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, GradientAngle)
                    g.FillRectangle(b, r)
                End Using
            End If
            PaintBorder(g, r)
            Return True
        End Function

        Public Sub PaintBorder(g As Graphics, r As Rectangle)
            Dim bc = BorderColor.Resolve()
            If Border = DotNetBar.eBorderType.None OrElse bc.IsEmpty Then Return
            Using p As New Pen(bc)
                Dim x2 = r.Right - 1, y2 = r.Bottom - 1
                If (BorderSide And DotNetBar.eBorderSide.Left) <> 0 Then g.DrawLine(p, r.Left, r.Top, r.Left, y2)
                If (BorderSide And DotNetBar.eBorderSide.Right) <> 0 Then g.DrawLine(p, x2, r.Top, x2, y2)
                If (BorderSide And DotNetBar.eBorderSide.Top) <> 0 Then g.DrawLine(p, r.Left, r.Top, x2, r.Top)
                If (BorderSide And DotNetBar.eBorderSide.Bottom) <> 0 Then g.DrawLine(p, r.Left, y2, x2, y2)
            End Using
        End Sub

        ''' <summary>Draws a caption with the style's font, colour, alignment and margins.</summary>
        Public Sub PaintText(g As Graphics, r As Rectangle, text As String, defFont As Font, defColor As Color)
            If String.IsNullOrEmpty(text) Then Return
            Dim fc = ForeColor.Resolve()
            If fc.IsEmpty Then fc = defColor
            r = New Rectangle(r.X + MarginLeft, r.Y + MarginTop, r.Width - MarginLeft, r.Height - MarginTop)
            Using sf As New StringFormat With {.Alignment = Alignment, .LineAlignment = LineAlignment}, b As New SolidBrush(fc)
                g.DrawString(text, If(Font, defFont), b, r, sf)
            End Using
        End Sub
    End Class

    ''' <summary>BackgroundStyle / Border / calendar styles: box settings that are only kept,
    ''' except the border widths and colour, which LabelX draws.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As DotNetBar.eCornerType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderTop As DotNetBar.eStyleBorderType
        Public Property BorderTopColorSchemePart As DotNetBar.eColorSchemePart
        Public Property BackColorSchemePart As DotNetBar.eColorSchemePart
        Public Property BackColor2SchemePart As DotNetBar.eColorSchemePart
        Public Property BackColorGradientAngle As Integer

        Public Sub PaintBorder(g As Graphics, r As Rectangle)
            If BorderColor.IsEmpty Then Return
            Using b As New SolidBrush(BorderColor)
                g.FillRectangle(b, r.Left, r.Top, r.Width, BorderTopWidth)
                g.FillRectangle(b, r.Left, r.Bottom - BorderBottomWidth, r.Width, BorderBottomWidth)
                g.FillRectangle(b, r.Left, r.Top, BorderLeftWidth, r.Height)
                g.FillRectangle(b, r.Right - BorderRightWidth, r.Top, BorderRightWidth, r.Height)
            End Using
        End Sub
    End Class

    ''' <summary>ButtonDropDown / ButtonFreeText of the input controls.</summary>
    Public Class InputButton
        Public Property Shortcut As DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

    ''' <summary>DateTimeInput.MonthCalendar: settings of the drop-down calendar, kept only.</summary>
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

End Namespace
