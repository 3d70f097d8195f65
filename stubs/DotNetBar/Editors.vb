' Stands in for DevComponents.Editors (DotNetBar's editors): ComboItem, IntegerInput, DateTimeAdv.DateTimeInput.
Imports System.ComponentModel
Imports System.Globalization
Imports DevComponents.StandIn

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left
        Center
        Right
        Far
    End Enum

    ''' <summary>An entry of a combo box: shows Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class IntegerInput
        Inherits NumericUpDown
        Public Property AllowEmptyState As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButton
        Public Property ShowUpDown As Boolean

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>A date box. Keeps its own Value and MaxDate (up to 9999-12-31, past what the base picker takes)
    ''' and gives Text as "yyyy-MM-dd" from Value at any time; setting Text parses it into Value.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private Const Shape As String = "yyyy-MM-dd"
        Private _value As Date = Date.Today
        Private _max As Date = New Date(9999, 12, 31)
        Private _inner As Boolean

        Public Property AllowEmptyState As Boolean
        Public Property AutoAdvance As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButton
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property Style As DotNetBar.eDotNetBarStyle

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = Shape
            Display(_value)
        End Sub

        Public Shadows Property Value As Date
            Get
                Return _value
            End Get
            Set(v As Date)
                If v = _value Then Return
                _value = v
                If Not Display(v) Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property MaxDate As Date
            Get
                Return _max
            End Get
            Set(v As Date)
                _max = v
                _inner = True
                MyBase.MaxDate = Clamp(v)
                _inner = False
                Display(_value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _value.ToString(Shape, CultureInfo.InvariantCulture)
            End Get
            Set(v As String)
                Dim d As Date
                If Date.TryParseExact(v, Shape, CultureInfo.InvariantCulture, DateTimeStyles.None, d) OrElse Date.TryParse(v, d) Then Value = d
            End Set
        End Property

        Private Function Clamp(d As Date) As Date
            If d > DateTimePicker.MaximumDateTime Then Return DateTimePicker.MaximumDateTime
            If d < DateTimePicker.MinimumDateTime Then Return DateTimePicker.MinimumDateTime
            Return d
        End Function

        ''' <summary>Passes a date to the base picker (clamped; a date it can't hold is shown as literal text).
        ''' Returns whether the base raised ValueChanged.</summary>
        Private Function Display(d As Date) As Boolean
            Dim b = Clamp(d)
            If b > MyBase.MaxDate Then b = MyBase.MaxDate
            If b < MyBase.MinDate Then b = MyBase.MinDate
            CustomFormat = If(b.Date = d.Date, Shape, "'" & d.ToString(Shape, CultureInfo.InvariantCulture) & "'")
            If b = MyBase.Value Then Return False
            _inner = True
            MyBase.Value = b
            _inner = False
            Return True
        End Function

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If Not _inner AndAlso MyBase.Value <> Clamp(_value) Then
                _value = MyBase.Value
                CustomFormat = Shape
            End If
            MyBase.OnValueChanged(e)
        End Sub

        ' As DotNetBar's: a part is taken on entry, so the arrow and digit keys act at once; a typed separator moves on
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            MyBase.OnKeyDown(New KeyEventArgs(Keys.Right))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            ' a click right of the date (no part under it) takes its last part
            If e.X > TextRenderer.MeasureText(Text, Font).Width + 4 AndAlso e.X < Width - 20 Then MyBase.OnKeyDown(New KeyEventArgs(Keys.Left))
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If "-/.".Contains(e.KeyChar) Then MyBase.OnKeyDown(New KeyEventArgs(Keys.Right)) Else MyBase.OnKeyPress(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
