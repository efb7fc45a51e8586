' Stand-in for DevComponents DotNetBar Editors: numeric and date inputs on a TextBox and a DateTimePicker.
Namespace DevComponents.Editors
    Public Class ComboItem
        Public Property Text As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The common part of IntegerInput and DoubleInput: a right-aligned text box taking a number.</summary>
    Public MustInherit Class NumericInputBase
        Inherits TextBox
        Implements ISupportInitialize
        Protected _settingText As Boolean
        Public Sub New()
            TextAlign = HorizontalAlignment.Right
            ButtonCustom.Attach(Me, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty))
        End Sub
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        ''' <summary>
        ''' FocusHighlightEnabled and the watermark settings are only stored: the box neither
        ''' changes colour on focus nor shows hint text when empty, as the library's inputs do.
        ''' </summary>
        Public Property FocusHighlightEnabled As Boolean
        Public Property WatermarkText As String
        Public Property WatermarkAlignment As eTextAlignment
        ''' <summary>
        ''' ShowUpDown is only stored; no spin buttons appear, so the value changes only through
        ''' typing or code, unlike the library's up-down buttons.
        ''' </summary>
        Public Property ShowUpDown As Boolean
        Public Property IsInputReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = value
            End Set
        End Property
        Public Event ButtonCustomClick As EventHandler
        Public Event ValueChanged As EventHandler
        Protected Sub RaiseValueChanged()
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Shows the value as text without treating it as typing.</summary>
        Protected Sub ShowText(ByVal s As String)
            _settingText = True
            Text = s
            _settingText = False
        End Sub
        Protected MustOverride Function AcceptsChar(ByVal c As Char) As Boolean
        ''' <summary>Typed text becomes the value as soon as it parses.</summary>
        Protected MustOverride Sub TextToValue()
        Protected MustOverride Sub Normalize()
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not AcceptsChar(e.KeyChar) Then e.Handled = True
        End Sub
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not _settingText Then TextToValue()
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Normalize()
            MyBase.OnLeave(e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class IntegerInput
        Inherits NumericInputBase
        Private _value As Integer
        Public Sub New()
            ShowText("0")
        End Sub
        Public Property MinValue As Integer = Integer.MinValue
        Public Property MaxValue As Integer = Integer.MaxValue
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                SetValue(value, True)
            End Set
        End Property
        Private Sub SetValue(ByVal v As Integer, ByVal show As Boolean)
            Dim changed = (v <> _value)
            _value = v
            If show Then ShowText(v.ToString())
            If changed Then RaiseValueChanged()
        End Sub
        Protected Overrides Function AcceptsChar(ByVal c As Char) As Boolean
            Return Char.IsDigit(c) OrElse c = "-"c
        End Function
        Protected Overrides Sub TextToValue()
            Dim v As Integer
            If Integer.TryParse(Text, v) Then SetValue(v, False) Else If Text.Trim = "" Then SetValue(0, False)
        End Sub
        Protected Overrides Sub Normalize()
            SetValue(Math.Max(MinValue, Math.Min(MaxValue, _value)), True)
        End Sub
    End Class

    Public Class DoubleInput
        Inherits NumericInputBase
        Private _value As Double
        Public Sub New()
            ShowText(Format(0))
        End Sub
        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue
        ''' <summary>
        ''' Increment is never read, since no spin buttons or arrow keys step the value here.
        ''' </summary>
        Public Property Increment As Double = 1
        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(ByVal value As Double)
                SetValue(value, True)
            End Set
        End Property
        Private Shared Function Format(ByVal v As Double) As String
            Return v.ToString("0.00")
        End Function
        Private Sub SetValue(ByVal v As Double, ByVal show As Boolean)
            Dim changed = (v <> _value)
            _value = v
            If show Then ShowText(Format(v))
            If changed Then RaiseValueChanged()
        End Sub
        Protected Overrides Function AcceptsChar(ByVal c As Char) As Boolean
            Return Char.IsDigit(c) OrElse c = "-"c OrElse c = "."c OrElse c = ","c
        End Function
        Protected Overrides Sub TextToValue()
            Dim sep = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim t = Text.Replace(".", sep).Replace(",", sep), v As Double
            If Double.TryParse(t, v) Then SetValue(v, False) Else If Text.Trim = "" Then SetValue(0, False)
        End Sub
        Protected Overrides Sub Normalize()
            SetValue(Math.Max(MinValue, Math.Min(MaxValue, _value)), True)
        End Sub
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    Public Class MonthCalendarItem
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        ''' <summary>
        ''' The marked-date arrays and calendar settings are only stored; the drop-down calendar is
        ''' the standard one and shows no marked dates, while the library highlights them.
        ''' </summary>
        Public Property AnnuallyMarkedDates As Date()
        Public Property MarkedDates As Date()
        Public Property MonthlyMarkedDates As Date()
        Public Property WeeklyMarkedDays As DayOfWeek()
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek
    End Class

    ''' <summary>A date picker that starts empty: while empty it shows nothing and Value is Date.MinValue.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private _empty As Boolean, _setting As Boolean
        Public Sub New()
            SetEmpty(True)
        End Sub
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property FocusHighlightEnabled As Boolean
        Public Property FocusHighlightColor As Color
        ''' <summary>
        ''' WatermarkText is only stored; an empty input shows a blank field instead of the
        ''' library's watermark text.
        ''' </summary>
        Public Property WatermarkText As String
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return _empty
            End Get
        End Property
        Private Sub SetEmpty(ByVal empty As Boolean)
            _empty = empty
            Format = DateTimePickerFormat.Custom
            CustomFormat = If(empty, " ", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern)
        End Sub
        ''' <summary>A date before MinDate (Nothing) empties the input.</summary>
        Public Shadows Property Value As Date
            Get
                Return If(_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(ByVal value As Date)
                If value < MinDate OrElse value > MaxDate Then
                    If Not _empty Then SetEmpty(True) : OnValueChanged(EventArgs.Empty)
                    Return
                End If
                Dim wasEmpty = _empty
                If _empty Then SetEmpty(False)
                _setting = True
                MyBase.Value = value
                _setting = False
                If wasEmpty AndAlso MyBase.Value = value Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            If _empty AndAlso Not _setting Then SetEmpty(False)
            MyBase.OnValueChanged(eventargs)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
