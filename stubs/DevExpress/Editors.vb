' Stands in for DevExpress XtraEditors and Utils: SimpleButton, DropDownButton, LabelControl, PanelControl,
' Utils.Layout.StackPanel, Utils.Svg.SvgImage, the repository editor types and their enums.
Imports System.ComponentModel
Imports DevExpress.StandIn

Namespace DevExpress.StandIn

    ''' <summary>
    ''' UseFont and UseBackColor are only kept: AppearanceObject passes Font and BackColor to the
    ''' owner whatever they hold, whereas in DevExpress these flags decide whether the appearance
    ''' value is used.
    ''' </summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>Appearance: Font and BackColor go to the control that owns it.</summary>
    Public Class AppearanceObject
        Private ReadOnly _owner As Control
        Public ReadOnly Property Options As New AppearanceOptions
        Public Sub New(owner As Control)
            _owner = owner
        End Sub
        Public Property Font As Font
            Get
                Return _owner.Font
            End Get
            Set(value As Font)
                _owner.Font = value
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _owner.BackColor
            End Get
            Set(value As Color)
                Try
                    _owner.BackColor = value
                Catch ex As ArgumentException  ' a control that can't be transparent keeps its colour
                End Try
            End Set
        End Property
    End Class

    ''' <summary>ImageOptions: Image goes to the owner through a setter; the others are kept.</summary>
    Public Class ImageOptions
        Private ReadOnly _apply As Action(Of Image)
        Private _image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Utils.Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Sub New(apply As Action(Of Image))
            _apply = apply
        End Sub
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                _apply(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' SkinName and UseDefaultLookAndFeel are only kept. No skin is applied and the control paints
    ''' as its Windows Forms base class does, whereas in DevExpress these settings choose the skin
    ''' the control is drawn with.
    ''' </summary>
    Public Class LookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    ''' <summary>Shows a drop-down menu below a button: in the arrow zone at its right, or on any click
    ''' when the arrow is hidden.</summary>
    Public Module DropDownArrow
        Public Const Width As Integer = 16
        Public Sub Paint(g As Graphics, c As Control)
            Dim x = c.Width - Width
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawLine(p, x, 4, x, c.Height - 5)
            End Using
            Dim cx = x + Width \ 2, cy = c.Height \ 2
            g.FillPolygon(Brushes.Black, {New Point(cx - 4, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
        End Sub
    End Module

End Namespace

Namespace DevExpress.Utils.Svg
    ''' <summary>A vector image from the resources; only carried (not drawn).</summary>
    <System.ComponentModel.TypeConverter(GetType(SvgImageConverter))>
    Public Class SvgImage
        ''' <summary>The SVG text as the designer's .resx stores it.</summary>
        Public Property Data As Byte()
    End Class

    ''' <summary>Reads an SvgImage from the bytes of a .resx entry (resources.GetObject("….SvgImage")).</summary>
    Public Class SvgImageConverter
        Inherits System.ComponentModel.TypeConverter
        Public Overrides Function CanConvertFrom(context As System.ComponentModel.ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(context As System.ComponentModel.ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
            If TypeOf value Is Byte() Then Return New SvgImage With {.Data = CType(value, Byte())}
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Layout

    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
        TopDown
        BottomUp
    End Enum

    ''' <summary>Lays its controls out in one row or column; what doesn't fit is clipped (AutoScroll is only kept).</summary>
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Private _dir As StackPanelLayoutDirection
        Public Shadows Property AutoScroll As Boolean

        Public Sub New()
            WrapContents = False
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Static a As New AppearanceObject(Me)
                Return a
            End Get
        End Property

        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _dir
            End Get
            Set(value As StackPanelLayoutDirection)
                _dir = value
                FlowDirection = {FlowDirection.LeftToRight, FlowDirection.RightToLeft, FlowDirection.TopDown, FlowDirection.BottomUp}(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum DropDownArrowStyle
        [Default]
        Show
        SplitButton
        Hidden
    End Enum

    Public Enum ImageAlignToText
        None
        LeftCenter
    End Enum

    ''' <summary>A button with an Appearance and an image before its text.</summary>
    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Static a As New AppearanceObject(Me)
                Return a
            End Get
        End Property

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Static o As New ImageOptions(AddressOf SetImage)
                Return o
            End Get
        End Property

        Private Sub SetImage(img As Image)
            Image = img
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    ''' <summary>A button that opens its DropDownControl (a PopupMenu): from the arrow zone, whose body raises
    ''' Click, or from any click when DropDownArrowStyle is Hidden.</summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Private _downOnArrow As Boolean
        Public Property DropDownControl As XtraBars.PopupMenu
        Public Property DropDownArrowStyle As DropDownArrowStyle

        Private ReadOnly Property ArrowShown As Boolean
            Get
                Return DropDownControl IsNot Nothing AndAlso DropDownArrowStyle <> DropDownArrowStyle.Hidden
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _downOnArrow = ArrowShown AndAlso e.X >= Width - DropDownArrow.Width
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim opens = _downOnArrow OrElse (DropDownControl IsNot Nothing AndAlso DropDownArrowStyle = DropDownArrowStyle.Hidden)
            _downOnArrow = False
            If opens Then
                DropDownControl.Show(Me, New Point(0, Height))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ArrowShown Then DropDownArrow.Paint(e.Graphics, Me)
        End Sub
    End Class

    ''' <summary>A label with a transparent background.</summary>
    Public Class LabelControl
        Inherits Label
        ''' <summary>
        ''' ImageAlignToText is only kept: an image set through ImageOptions is placed by Label's
        ''' own ImageAlign, not beside the text as DevExpress places it.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText

        Public Sub New()
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Static a As New AppearanceObject(Me)
                Return a
            End Get
        End Property

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Static o As New ImageOptions(Sub(img) Image = img)
                Return o
            End Get
        End Property
    End Class

    ''' <summary>A panel with a single-line border unless BorderStyle is NoBorder.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As XtraEditors.Controls.BorderStyles
        Public ReadOnly Property LookAndFeel As New LookAndFeel

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Static a As New AppearanceObject(Me)
                Return a
            End Get
        End Property

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    ''' <summary>A button of a button editor; only carried.</summary>
    Public Class EditorButton
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an in-place editor (BarManager.RepositoryItems, BarEditItem.Edit).</summary>
    Public Class RepositoryItem
        Inherits Component
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
    End Class

    ''' <summary>
    ''' Buttons only collects the designer's EditorButton objects; no editor is built or drawn from
    ''' them.
    ''' </summary>
    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem
        Implements ISupportInitialize
        Public ReadOnly Property Buttons As New List(Of XtraEditors.Controls.EditorButton)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
