' Stand-in for DevComponents DotNetBar: non-visual components (tooltips, balloons, focus highlighter, style manager).
Namespace DevComponents.DotNetBar
    Public Class StyleManager
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' These are stored only; unlike DotNetBar's StyleManager, no control is restyled.
        ''' </summary>
        Public Property ManagerColorTint As Color
        Public Property ManagerStyle As eStyle
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

    Public Class SuperTooltipInfo
        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor)
            ' Both images are ignored, as are the custom size and footer visibility passed to the
            ' longer constructor.
            Me.HeaderText = headerText : Me.FooterText = footerText : Me.BodyText = bodyText : Me.Color = color
        End Sub
        Public Sub New(ByVal headerText As String, ByVal footerText As String, ByVal bodyText As String, ByVal bodyImage As Image, ByVal footerImage As Image, ByVal color As eTooltipColor, ByVal customSize As Boolean, ByVal footerVisible As Boolean, ByVal size As Size)
            Me.New(headerText, footerText, bodyText, bodyImage, footerImage, color)
        End Sub
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property Color As eTooltipColor
        Friend Function Plain() As String
            Dim parts As New List(Of String)
            For Each s In {HeaderText, BodyText, FooterText}
                If Not String.IsNullOrEmpty(s) Then parts.Add(Markup.Plain(s).Trim)
            Next
            Return String.Join(vbCrLf, parts)
        End Function
    End Class

    ''' <summary>Shows the header, body and footer texts as an ordinary tooltip; on ribbon items they become the item tooltip.</summary>
    Public Class SuperTooltip
        Inherits Component
        Private ReadOnly _tip As New ToolTip
        Public Property DefaultTooltipSettings As SuperTooltipInfo
        Public Property LicenseKey As String
        Public Property DelayTooltipHideDuration As Integer
        Public Sub SetSuperTooltip(ByVal target As Object, ByVal info As SuperTooltipInfo)
            Dim text As String = If(info Is Nothing, Nothing, info.Plain())
            If TypeOf target Is Control Then
                _tip.SetToolTip(DirectCast(target, Control), text)
            ElseIf TypeOf target Is BaseItem Then
                DirectCast(target, BaseItem).Tooltip = text
            End If
        End Sub
    End Class

    ''' <summary>Shows the caption and text of a control in a balloon when the control gets the focus.</summary>
    Public Class BalloonTip
        Inherits Component
        Private ReadOnly _captions As New Dictionary(Of Control, String)
        Private ReadOnly _texts As New Dictionary(Of Control, String)
        Private ReadOnly _tip As New ToolTip With {.IsBalloon = True}
        ''' <summary>
        ''' CaptionImage, CaptionIcon, AlertAnimation, Style and BalloonFocus are stored but not
        ''' used when the balloon shows.
        ''' </summary>
        Public Property CaptionImage As Image
        Public Property CaptionIcon As Icon
        Public Property AlertAnimation As eAlertAnimation
        Public Property AutoCloseTimeOut As Integer
        Public Property ShowBalloonOnFocus As Boolean
        Public Property BalloonFocus As Boolean
        Public Property Enabled As Boolean = True
        Public Property Style As eBallonStyle
        Public Sub SetBalloonCaption(ByVal c As Control, ByVal caption As String)
            _captions(c) = caption : Hook(c)
        End Sub
        Public Sub SetBalloonText(ByVal c As Control, ByVal text As String)
            _texts(c) = text : Hook(c)
        End Sub
        Private Sub Hook(ByVal c As Control)
            RemoveHandler c.Enter, AddressOf OnEnter
            AddHandler c.Enter, AddressOf OnEnter
        End Sub
        Private Sub OnEnter(ByVal sender As Object, ByVal e As EventArgs)
            If Not Enabled OrElse Not ShowBalloonOnFocus Then Return
            Dim c = DirectCast(sender, Control), cap As String = Nothing, txt As String = Nothing
            _captions.TryGetValue(c, cap) : _texts.TryGetValue(c, txt)
            _tip.ToolTipTitle = Markup.Plain(cap)
            _tip.Show(If(String.IsNullOrEmpty(txt), " ", Markup.Plain(txt)), c, 0, c.Height, If(AutoCloseTimeOut > 0, AutoCloseTimeOut * 1000, 5000))
        End Sub
    End Class

    ''' <summary>A small alert window with a caption and a text, closed after AutoCloseTimeOut seconds when AutoClose is set.</summary>
    Public Class Balloon
        Inherits Form
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = 40, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly _body As New Label With {.Dock = DockStyle.Fill}
        Private WithEvents _timer As New Timer
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow : ShowInTaskbar = False : TopMost = True
            StartPosition = FormStartPosition.Manual : Size = New Size(300, 150) : BackColor = Color.LightYellow
            Controls.Add(_body) : Controls.Add(_caption)
        End Sub
        Public Property Style As eBallonStyle
        ''' <summary>
        ''' AlertAnimation and Style are ignored here; the window simply appears.
        ''' </summary>
        Public Property AlertAnimation As eAlertAnimation
        Public Property AutoClose As Boolean
        Public Property AutoCloseTimeOut As Integer
        Public Property CaptionImage As Image
            Get
                Return _caption.Image
            End Get
            Set(ByVal value As Image)
                _caption.Image = value
            End Set
        End Property
        Public Property CaptionText As String
            Get
                Return _caption.Text
            End Get
            Set(ByVal value As String)
                _caption.Text = value
            End Set
        End Property
        Public Property CaptionColor As Color
            Get
                Return _caption.ForeColor
            End Get
            Set(ByVal value As Color)
                _caption.ForeColor = value
            End Set
        End Property
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            _body.Text = Text
        End Sub
        Public Sub AutoResize()
            Using g = CreateGraphics()
                Dim sz = g.MeasureString(Text & vbCrLf & CaptionText, Font, 280)
                Height = Math.Max(120, CInt(sz.Height) + 80)
            End Using
        End Sub
        ''' <summary>Shows the balloon at the top right of the owner's screen area.</summary>
        Public Overloads Sub Show(ByVal referenceItem As Object, ByVal balloonFocus As Boolean)
            Dim area = If(Owner IsNot Nothing, Owner.Bounds, Screen.PrimaryScreen.WorkingArea)
            Location = New Point(area.Right - Width - 20, area.Top + 60)
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then _timer.Interval = AutoCloseTimeOut * 1000 : _timer.Start()
            MyBase.Show()
        End Sub
        Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            _timer.Stop() : Close()
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Validator
    ''' <summary>Gives a control a highlight back colour while it has the focus.</summary>
    Public Class Highlighter
        Inherits Component
        Private ReadOnly _colors As New Dictionary(Of Control, eHighlightColor)
        Private ReadOnly _saved As New Dictionary(Of Control, Color)
        Public Property LicenseKey As String
        Public Property FocusHighlightColor As eHighlightColor = eHighlightColor.Blue
        Public Sub SetHighlightOnFocus(ByVal c As Control, ByVal value As Boolean)
            RemoveHandler c.Enter, AddressOf OnEnter : RemoveHandler c.Leave, AddressOf OnLeave
            If value Then AddHandler c.Enter, AddressOf OnEnter : AddHandler c.Leave, AddressOf OnLeave
        End Sub
        Public Sub SetHighlightColor(ByVal c As Control, ByVal color As eHighlightColor)
            _colors(c) = color
        End Sub
        Private Sub OnEnter(ByVal sender As Object, ByVal e As EventArgs)
            Dim c = DirectCast(sender, Control), hc As eHighlightColor = FocusHighlightColor
            _colors.TryGetValue(c, hc)
            _saved(c) = c.BackColor
            ' Every colour other than Gray and None gives the same LightCyan back colour here.
            c.BackColor = If(hc = eHighlightColor.Gray, Color.Gainsboro, If(hc = eHighlightColor.None, c.BackColor, Color.LightCyan))
        End Sub
        Private Sub OnLeave(ByVal sender As Object, ByVal e As EventArgs)
            Dim c = DirectCast(sender, Control), bc As Color
            If _saved.TryGetValue(c, bc) Then c.BackColor = bc : _saved.Remove(c)
        End Sub
    End Class
End Namespace
