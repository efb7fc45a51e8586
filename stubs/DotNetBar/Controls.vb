' Stand-in for DevComponents DotNetBar: labels, buttons, text and combo boxes, check boxes, panels and lines on Windows Forms controls.
Namespace DevComponents.Editors
    ''' <summary>Settings of an input control's extra button; a visible custom button shows beside the text.</summary>
    Public Class InputButtonSettings
        Private _visible As Boolean, _image As Image, _enabled As Boolean = True
        Friend Changed As Action
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value : If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value : If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value : If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        ''' <summary>Keeps a small button docked right inside host in step with these settings.</summary>
        Friend Sub Attach(ByVal host As Control, ByVal click As Action)
            Dim b As New Button With {.Dock = DockStyle.Right, .Width = 22, .Visible = False, .FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default, .Text = "..."}
            AddHandler b.Click, Sub(s, e) click()
            host.Controls.Add(b)
            Changed = Sub()
                          b.Visible = _visible : b.Enabled = _enabled : b.Image = _image : b.Text = If(_image Is Nothing, "...", "")
                      End Sub
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar
    ''' <summary>A label; its text markup shows as plain text.</summary>
    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property ImagePosition As eImagePosition
        Public Property TextOrientation As eOrientation
        Public Property WordWrap As Boolean
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property ImageTextSpacing As Integer
        Private _align As StringAlignment, _lineAlign As StringAlignment = StringAlignment.Center
        Public Property TextAlignment As StringAlignment
            Get
                Return _align
            End Get
            Set(ByVal value As StringAlignment)
                _align = value : SetAlign()
            End Set
        End Property
        Public Property TextLineAlignment As StringAlignment
            Get
                Return _lineAlign
            End Get
            Set(ByVal value As StringAlignment)
                _lineAlign = value : SetAlign()
            End Set
        End Property
        Private Sub SetAlign()
            Dim a() As ContentAlignment
            Select Case _lineAlign
                Case StringAlignment.Near : a = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight}
                Case StringAlignment.Far : a = {ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
                Case Else : a = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}
            End Select
            TextAlign = a(CInt(_align))
        End Sub
        Public Sub New()
            SetAlign()
        End Sub
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
    End Class

    ''' <summary>A button; with sub-items and AutoExpandOnClick a click also opens them as a menu.</summary>
    Public Class ButtonX
        Inherits Button
        Implements IShortcutHost
        Private ReadOnly _menu As New ContextMenuStrip
        Public Sub New()
            SubItems = New SubItemsCollection(Nothing)
        End Sub
        Public ReadOnly Property SubItems As SubItemsCollection
        Public ReadOnly Property Shortcuts As New ShortcutsCollection
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' HoverImage, PressedImage, DisabledImage and ImageAlt are only stored, so the button
        ''' never swaps its image on hover, press or disable as the library's ButtonX does.
        ''' </summary>
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public Property DisabledImage As Image
        Public Property ImageAlt As Image
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImagePosition As eImagePosition
        Public Property ImageTextSpacing As Integer
        Public Property Shape As Object
        Public Property FocusCuesEnabled As Boolean
        Public Property PopupSide As ePopupSide
        Public Property TextAlignment As eButtonTextAlignment
        Public Property ImageFixedSize As Size
        Public Property AutoExpandOnClick As Boolean
        Private ReadOnly _tip As New ToolTip
        Private _tooltip As String
        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(ByVal value As String)
                _tooltip = value : _tip.SetToolTip(Me, Markup.Plain(value))
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If AutoExpandOnClick AndAlso SubItems.Count > 0 Then
                ItemViews.Fill(_menu.Items, SubItems)
                _menu.Show(Me, New Point(0, Height))
            End If
        End Sub
        Friend Function ProcessShortcut(ByVal keyData As Keys) As Boolean Implements IShortcutHost.ProcessShortcut
            If Not Enabled OrElse Not Shortcuts.Contains(CType(keyData, eShortcut)) Then Return False
            PerformClick() : Return True
        End Function
    End Class

    ''' <summary>A panel that also shows its Text in the middle.</summary>
    Public Class PanelEx
        Inherits Panel
        ''' <summary>
        ''' Of these styles only Style.Alignment is read (in OnPaint); their colours and borders
        ''' never reach the panel, while the library paints the panel from them.
        ''' </summary>
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property StyleMouseDown As New ItemStyle
        Public ReadOnly Property StyleMouseOver As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Markup.Plain(value) : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Dim align = If(Style.Alignment = StringAlignment.Near, TextFormatFlags.Left, If(Style.Alignment = StringAlignment.Far, TextFormatFlags.Right, TextFormatFlags.HorizontalCenter))
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, align Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class ExpandedChangeEventArgs
        Inherits EventArgs
        Public Sub New(ByVal newExpandedValue As Boolean)
            Me.NewExpandedValue = newExpandedValue
        End Sub
        Public ReadOnly Property NewExpandedValue As Boolean
    End Class
    Public Delegate Sub ExpandChangeEventHandler(ByVal sender As Object, ByVal e As ExpandedChangeEventArgs)

    ''' <summary>A panel with a title bar; clicking the title collapses it to the title (or expands it again).</summary>
    Public Class ExpandablePanel
        Inherits Panel
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 26, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = Color.LightSteelBlue, .Cursor = Cursors.Hand}
        Private _expanded As Boolean = True, _fullSize As Size
        Public Sub New()
            Controls.Add(_title)
            AddHandler _title.Click, Sub(s, e) Expanded = Not Expanded
        End Sub
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle
        Public ReadOnly Property TitleStyleMouseDown As New ItemStyle
        Public Property CanvasColor As Color
        Public Property DisabledBackColor As Color
        Public Property ButtonImageCollapse As Image
        Public Property ButtonImageExpand As Image
        ''' <summary>
        ''' AnimationTime is only stored: collapsing and expanding resize the panel at once instead
        ''' of animating as in the library.
        ''' </summary>
        Public Property AnimationTime As Integer
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property ExpandedBounds As Rectangle
        Public Property CollapseDirection As eCollapseDirection
        Public Property ExpandButtonAlignment As eTitleButtonAlignment
        Public Property HideControlsWhenCollapsed As Boolean
        Public Property MarkupUsesStyleAlignment As Boolean
        Public Event ExpandedChanged As ExpandChangeEventHandler
        Public Property TitleText As String
            Get
                Return _title.Text
            End Get
            Set(ByVal value As String)
                _title.Text = Markup.Plain(value)
            End Set
        End Property
        Public Property TitleHeight As Integer
            Get
                Return _title.Height
            End Get
            Set(ByVal value As Integer)
                _title.Height = value
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _title Then _title.SendToBack()
        End Sub
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(ByVal value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                Dim horizontal = (CollapseDirection = eCollapseDirection.LeftToRight OrElse CollapseDirection = eCollapseDirection.RightToLeft)
                If Not value Then
                    _fullSize = Size
                    If horizontal Then Width = _title.Height Else Height = _title.Height
                Else
                    Dim full = If(ExpandedBounds.IsEmpty, _fullSize, ExpandedBounds.Size)
                    If Not full.IsEmpty Then
                        If horizontal Then Width = full.Width Else Height = full.Height
                    End If
                End If
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs(value))
            End Set
        End Property
    End Class

    Public Class ExpandableSplitter
        Inherits Splitter
        Public Property BackColor2 As Color
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        ''' <summary>
        ''' ExpandableControl and all the colour properties below are only stored: clicking this
        ''' splitter never collapses that control and the grip is drawn as a plain Splitter, unlike
        ''' the library, where the splitter's grip collapses and restores ExpandableControl.
        ''' </summary>
        Public Property ExpandableControl As Control
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>A button that opens its Items as a menu; a click on an item raises ItemClick with the item as sender.</summary>
    Public Class RadialMenu
        Inherits Button
        Private ReadOnly _menu As New ContextMenuStrip
        Private ReadOnly _hooked As New HashSet(Of BaseItem)
        Public Sub New()
            Items = New SubItemsCollection(Nothing) With {.Changed = AddressOf Hook}
        End Sub
        Public ReadOnly Property Items As SubItemsCollection
        ''' <summary>
        ''' Diameter is ignored: the items open as a plain dropdown list under the button rather
        ''' than in a circle as in the library's radial menu.
        ''' </summary>
        Public Property Diameter As Integer
        Public Event ItemClick As EventHandler
        Private Sub Hook()
            For Each i In Items.List
                If _hooked.Add(i) Then AddHandler i.Click, Sub(s, e) RaiseEvent ItemClick(s, e)
            Next
        End Sub
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            ItemViews.Fill(_menu.Items, Items)
            _menu.Show(Me, New Point(0, Height))
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Class TextBoxX
        Inherits TextBox
        Public Sub New()
            ButtonCustom.Attach(Me, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty))
            ButtonCustom2.Attach(Me, Sub() RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty))
        End Sub
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New Editors.InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As New Editors.InputButtonSettings
        Public Property FocusHighlightEnabled As Boolean
        Public Property FocusHighlightColor As Color
        ''' <summary>
        ''' WatermarkText and WatermarkColor are only stored, so an empty box shows no hint text,
        ''' while the library draws the watermark while the box is empty; FocusHighlightEnabled
        ''' likewise does not recolour the box on focus.
        ''' </summary>
        Public Property WatermarkText As String
        Public Property WatermarkColor As Color
        Public Property DisabledBackColor As Color
        Public Property PreventEnterBeep As Boolean
        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle
        Public Property FocusHighlightEnabled As Boolean
        Public Property FocusCuesEnabled As Boolean
        Public Property WatermarkText As String
        Public Property WatermarkColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        ''' <summary>
        ''' DropDownColumns and DropDownColumnsHeaders are ignored; OnDrawItem below draws one text
        ''' per item, where the library can show several columns in the dropdown.
        ''' </summary>
        Public Property DropDownColumns As String
        Public Property DropDownColumnsHeaders As String
        ' The forms set an owner-drawn mode and draw nothing themselves: the control draws each item's text.
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A check box; with the RadioButton style checking it unchecks the radio-style boxes beside it.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Private _cbStyle As eCheckBoxStyle
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property CheckValue As Object
        Public Property CheckSignSize As Size
        Public Property CheckBoxPosition As eCheckBoxPosition
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property
        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _cbStyle
            End Get
            Set(ByVal value As eCheckBoxStyle)
                _cbStyle = value : AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If _cbStyle = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Checked AndAlso _cbStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckBoxX)()
                    If c IsNot Me AndAlso c._cbStyle = eCheckBoxStyle.RadioButton Then c.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class GroupPanel
        Inherits GroupBox
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public Property IsShadowEnabled As Boolean
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
    End Class

    ''' <summary>A horizontal (or vertical) line in the fore colour.</summary>
    Public Class Line
        Inherits Control
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub
        Public Property VerticalLine As Boolean
        Public Property Thickness As Integer = 1
        Public Property DashStyle As Drawing2D.DashStyle
        ''' <summary>
        ''' StartLineCap is ignored and the line is drawn with default caps, unlike the library's
        ''' Line, which draws the chosen end shape.
        ''' </summary>
        Public Property StartLineCap As eLineEndType
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(ForeColor, Math.Max(1, Thickness)) With {.DashStyle = DashStyle}
                If VerticalLine Then e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height) Else e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
            End Using
        End Sub
    End Class

    ''' <summary>Shows Value as a filled arc (0 to 100).</summary>
    Public Class CircularProgress
        Inherits Control
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub
        Private _value As Integer
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ProgressColor As Color = Color.SteelBlue
        Public Property Style As eDotNetBarStyle
        Public Property ProgressTextVisible As Boolean
        ''' <summary>
        ''' ProgressBarType is ignored: OnPaint always draws a filled pie, whatever style the
        ''' library's types would give.
        ''' </summary>
        Public Property ProgressBarType As eCircularProgressType
        Public Property ProgressTextColor As Color
        Public Property ProgressTextFormat As String = "{0}%"
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim d = Math.Max(1, Math.Min(Width, Height) - 4)
            Using b As New SolidBrush(ProgressColor)
                e.Graphics.FillPie(b, (Width - d) \ 2, (Height - d) \ 2, d, d, -90, Math.Max(0, Math.Min(100, _value)) * 3.6F)
            End Using
            If ProgressTextVisible Then TextRenderer.DrawText(e.Graphics, String.Format(ProgressTextFormat, _value), Font, ClientRectangle, If(ProgressTextColor.IsEmpty, ForeColor, ProgressTextColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        ''' <summary>
        ''' TextVisible is only stored; no percentage text is drawn on the bar, as the library's
        ''' ProgressBarX does when it is set.
        ''' </summary>
        Public Property TextVisible As Boolean
        Public Property ProgressType As eProgressItemType
            Get
                Return If(MyBase.Style = ProgressBarStyle.Marquee, eProgressItemType.Marquee, eProgressItemType.Standard)
            End Get
            Set(ByVal value As eProgressItemType)
                MyBase.Style = If(value = eProgressItemType.Marquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks)
            End Set
        End Property
    End Class

    Public Class ReflectionImage
        Inherits PictureBox
        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' ReflectionEnabled is only stored; the picture is shown without the mirrored reflection
        ''' the library's control draws under it.
        ''' </summary>
        Public Property ReflectionEnabled As Boolean
    End Class

    ''' <summary>
    ''' Draws its text as a plain LabelX does, without the reflection the library's ReflectionLabel
    ''' adds.
    ''' </summary>
    Public Class ReflectionLabel
        Inherits LabelX
    End Class

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    Public Class DataGridViewDoubleInputCell
        Inherits DataGridViewTextBoxCell
    End Class

    Public Class DataGridViewDoubleInputColumn
        Inherits DataGridViewTextBoxColumn
    End Class
End Namespace
