' Stand-in for DevComponents DotNetBar: tab controls and the wizard, on panels with a ToolStrip of tab buttons.
Namespace DevComponents.DotNetBar
    ''' <summary>A panel with a strip of tab buttons at the top; the selected tab's page fills the rest.</summary>
    Public MustInherit Class TabHostBase
        Inherits Panel
        Protected ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
        Private _index As Integer = -1
        Public Sub New()
            Controls.Add(Strip)
        End Sub
        Protected MustOverride Function TabCount() As Integer
        Protected MustOverride Function PageOf(ByVal index As Integer) As Control
        Protected MustOverride Function ButtonOf(ByVal index As Integer) As ToolStripButton
        ''' <summary>
        ''' SelectedTabFont is only stored in this stub and is never applied to a tab button,
        ''' whereas DotNetBar's TabControl draws the selected tab's text in this font.
        ''' </summary>
        Public Property SelectedTabFont As Font
        Public Property TabsVisible As Boolean
            Get
                Return Strip.Visible
            End Get
            Set(ByVal value As Boolean)
                Strip.Visible = value
            End Set
        End Property
        Public Property SelectedTabIndex As Integer
            Get
                Return _index
            End Get
            Set(ByVal value As Integer)
                _index = value : ShowSelected()
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot Strip Then Strip.SendToBack() : ShowSelected()
        End Sub
        ' The designer attaches the pages to their tabs after adding them: show the selected one once built.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowSelected()
        End Sub
        Protected Sub RebuildStrip()
            Strip.Items.Clear()
            For i = 0 To TabCount() - 1
                Dim b = ButtonOf(i), k = i
                RemoveHandler b.Click, AddressOf TabClicked
                AddHandler b.Click, AddressOf TabClicked
                b.Tag = k
                Strip.Items.Add(b)
            Next
            If _index < 0 AndAlso TabCount() > 0 Then _index = 0
            ShowSelected()
        End Sub
        Private Sub TabClicked(ByVal sender As Object, ByVal e As EventArgs)
            SelectedTabIndex = CInt(DirectCast(sender, ToolStripItem).Tag)
        End Sub
        Protected Sub ShowSelected()
            For i = 0 To TabCount() - 1
                Dim p = PageOf(i), b = ButtonOf(i)
                b.Checked = (i = _index)
                If p IsNot Nothing Then p.Visible = (i = _index) : If i = _index Then p.BringToFront()
            Next
        End Sub
    End Class

    Public Class TabItem
        Inherits Component
        Friend ReadOnly Button As New ToolStripButton
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property AttachedControl As TabControlPanel
        Public Property Name As String
        Public Property TextColor As Color
        Public Property Text As String
            Get
                Return Button.Text
            End Get
            Set(ByVal value As String)
                Button.Text = Markup.Plain(value)
            End Set
        End Property
        Public Property Image As Image
            Get
                Return Button.Image
            End Get
            Set(ByVal value As Image)
                Button.Image = value
            End Set
        End Property
    End Class

    Public Class TabsCollection
        Inherits List(Of TabItem)
        Friend Changed As Action
        Public Shadows Sub Add(ByVal item As TabItem)
            MyBase.Add(item) : Changed()
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property DisabledBackColor As Color
        Public Property TabItem As TabItem
    End Class

    Public Class TabControl
        Inherits TabHostBase
        Implements ISupportInitialize
        Public Sub New()
            Tabs = New TabsCollection With {.Changed = AddressOf RebuildStrip}
        End Sub
        Public ReadOnly Property Tabs As TabsCollection
        ''' <summary>
        ''' CanReorderTabs is only stored here, and the ToolStrip buttons cannot be dragged, whereas
        ''' in DotNetBar's TabControl this setting lets the user drag tabs into a new order.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType
        Public Property SelectedTab As TabItem
            Get
                Return If(SelectedTabIndex >= 0 AndAlso SelectedTabIndex < Tabs.Count, Tabs(SelectedTabIndex), Nothing)
            End Get
            Set(ByVal value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property
        Protected Overrides Function TabCount() As Integer
            Return Tabs.Count
        End Function
        Protected Overrides Function PageOf(ByVal index As Integer) As Control
            Return Tabs(index).AttachedControl
        End Function
        Protected Overrides Function ButtonOf(ByVal index As Integer) As ToolStripButton
            Return Tabs(index).Button
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Friend ReadOnly Button As New ToolStripButton
        Public Property AttachedControl As SuperTabControlPanel
        Public Property PredefinedColor As eTabItemColor
        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            Button.Text = Markup.Plain(Text) : Button.Available = Visible : Button.Enabled = Enabled
        End Sub
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value : UpdateView()
            End Set
        End Property
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    Public Class SuperTabControlBoxItem
        Inherits BaseItem
    End Class

    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New SuperTabControlBoxItem
        Public ReadOnly Property MenuBox As New SuperTabControlBoxItem
    End Class

    Public Class SuperTabControl
        Inherits TabHostBase
        Implements ISupportInitialize
        Public Sub New()
            Tabs = New SubItemsCollection(Nothing) With {.Changed = AddressOf RebuildStrip}
        End Sub
        Public ReadOnly Property Tabs As SubItemsCollection
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' ReorderTabsEnabled is only stored here, and the tabs keep the order of Tabs, whereas
        ''' DotNetBar's SuperTabControl lets the user drag tabs into a new order when this is set.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabFont As Font
        Private Function TabList() As List(Of SuperTabItem)
            Return Tabs.List.OfType(Of SuperTabItem)().ToList()
        End Function
        Protected Overrides Function TabCount() As Integer
            Return TabList().Count
        End Function
        Protected Overrides Function PageOf(ByVal index As Integer) As Control
            Return TabList()(index).AttachedControl
        End Function
        Protected Overrides Function ButtonOf(ByVal index As Integer) As ToolStripButton
            Return TabList()(index).Button
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class WizardCancelPageChangeEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal oldPage As WizardPage, ByVal newPage As WizardPage)
            Me.OldPage = oldPage : Me.NewPage = newPage
        End Sub
        Public ReadOnly Property OldPage As WizardPage
        Public ReadOnly Property NewPage As WizardPage
    End Class
    Public Delegate Sub WizardCancelPageChangeEventHandler(ByVal sender As Object, ByVal e As WizardCancelPageChangeEventArgs)

    Public Class WizardPage
        Inherits Panel
        Private _back, _next, _cancel, _finish As eWizardButtonState
        Friend Owner As Wizard
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property InteriorPage As Boolean = True
        Public Property AntiAlias As Boolean
        Public Property PageDescription As String
        Public Property PageTitle As String
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Event NextButtonClick As CancelEventHandler
        Public Event CancelButtonClick As CancelEventHandler
        Public Event FinishButtonClick As CancelEventHandler
        Public Property BackButtonVisible As eWizardButtonState
            Get
                Return _back
            End Get
            Set(ByVal value As eWizardButtonState)
                _back = value : Changed()
            End Set
        End Property
        Public Property NextButtonVisible As eWizardButtonState
            Get
                Return _next
            End Get
            Set(ByVal value As eWizardButtonState)
                _next = value : Changed()
            End Set
        End Property
        Public Property CancelButtonVisible As eWizardButtonState
            Get
                Return _cancel
            End Get
            Set(ByVal value As eWizardButtonState)
                _cancel = value : Changed()
            End Set
        End Property
        Public Property FinishButtonEnabled As eWizardButtonState
            Get
                Return _finish
            End Get
            Set(ByVal value As eWizardButtonState)
                _finish = value : Changed()
            End Set
        End Property
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.UpdateButtons()
        End Sub
        Friend Function RaiseNext() As Boolean
            Dim e As New CancelEventArgs : RaiseEvent NextButtonClick(Me, e) : Return Not e.Cancel
        End Function
        Friend Function RaiseCancel() As Boolean
            Dim e As New CancelEventArgs : RaiseEvent CancelButtonClick(Me, e) : Return Not e.Cancel
        End Function
        Friend Function RaiseFinish() As Boolean
            Dim e As New CancelEventArgs : RaiseEvent FinishButtonClick(Me, e) : Return Not e.Cancel
        End Function
    End Class

    Public Class WizardPageCollection
        Inherits List(Of WizardPage)
        Friend Changed As Action
        Public Shadows Sub AddRange(ByVal pages As WizardPage())
            MyBase.AddRange(pages) : Changed()
        End Sub
    End Class

    ''' <summary>Pages shown one at a time under a title header, with Back, Next, Finish, Cancel and Help buttons at the bottom.</summary>
    Public Class Wizard
        Inherits UserControl
        Private ReadOnly _header As New Panel With {.Dock = DockStyle.Top, .Height = 60, .BackColor = Color.White}
        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly _desc As New Label With {.Dock = DockStyle.Fill}
        Private ReadOnly _footer As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Private ReadOnly _btnHelp As New Button With {.Text = "Help"}, _btnCancel As New Button With {.Text = "Cancel"}, _btnFinish As New Button With {.Text = "Finish"}
        Private ReadOnly _btnNext As New Button With {.Text = "Next >"}, _btnBack As New Button With {.Text = "< Back"}
        Private _index As Integer = -1
        Public Sub New()
            _header.Controls.Add(_desc) : _header.Controls.Add(_title)
            _footer.Controls.AddRange({_btnHelp, _btnCancel, _btnFinish, _btnNext, _btnBack})
            Controls.Add(_header) : Controls.Add(_footer)
            WizardPages = New WizardPageCollection With {.Changed = AddressOf PagesChanged}
            ' The Help button gets no Click handler, and this class declares no HelpButtonClick
            ' event, so clicking Help does nothing in this stub, whereas DotNetBar's Wizard raises
            ' HelpButtonClick.
            AddHandler _btnNext.Click, Sub(s, e) Navigate(_index + 1, True)
            AddHandler _btnBack.Click, Sub(s, e) Navigate(_index - 1, False)
            AddHandler _btnFinish.Click, Sub(s, e) Finish()
            AddHandler _btnCancel.Click, Sub(s, e) Cancel()
        End Sub
        Public ReadOnly Property WizardPages As WizardPageCollection
        Public ReadOnly Property FooterStyle As New ElementStyle
        Public ReadOnly Property HeaderStyle As New ElementStyle
        Public Property FinishButtonTabIndex As Integer
        Public Property HeaderCaptionFont As Font
        Public Property HeaderDescriptionFont As Font
        Public Property HeaderDescriptionIndent As Integer
        Public Property LicenseKey As String
        Public Property FinishButtonCausesValidation As Boolean
        Public Property NextButtonCausesValidation As Boolean
        Public Property FormAcceptButton As eWizardFormAcceptButton
        Public Event CancelButtonClick As CancelEventHandler
        Public Event FinishButtonClick As CancelEventHandler
        Public Event WizardPageChanging As WizardCancelPageChangeEventHandler
        Public Property BackButtonText As String
            Get
                Return _btnBack.Text
            End Get
            Set(ByVal value As String)
                _btnBack.Text = value
            End Set
        End Property
        Public Property NextButtonText As String
            Get
                Return _btnNext.Text
            End Get
            Set(ByVal value As String)
                _btnNext.Text = value
            End Set
        End Property
        Public Property FinishButtonText As String
            Get
                Return _btnFinish.Text
            End Get
            Set(ByVal value As String)
                _btnFinish.Text = value
            End Set
        End Property
        Public Property CancelButtonText As String
            Get
                Return _btnCancel.Text
            End Get
            Set(ByVal value As String)
                _btnCancel.Text = value
            End Set
        End Property
        Public Property HelpButtonText As String
            Get
                Return _btnHelp.Text
            End Get
            Set(ByVal value As String)
                _btnHelp.Text = value
            End Set
        End Property
        Public Property HelpButtonVisible As Boolean
            Get
                Return _btnHelp.Visible
            End Get
            Set(ByVal value As Boolean)
                _btnHelp.Visible = value
            End Set
        End Property
        Public ReadOnly Property SelectedPage As WizardPage
            Get
                Return If(_index >= 0 AndAlso _index < WizardPages.Count, WizardPages(_index), Nothing)
            End Get
        End Property
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is WizardPage Then _header.SendToBack() : _footer.SendToBack() : e.Control.Dock = DockStyle.Fill : ShowPage()
        End Sub
        Private Sub PagesChanged()
            For Each p In WizardPages
                p.Owner = Me
                If Not Controls.Contains(p) Then Controls.Add(p)
            Next
            If _index < 0 AndAlso WizardPages.Count > 0 Then _index = 0
            ShowPage()
        End Sub
        Private Sub ShowPage()
            For i = 0 To WizardPages.Count - 1
                WizardPages(i).Visible = (i = _index)
            Next
            Dim p = SelectedPage
            If p Is Nothing Then Return
            p.BringToFront()
            _title.Text = Markup.Plain(p.PageTitle) : _desc.Text = Markup.Plain(p.PageDescription)
            _header.Visible = p.InteriorPage
            UpdateButtons()
        End Sub
        Friend Sub UpdateButtons()
            Dim p = SelectedPage
            If p Is Nothing Then Return
            Dim last = (_index = WizardPages.Count - 1)
            _btnBack.Visible = State(p.BackButtonVisible, True) : _btnBack.Enabled = _index > 0
            _btnNext.Visible = State(p.NextButtonVisible, True) : _btnNext.Enabled = Not last
            _btnCancel.Visible = State(p.CancelButtonVisible, True)
            _btnFinish.Enabled = State(p.FinishButtonEnabled, last)
        End Sub
        Private Shared Function State(ByVal s As eWizardButtonState, ByVal auto As Boolean) As Boolean
            Return If(s = eWizardButtonState.Auto, auto, s = eWizardButtonState.True)
        End Function
        Private Sub Navigate(ByVal index As Integer, ByVal forward As Boolean)
            If index < 0 OrElse index >= WizardPages.Count Then Return
            Dim oldPage = SelectedPage
            If forward AndAlso oldPage IsNot Nothing AndAlso Not oldPage.RaiseNext() Then Return
            Dim e As New WizardCancelPageChangeEventArgs(oldPage, WizardPages(index))
            RaiseEvent WizardPageChanging(Me, e)
            If e.Cancel Then Return
            _index = index : ShowPage()
        End Sub
        Private Sub Finish()
            Dim p = SelectedPage
            If p IsNot Nothing AndAlso Not p.RaiseFinish() Then Return
            RaiseEvent FinishButtonClick(Me, New CancelEventArgs)
        End Sub
        Private Sub Cancel()
            Dim p = SelectedPage
            If p IsNot Nothing AndAlso Not p.RaiseCancel() Then Return
            RaiseEvent CancelButtonClick(Me, New CancelEventArgs)
        End Sub
    End Class
End Namespace
