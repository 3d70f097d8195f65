' Stands in for FarPoint Spread for Windows Forms (FarPoint.Win.Spread.CellType): the cell types and header renderers.
' Written from the project's callers only. A cell type formats a cell's Value as text, parses typed text back into a
' Value, and says how the cell is drawn and edited.
Imports System.Drawing
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType
    ''' <summary>What every cell type is; Cell.CellType is declared as this.</summary>
    Public Interface ICellType
        Function FormatValue(value As Object) As String
        Function ParseText(text As String) As Object
    End Interface

    ''' <summary>Common behaviour of the cell types. ToString gives the short class name.</summary>
    Public MustInherit Class BaseCellType
        Implements ICellType

        Public Overridable Function FormatValue(value As Object) As String Implements ICellType.FormatValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Image Then Return ""
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        Public Overridable Function ParseText(text As String) As Object Implements ICellType.ParseText
            If String.IsNullOrEmpty(text) Then Return Nothing
            Return text
        End Function

        ''' <summary>Converts a value assigned to Cell.Value into what the cell keeps.</summary>
        Public Overridable Function NormalizeValue(value As Object) As Object
            If TypeOf value Is DBNull Then Return Nothing
            Return value
        End Function

        ''' <summary>True when the cell can be edited in place with a text/combo editor.</summary>
        Public Overridable ReadOnly Property HasTextEditor As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Me.GetType().Name
        End Function

        ''' <summary>A deep copy (pictures and lists copied too).</summary>
        Public Overridable Function CloneType() As BaseCellType
            Return CType(MemberwiseClone(), BaseCellType)
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
    End Class

    Public Class EmptyCellType
        Inherits BaseCellType
        Public Overrides ReadOnly Property HasTextEditor As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property ShrinkToFit As Boolean
        Public Property ScrollBars As System.Windows.Forms.ScrollBars = System.Windows.Forms.ScrollBars.None
        Public Property BackgroundImage As FarPoint.Win.Picture

        Public Overrides Function CloneType() As BaseCellType
            Dim c = CType(MyBase.CloneType(), TextCellType)
            If BackgroundImage IsNot Nothing Then c.BackgroundImage = BackgroundImage.Clone()
            Return c
        End Function
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String = ""
        Public Overrides ReadOnly Property HasTextEditor As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>The six images of a check box (Nothing = the default box).</summary>
    Public Class CheckBoxPicture
        Public Property [True] As Image
        Public Property [False] As Image
        Public Property TrueDisabled As Image
        Public Property FalseDisabled As Image
        Public Property TruePressed As Image
        Public Property FalsePressed As Image
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Caption As String = ""
        Public Property TextAlign As FarPoint.Win.ButtonTextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictureLeft
        Public Property FocusRectangle As FarPoint.Win.FocusRectangle = FarPoint.Win.FocusRectangle.Auto
        Public ReadOnly Property Picture As New CheckBoxPicture

        Public Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is Boolean Then Return value
            Dim s = Convert.ToString(value, CultureInfo.InvariantCulture).Trim()
            If s = "" Then Return Nothing
            Select Case s.ToUpperInvariant()
                Case "TRUE", "1", "Y", "-1" : Return True
                Case "FALSE", "0", "N" : Return False
            End Select
            Dim d As Double
            If Double.TryParse(s, d) Then Return d <> 0
            Return False
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            Return If(Equals(NormalizeValue(value), True), "True", "False")
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Return NormalizeValue(text)
        End Function

        Public Overrides ReadOnly Property HasTextEditor As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CloneType() As BaseCellType
            Dim c = New CheckBoxCellType With {.Caption = Caption, .TextAlign = TextAlign, .FocusRectangle = FocusRectangle}
            c.Picture.True = Picture.True : c.Picture.False = Picture.False
            c.Picture.TrueDisabled = Picture.TrueDisabled : c.Picture.FalseDisabled = Picture.FalseDisabled
            c.Picture.TruePressed = Picture.TruePressed : c.Picture.FalsePressed = Picture.FalsePressed
            Return c
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean

        Public Overrides Function CloneType() As BaseCellType
            Dim c = CType(MyBase.CloneType(), ComboBoxCellType)
            If Items IsNot Nothing Then c.Items = CType(Items.Clone(), String())
            Return c
        End Function
    End Class

    Public Class MultiOptionCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Orientation As FarPoint.Win.RadioOrientation = FarPoint.Win.RadioOrientation.Vertical

        Public Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse Convert.ToString(value) = "" Then Return Nothing
            Dim i As Integer
            If Integer.TryParse(Convert.ToString(value), i) Then Return i
            Dim k = Array.IndexOf(If(Items, New String() {}), Convert.ToString(value))
            Return If(k >= 0, CObj(k), Nothing)
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            Dim v = NormalizeValue(value)
            If v Is Nothing Then Return ""
            Dim i = CInt(v)
            Return If(Items IsNot Nothing AndAlso i >= 0 AndAlso i < Items.Length, Items(i), CStr(i))
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Return NormalizeValue(text)
        End Function

        Public Overrides ReadOnly Property HasTextEditor As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CloneType() As BaseCellType
            Dim c = CType(MyBase.CloneType(), MultiOptionCellType)
            If Items IsNot Nothing Then c.Items = CType(Items.Clone(), String())
            Return c
        End Function
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property FixedPoint As Boolean = True
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0

        Public Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Dim d As Double
            If Double.TryParse(Convert.ToString(value, CultureInfo.CurrentCulture).Replace(",", ""), d) Then
                Return Math.Max(MinimumValue, Math.Min(MaximumValue, d))
            End If
            Return Nothing
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            Dim v = NormalizeValue(value)
            If v Is Nothing Then Return ""
            Dim d = CDbl(v)
            If FixedPoint Then Return d.ToString("F" & Math.Max(0, DecimalPlaces), CultureInfo.CurrentCulture)
            Return Math.Round(d, Math.Max(0, Math.Min(15, DecimalPlaces))).ToString(CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Return NormalizeValue(text)
        End Function
    End Class

    Public Enum DateTimeFormat
        ShortDate = 0
        LongDate = 1
        ShortDateWithTime = 2
        TimeOnly = 3
        UserDefined = 4
    End Enum

    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property UserDefinedFormat As String = ""
        Public Property NullDisplay As String = ""
        Public Property Calendar As Calendar
        Public Property CalendarSurroundingDaysColor As Color = Color.Gray

        ''' <summary>The .NET format string used to show a date.</summary>
        Public ReadOnly Property EffectiveFormat As String
            Get
                ' ShortDate and LongDate give fixed patterns here, the long one with Korean year,
                ' month and day markers, whatever the culture is. Spread takes these two from the
                ' culture's short and long date patterns, so in this stub a cell shows and parses
                ' dates in these formats differently from Spread in any other culture.
                Select Case DateTimeFormat
                    Case DateTimeFormat.UserDefined : Return If(String.IsNullOrEmpty(UserDefinedFormat), "yyyy-MM-dd", UserDefinedFormat)
                    Case DateTimeFormat.LongDate : Return "yyyy'년' M'월' d'일'"
                    Case DateTimeFormat.ShortDateWithTime : Return "yyyy-MM-dd HH:mm"
                    Case DateTimeFormat.TimeOnly : Return "HH:mm:ss"
                    Case Else : Return "yyyy-MM-dd"
                End Select
            End Get
        End Property

        Private Function Culture() As CultureInfo
            If Calendar IsNot Nothing AndAlso TypeOf Calendar Is GregorianCalendar AndAlso
               CType(Calendar, GregorianCalendar).CalendarType = GregorianCalendarTypes.USEnglish Then Return CultureInfo.GetCultureInfo("en-US")
            Return CultureInfo.CurrentCulture
        End Function

        Public Overrides Function NormalizeValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is Date Then Return value
            Dim s = Convert.ToString(value).Trim()
            If s = "" Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(s, EffectiveFormat, Culture(), DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, d) Then Return d
            Return s
        End Function

        Public Overrides Function FormatValue(value As Object) As String
            Dim v = NormalizeValue(value)
            If v Is Nothing Then Return If(NullDisplay, "")
            If TypeOf v Is Date Then Return CDate(v).ToString(EffectiveFormat, Culture())
            Return CStr(v)
        End Function

        Public Overrides Function ParseText(text As String) As Object
            Return NormalizeValue(text)
        End Function
    End Class

    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As FarPoint.Win.RenderStyle = FarPoint.Win.RenderStyle.Normal
        Public Overrides Function FormatValue(value As Object) As String
            Return ""
        End Function
        Public Overrides ReadOnly Property HasTextEditor As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String = ""
    End Class

    ''' <summary>Header renderers: their settings are kept, headers are drawn flat.</summary>
    Public Class EnhancedRowHeaderRenderer
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property Name As String
        Public Property TextRotationAngle As Double
        Public Property HorizontalAlignment As FarPoint.Win.Spread.CellHorizontalAlignment
        Public Property VerticalAlignment As FarPoint.Win.Spread.CellVerticalAlignment
    End Class

    Public Class EnhancedColumnHeaderRenderer
        Inherits EnhancedRowHeaderRenderer
    End Class

    Public Class EnhancedCornerRenderer
        Inherits EnhancedRowHeaderRenderer
    End Class
End Namespace
