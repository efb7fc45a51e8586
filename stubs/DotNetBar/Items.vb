' Stand-in for DevComponents DotNetBar: items (buttons, labels, containers) shown as ToolStrip menu items.
Namespace DevComponents.DotNetBar
    Public Class ShortcutsCollection
        Inherits List(Of eShortcut)
    End Class

    ''' <summary>Sub-items of an item or of an item host; every change rebuilds what shows them.</summary>
    Public Class SubItemsCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of BaseItem)
        Private ReadOnly _owner As BaseItem
        Friend Changed As Action
        Friend Sub New(ByVal owner As BaseItem)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As BaseItem
            Get
                Return _list(index)
            End Get
        End Property
        ''' <summary>The item with this name; an unknown name throws.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As BaseItem
            Get
                For Each i In _list
                    If String.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase) Then Return i
                Next
                Throw New ArgumentException("No item named " & name)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public Function Contains(ByVal item As BaseItem) As Boolean
            Return _list.Contains(item)
        End Function
        Public Sub Add(ByVal item As BaseItem)
            _list.Add(item) : item.Parent = _owner : OnChanged()
        End Sub
        Public Sub AddRange(ByVal items As BaseItem())
            For Each i In items
                _list.Add(i) : i.Parent = _owner
            Next
            OnChanged()
        End Sub
        Public Sub Remove(ByVal item As BaseItem)
            _list.Remove(item) : OnChanged()
        End Sub
        Public Sub Clear()
            _list.Clear() : OnChanged()
        End Sub
        Private Sub OnChanged()
            If _owner IsNot Nothing Then _owner.OnSubItemsChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
        Friend ReadOnly Property List As List(Of BaseItem)
            Get
                Return _list
            End Get
        End Property
    End Class

    ''' <summary>
    ''' An item: its Text, Image, Visible, Enabled and Checked show on a ToolStripItem (its view) that the
    ''' host control creates; clicking the view raises Click, and pressing it twice quickly DoubleClick.
    ''' </summary>
    Public Class BaseItem
        Inherits Component
        Private _text As String = "", _visible As Boolean = True, _enabled As Boolean = True, _tooltip As String
        Friend _view As ToolStripItem
        Friend Parent As BaseItem
        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property GlobalItem As Boolean
        Public Property CanCustomize As Boolean
        Public Property Stretch As Boolean
        Public ReadOnly Property SubItems As SubItemsCollection
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value : UpdateView()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value : UpdateView() : OnVisibleChanged()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value : UpdateView()
            End Set
        End Property
        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(ByVal value As String)
                _tooltip = value : UpdateView()
            End Set
        End Property

        ''' <summary>Containers show their sub-items in their parent's place instead of themselves.</summary>
        Friend Overridable ReadOnly Property IsContainer As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overridable Sub OnVisibleChanged()
        End Sub
        Protected Overridable Function CreateView() As ToolStripItem
            Return New ToolStripMenuItem
        End Function
        Friend Function View() As ToolStripItem
            If _view Is Nothing Then
                _view = CreateView()
                AddHandler _view.Click, Sub(s, e) PerformClick()
                AddHandler _view.MouseDown, AddressOf ViewMouseDown
                UpdateView()
                RebuildDropDown()
            End If
            Return _view
        End Function
        ' Mono raises no DoubleClick on a menu item (the first click opens its drop-down): two presses within the
        ' double-click time are one double click.
        Private _lastDown As Date
        Private Sub ViewMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            If Date.Now.Subtract(_lastDown).TotalMilliseconds > SystemInformation.DoubleClickTime Then _lastDown = Date.Now : Return
            _lastDown = Date.MinValue
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub
        Friend Overridable Sub UpdateView()
            If _view Is Nothing Then Return
            If Not TypeOf _view Is ToolStripTextBox Then _view.Text = Markup.Plain(_text)
            Dim relayout = (_view.Available <> _visible)
            _view.Available = _visible
            _view.Enabled = _enabled
            If relayout AndAlso _view.Owner IsNot Nothing Then _view.Owner.PerformLayout() : _view.Owner.Invalidate()
            _view.ToolTipText = Markup.Plain(_tooltip)
        End Sub
        Public Sub Refresh()
            UpdateView()
        End Sub
        Public Overridable Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        Friend Overridable Sub OnSubItemsChanged()
            If IsContainer Then
                If Parent IsNot Nothing Then Parent.OnSubItemsChanged()
                If Host IsNot Nothing Then Host()
            Else
                RebuildDropDown()
            End If
        End Sub
        ''' <summary>Set by a control that shows this item at its top level, to rebuild when a container changes.</summary>
        Friend Host As Action
        Friend Sub RebuildDropDown()
            Dim dd = TryCast(_view, ToolStripDropDownItem)
            If dd IsNot Nothing Then ItemViews.Fill(dd.DropDownItems, SubItems)
        End Sub
        ''' <summary>This item and every item below it.</summary>
        Friend Iterator Function AllItems() As IEnumerable(Of BaseItem)
            Yield Me
            For Each i In SubItems.List
                For Each j In i.AllItems()
                    Yield j
                Next
            Next
        End Function
    End Class

    Friend Module ItemViews
        ''' <summary>Fills a ToolStrip item list with the views of the items, containers flattened, groups separated.</summary>
        Sub Fill(ByVal target As ToolStripItemCollection, ByVal items As IEnumerable)
            target.Clear()
            Add(target, items)
        End Sub
        Private Sub Add(ByVal target As ToolStripItemCollection, ByVal items As IEnumerable)
            For Each i As BaseItem In items
                If i.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                If i.IsContainer Then
                    Add(target, i.SubItems)
                Else
                    target.Add(i.View())
                End If
            Next
        End Sub
        ''' <summary>Raises the Click of the first visible and enabled item (or its own handling) whose shortcut is the key.</summary>
        Function ProcessShortcut(ByVal items As IEnumerable, ByVal keyData As Keys) As Boolean
            For Each top As BaseItem In items
                For Each i In top.AllItems()
                    Dim sc = TryCast(i, IHasShortcuts)
                    If sc IsNot Nothing AndAlso i.Visible AndAlso i.Enabled AndAlso sc.Shortcuts.Contains(CType(keyData, eShortcut)) Then
                        i.PerformClick() : Return True
                    End If
                Next
            Next
            Return False
        End Function
    End Module

    Friend Interface IHasShortcuts
        ReadOnly Property Shortcuts As ShortcutsCollection
    End Interface

    Public Class ButtonItem
        Inherits BaseItem
        Implements IHasShortcuts
        Private _image As Image, _checked As Boolean, _foreColor As Color, _fontBold As Boolean, _imagePosition As eImagePosition
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal text As String)
            Me.Name = name : Me.Text = text
        End Sub
        Public ReadOnly Property Shortcuts As New ShortcutsCollection Implements IHasShortcuts.Shortcuts
        Public Event CheckedChanged As EventHandler
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value : UpdateView()
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If _checked = value Then Return
                _checked = value : UpdateView()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value : UpdateView()
            End Set
        End Property
        Public Property FontBold As Boolean
            Get
                Return _fontBold
            End Get
            Set(ByVal value As Boolean)
                _fontBold = value : UpdateView()
            End Set
        End Property
        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(ByVal value As eImagePosition)
                _imagePosition = value : UpdateView()
            End Set
        End Property
        ''' <summary>
        ''' ImageFixedSize through PopupWidth, except AutoCheckOnClick, are only stored and nothing
        ''' in this stub reads them. In the library they change the button's look and behaviour, for
        ''' example a split button, hover, pressed or disabled images, the colour table or popup
        ''' placement; here they change nothing on screen.
        ''' </summary>
        Public Property ImageFixedSize As Size
        Public Property SubItemsExpandWidth As Integer
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public Property DisabledImage As Image
        Public Property ButtonStyle As eButtonStyle
        Public Property AutoExpandOnClick As Boolean
        Public Property SplitButton As Boolean
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePaddingHorizontal As Integer
        Public Property AutoCheckOnClick As Boolean
        Public Property ColorTable As eButtonColor
        Public Property FontUnderline As Boolean
        Public Property HotFontBold As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property PersonalizedMenus As ePersonalizedMenus
        Public Property PopupAnimation As ePopupAnimation
        Public Property PopupSide As ePopupSide
        Public Property PopupWidth As Integer
        ''' <summary>
        ''' ShowSubItems is never read, so sub-items fill the view's drop-down even when it is
        ''' False, whereas the library then shows none.
        ''' </summary>
        Public Property ShowSubItems As Boolean = True
        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim v = TryCast(_view, ToolStripMenuItem)
            If v Is Nothing Then Return
            v.Image = _image
            v.Checked = _checked
            If Not _foreColor.IsEmpty Then v.ForeColor = _foreColor
            If _fontBold Then v.Font = New Font(v.Font, FontStyle.Bold)
            v.TextImageRelation = If(_imagePosition = eImagePosition.Top, TextImageRelation.ImageAboveText, If(_imagePosition = eImagePosition.Right, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText))
        End Sub
        Public Overrides Sub PerformClick()
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

    ''' <summary>The application (File) button of the ribbon: its sub-items form the drop-down menu.</summary>
    Public Class Office2007StartButton
        Inherits ButtonItem
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Private _foreColor As Color, _font As Font
        ''' <summary>
        ''' The borders, padding, back colour and single-line colour are stored but never drawn,
        ''' unlike the library's label, which paints them. Only ForeColor and Font reach the
        ''' ToolStripLabel view.
        ''' </summary>
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property BackColor As Color
        Public Property SingleLineColor As Color
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value : UpdateView()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value : UpdateView()
            End Set
        End Property
        Protected Overrides Function CreateView() As ToolStripItem
            Return New ToolStripLabel
        End Function
        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            If _view Is Nothing Then Return
            If Not _foreColor.IsEmpty Then _view.ForeColor = _foreColor
            If _font IsNot Nothing Then _view.Font = _font
        End Sub
    End Class

    Public Class ItemContainer
        Inherits BaseItem
        Friend Overrides ReadOnly Property IsContainer As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>
        ''' The styles, orientation, spacing, multi-line layout and minimum size are never read. The
        ''' container's sub-items are flattened into the parent's item list by ItemViews.Fill, where
        ''' the library instead lays them out inside the container by these settings.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public Property MultiLine As Boolean
        Public Property ItemSpacing As Integer
        Public Property LayoutOrientation As eOrientation
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property MinimumSize As Size
    End Class

    Public Class GalleryContainer
        Inherits ItemContainer
        ''' <summary>
        ''' Both gallery settings are stored only; no gallery popup opens, unlike the library's
        ''' gallery container.
        ''' </summary>
        Public Property EnableGalleryPopup As Boolean
        Public Property PopupUsesStandardScrollbars As Boolean
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public Property TextBoxWidth As Integer = 100
        Public Property WatermarkColor As Color
        Public Property TextAlign As HorizontalAlignment
        Public Overrides Property Text As String
            Get
                Return If(_view Is Nothing, MyBase.Text, _view.Text)
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                If _view IsNot Nothing Then _view.Text = value
            End Set
        End Property
        Protected Overrides Function CreateView() As ToolStripItem
            Return New ToolStripTextBox With {.Text = MyBase.Text}
        End Function
        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim t = TryCast(_view, ToolStripTextBox)
            If t Is Nothing Then Return
            t.Width = TextBoxWidth : t.TextBox.TextAlign = TextAlign
        End Sub
    End Class

    ''' <summary>Opens a colour dialog on click and raises SelectedColorChanged with the colour picked.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem
        Public Property SelectedColor As Color
        Public Event SelectedColorChanged As EventHandler
        ''' <summary>
        ''' Each click opens the standard Windows Forms ColorDialog rather than the library's
        ''' drop-down colour palette. SelectedColorChanged is raised whenever the dialog ends with
        ''' OK, even if the colour picked is the one already selected.
        ''' </summary>
        Public Overrides Sub PerformClick()
            MyBase.PerformClick()
            Using d As New ColorDialog With {.Color = SelectedColor}
                If d.ShowDialog() = DialogResult.OK Then SelectedColor = d.Color : RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Using
        End Sub
    End Class

    Public Class RadialMenuItem
        Inherits ButtonItem
        ''' <summary>
        ''' The symbol, circular colours, diameter and cursor are stored only. The item shows as a
        ''' plain menu entry rather than a segment of a circular menu.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property CircularBackColor As Color
        Public Property CircularForeColor As Color
        Public Property CircularBorderColor As Color
        Public Property CircularMenuDiameter As Integer
        Public Property Cursor As Cursor
    End Class

    ''' <summary>A pop-up menu of its sub-items, shown at MenuLocation when Expanded is set.</summary>
    Public Class RadialMenuContainer
        Inherits BaseItem
        Private ReadOnly _menu As New ContextMenuStrip
        ''' <summary>
        ''' Diameter and MenuType are never read: the sub-items open as a rectangular
        ''' ContextMenuStrip, where the library draws a circular menu.
        ''' </summary>
        Public Property Diameter As Integer
        Public Property Font As Font
        Public Property MenuLocation As Point
        Public Property MenuType As eRadialMenuType
        Public Property Expanded As Boolean
            Get
                Return _menu.Visible
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ItemViews.Fill(_menu.Items, SubItems)
                    If Font IsNot Nothing Then _menu.Font = Font
                    _menu.Show(MenuLocation)
                Else
                    _menu.Close()
                End If
            End Set
        End Property
        Friend Overrides ReadOnly Property IsContainer As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function CreateView() As ToolStripItem
            Return New ToolStripSeparator
        End Function
    End Class
End Namespace
