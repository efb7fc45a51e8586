' Stand-in for DevComponents DotNetBar: ribbon, bars and item panels, shown with MenuStrips.
Namespace DevComponents.DotNetBar
    ''' <summary>A panel showing its Items on a MenuStrip that fills it.</summary>
    Public Class ItemHostPanel
        Inherits Panel
        Implements IShortcutHost
        Protected ReadOnly Strip As New MenuStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.Flow, .BackColor = Color.Transparent}
        Public Sub New()
            Items = New SubItemsCollection(Nothing) With {.Changed = AddressOf Rebuild}
            Controls.Add(Strip)
        End Sub
        ' Controls placed on the panel show above its items' strip.
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot Strip Then Strip.SendToBack()
        End Sub
        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' LicenseKey, Style, DragDropSupport, ItemSpacing and AntiAlias are stored only; nothing
        ''' in this stub applies them.
        ''' </summary>
        Public Property LicenseKey As String
        Public Property Style As eDotNetBarStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property ItemSpacing As Integer
        Public Property AntiAlias As Boolean
        Public Property LayoutOrientation As eOrientation
            Get
                Return If(Strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, eOrientation.Vertical, eOrientation.Horizontal)
            End Get
            Set(ByVal value As eOrientation)
                Strip.LayoutStyle = If(value = eOrientation.Vertical, ToolStripLayoutStyle.VerticalStackWithOverflow, ToolStripLayoutStyle.Flow)
            End Set
        End Property
        Protected Overridable Sub Rebuild()
            For Each i In Items.List
                i.Host = AddressOf Rebuild
            Next
            ItemViews.Fill(Strip.Items, Items)
        End Sub
        Friend Overridable Function ProcessShortcut(ByVal keyData As Keys) As Boolean Implements IShortcutHost.ProcessShortcut
            Return Enabled AndAlso ItemViews.ProcessShortcut(Items, keyData)
        End Function
    End Class

    Public Class RibbonBar
        Inherits ItemHostPanel
        ''' <summary>
        ''' These styles, and TitleVisible, are stored only. No title is drawn, whereas the
        ''' library's ribbon bar shows its title beneath its items when TitleVisible is set.
        ''' </summary>
        Public ReadOnly Property BackgroundMouseOverStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle
        Public Property AutoOverflowEnabled As Boolean
        Public Property TitleVisible As Boolean
        Private ReadOnly _more As New ToolStripMenuItem("»")
        Private _fitted As String
        Public Sub New()
            AddHandler Strip.LayoutCompleted, Sub(s, e) If AutoOverflowEnabled AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf FitItems))
        End Sub
        Protected Overrides Sub Rebuild()
            MyBase.Rebuild()
            _fitted = Nothing
        End Sub
        ''' <summary>
        ''' With AutoOverflowEnabled the bar keeps one row: the items that don't fit its width (Mono's MenuStrip has
        ''' no overflow) go into a drop-down at its end, as the real bar pops up what it has no room for.
        ''' </summary>
        Private Sub FitItems()
            Dim views = Strip.Items.Cast(Of ToolStripItem)().Where(Function(v) v IsNot _more).Concat(_more.DropDownItems.Cast(Of ToolStripItem)()).ToList()
            Dim larghezza = Function(v As ToolStripItem) If(v.Available, v.GetPreferredSize(Size.Empty).Width + v.Margin.Horizontal, 0)
            Dim spazio = Strip.DisplayRectangle.Width
            Dim firma = spazio & String.Concat(views.Select(Function(v) If(v.Available, "1", "0")))
            If firma = _fitted OrElse spazio <= 0 Then Return
            _fitted = firma
            If views.Sum(larghezza) > spazio Then spazio -= larghezza(_more)
            Strip.SuspendLayout()
            Strip.Items.Clear() : _more.DropDownItems.Clear()
            Dim x = 0
            For Each v In views
                x += larghezza(v)
                If x <= spazio Then Strip.Items.Add(v) Else _more.DropDownItems.Add(v)
            Next
            If _more.DropDownItems.Count > 0 Then Strip.Items.Add(_more)
            Strip.ResumeLayout()
        End Sub
    End Class

    Public Class Bar
        Inherits ItemHostPanel
        Implements ISupportInitialize
        Public Sub New()
            Strip.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
            Strip.CanOverflow = True
        End Sub
        ''' <summary>
        ''' Stretch, CanDockTop and DockSide are stored only. The bar is placed like any panel and
        ''' is not docked by DockSide as in the library.
        ''' </summary>
        Public Property Stretch As Boolean
        Public Property CanDockTop As Boolean
        Public Property DockSide As eDockSide
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ItemPanel
        Inherits ItemHostPanel
    End Class

    Public Class RibbonPanel
        Inherits Panel
        ''' <summary>
        ''' The colour scheme and the three styles are stored but never drawn on the panel.
        ''' </summary>
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    Public Class SystemCaptionItemText
        Public Property MaximizeRibbonText As String
        Public Property MinimizeRibbonText As String
        Public Property QatAddItemText As String
        Public Property QatCustomizeMenuLabel As String
        Public Property QatCustomizeText As String
        Public Property QatDialogAddButton As String
        Public Property QatDialogCancelButton As String
        Public Property QatDialogCaption As String
        Public Property QatDialogCategoriesLabel As String
        Public Property QatDialogOkButton As String
        Public Property QatDialogPlacementCheckbox As String
        Public Property QatDialogRemoveButton As String
        Public Property QatPlaceAboveRibbonText As String
        Public Property QatPlaceBelowRibbonText As String
        Public Property QatRemoveItemText As String
    End Class

    ''' <summary>A ribbon tab: selecting it shows its Panel and hides the other tabs' panels.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem
        Implements IHasShortcuts
        Private _panel As RibbonPanel, _checked As Boolean
        Friend Ribbon As RibbonControl
        Public ReadOnly Property Shortcuts As New ShortcutsCollection Implements IHasShortcuts.Shortcuts
        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(ByVal value As RibbonPanel)
                _panel = value
                If Ribbon IsNot Nothing Then Ribbon.ApplySelection()
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                If value AndAlso Ribbon IsNot Nothing Then Ribbon.SelectedRibbonTabItem = Me
            End Set
        End Property
        Public Overrides Sub PerformClick()
            Checked = True
            MyBase.PerformClick()
        End Sub
        Protected Overrides Sub OnVisibleChanged()
            If Ribbon IsNot Nothing Then Ribbon.ApplySelection()
        End Sub
    End Class

    ''' <summary>
    ''' The ribbon: one MenuStrip at the top holds the quick-access items (the start button with its menu first)
    ''' and then the tabs; below it the selected tab's RibbonPanel fills the rest.
    ''' </summary>
    Public Class RibbonControl
        Inherits Panel
        Implements IShortcutHost
        Private ReadOnly _strip As New MenuStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .LayoutStyle = ToolStripLayoutStyle.Flow}
        Private _selected As RibbonTabItem
        Public Sub New()
            Items = New SubItemsCollection(Nothing) With {.Changed = AddressOf Rebuild}
            QuickToolbarItems = New SubItemsCollection(Nothing) With {.Changed = AddressOf Rebuild}
            Controls.Add(_strip)
        End Sub
        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property QuickToolbarItems As SubItemsCollection
        ''' <summary>
        ''' The strings in SystemText are never shown: this ribbon has no quick-access customise
        ''' menu or dialog, and no minimise or maximise command that would use them.
        ''' </summary>
        Public ReadOnly Property SystemText As New SystemCaptionItemText
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' CanCustomize, CaptionVisible, KeyTipsFont, Style and TabGroupHeight are stored only.
        ''' Here no key tips, caption or tab groups are drawn, unlike the library's ribbon.
        ''' </summary>
        Public Property CanCustomize As Boolean
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return _selected
            End Get
            Set(ByVal value As RibbonTabItem)
                _selected = value
                ApplySelection()
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _strip Then _strip.SendToBack() : ApplySelection()
        End Sub
        Private Function Tabs() As IEnumerable(Of RibbonTabItem)
            Return Items.List.OfType(Of RibbonTabItem)()
        End Function
        Private Sub Rebuild()
            Dim all As New List(Of BaseItem)(QuickToolbarItems.List)
            For Each t In Tabs()
                t.Ribbon = Me
            Next
            For Each i In all.Concat(Items.List)
                i.Host = AddressOf Rebuild
            Next
            ItemViews.Fill(_strip.Items, all)
            If all.Count > 0 AndAlso Items.Count > 0 Then _strip.Items.Add(New ToolStripSeparator)
            For Each i In Items.List
                _strip.Items.Add(i.View())
            Next
            ApplySelection()
        End Sub
        ''' <summary>Keeps the selected tab (or, failing that, the checked or first visible one) and shows only its panel.</summary>
        Friend Sub ApplySelection()
            Dim sel = _selected
            If sel Is Nothing OrElse Not sel.Visible Then sel = If(Tabs().FirstOrDefault(Function(t) t.Visible AndAlso t.Checked), Tabs().FirstOrDefault(Function(t) t.Visible))
            If sel Is Nothing Then Return
            _selected = sel
            For Each t In Tabs()
                Dim v = TryCast(t._view, ToolStripMenuItem)
                If v IsNot Nothing Then v.Checked = (t Is sel) : v.Font = New Font(v.Font, If(t Is sel, FontStyle.Bold Or FontStyle.Underline, FontStyle.Regular))
                If t.Panel IsNot Nothing AndAlso t IsNot sel Then t.Panel.Visible = False
            Next
            If sel.Panel IsNot Nothing Then sel.Panel.Visible = True : sel.Panel.BringToFront()
        End Sub
        Friend Function ProcessShortcut(ByVal keyData As Keys) As Boolean Implements IShortcutHost.ProcessShortcut
            Return Enabled AndAlso (ItemViews.ProcessShortcut(Items, keyData) OrElse ItemViews.ProcessShortcut(QuickToolbarItems, keyData))
        End Function
    End Class
End Namespace
