' Stand-in for DevComponents AdvTree: a tree of nodes shown on a Windows Forms TreeView.
Namespace DevComponents.AdvTree
    Public Class NodeConnector
        ''' <summary>
        ''' Only stored; no connector lines are drawn from it.
        ''' </summary>
        Public Property LineColor As Color
    End Class

    Public Class ElementStyleCollection
        Inherits List(Of DevComponents.DotNetBar.ElementStyle)
    End Class

    Public Class TreeNodeMouseEventArgs
        Inherits EventArgs
        Public Sub New(ByVal node As Node, ByVal button As MouseButtons)
            Me.Node = node : Me.Button = button
        End Sub
        Public ReadOnly Property Node As Node
        Public ReadOnly Property Button As MouseButtons
    End Class
    Public Delegate Sub TreeNodeMouseEventHandler(ByVal sender As Object, ByVal e As TreeNodeMouseEventArgs)

    Public Class NodeCollection
        Inherits List(Of Node)
        Private ReadOnly _target As Func(Of TreeNodeCollection)
        Friend Sub New(ByVal target As Func(Of TreeNodeCollection))
            _target = target
        End Sub
        Public Shadows Sub Add(ByVal n As Node)
            MyBase.Add(n) : n.Owner = _target : n.Show()
        End Sub
        Public Shadows Sub AddRange(ByVal nodes As Node())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class

    ''' <summary>A node: its text and sub-nodes show on a TreeNode; a hidden node is taken out of the tree.</summary>
    Public Class Node
        Friend ReadOnly TreeNode As New TreeNode
        Friend Owner As Func(Of TreeNodeCollection)
        Private _visible As Boolean = True
        Public Sub New()
            TreeNode.Tag = Me
            Nodes = New NodeCollection(Function() TreeNode.Nodes)
        End Sub
        Public ReadOnly Property Nodes As NodeCollection
        Public Property Name As String
        Public Property TagString As String
        Public Property Style As DevComponents.DotNetBar.ElementStyle
        Public Property Text As String
            Get
                Return TreeNode.Text
            End Get
            Set(ByVal value As String)
                ' Markup is stripped to plain text here, whereas DotNetBar renders its text
                ' markup.
                TreeNode.Text = DevComponents.DotNetBar.Markup.Plain(value)
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return TreeNode.IsExpanded
            End Get
            Set(ByVal value As Boolean)
                If value Then TreeNode.Expand() Else TreeNode.Collapse()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If value Then Show() Else TreeNode.Remove()
            End Set
        End Property
        Friend Sub Show()
            If _visible AndAlso Owner IsNot Nothing AndAlso TreeNode.Parent Is Nothing AndAlso TreeNode.TreeView Is Nothing Then Owner().Add(TreeNode)
        End Sub
    End Class

    ''' <summary>The tree control: a TreeView filling it; a click on a node raises NodeClick.</summary>
    Public Class AdvTree
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly _tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(_tree)
            Nodes = New NodeCollection(Function() _tree.Nodes)
            AddHandler _tree.NodeMouseClick, Sub(s, e) RaiseEvent NodeClick(Me, New TreeNodeMouseEventArgs(TryCast(e.Node.Tag, Node), e.Button))
        End Sub
        Public ReadOnly Property Nodes As NodeCollection
        ''' <summary>
        ''' Styles, BackgroundStyle, NodeStyle and ColorSchemeStyle are stored but never applied to
        ''' the TreeView.
        ''' </summary>
        Public ReadOnly Property Styles As New ElementStyleCollection
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public Property ColorSchemeStyle As eColorSchemeStyle
        Public Property LicenseKey As String
        Public Property NodesConnector As NodeConnector
        Public Property NodeStyle As DevComponents.DotNetBar.ElementStyle
        Public Property PathSeparator As String
            Get
                Return _tree.PathSeparator
            End Get
            Set(ByVal value As String)
                _tree.PathSeparator = value
            End Set
        End Property
        Public Event NodeClick As TreeNodeMouseEventHandler
        Public ReadOnly Property SelectedNode As Node
            Get
                Return If(_tree.SelectedNode Is Nothing, Nothing, TryCast(_tree.SelectedNode.Tag, Node))
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Layout
    Public Class LayoutItemBase
        Inherits Component
        Public Property Name As String
    End Class

    ''' <summary>A control with a caption; its Width or Height is a percentage of the layout's width when so typed.</summary>
    Public Class LayoutControlItem
        Inherits LayoutItemBase
        Friend ReadOnly Caption As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
        Public Property Control As Control
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property WidthType As eLayoutSizeType
        Public Property HeightType As eLayoutSizeType
        Public Property MinSize As Size
        Public Property TextVisible As Boolean = True
        Public Property Text As String
            Get
                Return Caption.Text
            End Get
            Set(ByVal value As String)
                Caption.Text = DevComponents.DotNetBar.Markup.Plain(value)
            End Set
        End Property
    End Class

    Public Class LayoutItemCollection
        Inherits List(Of LayoutItemBase)
        Friend Changed As Action
        Public Shadows Sub AddRange(ByVal items As LayoutItemBase())
            ' Only AddRange raises Changed, so items added with Add get no caption control and no
            ' new layout.
            MyBase.AddRange(items) : Changed()
        End Sub
    End Class

    Public Class LayoutGroup
        Inherits LayoutItemBase
        Public ReadOnly Property Items As New LayoutItemCollection
    End Class

    ''' <summary>Lays its items out left to right in rows, each with its caption before the control.</summary>
    Public Class LayoutControl
        Inherits Panel
        Public Sub New()
            RootGroup.Items.Changed = Sub()
                                          For Each i In RootGroup.Items.OfType(Of LayoutControlItem)()
                                              If Not Controls.Contains(i.Caption) Then Controls.Add(i.Caption)
                                          Next
                                          PerformLayout()
                                      End Sub
        End Sub
        Public ReadOnly Property RootGroup As New LayoutGroup
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim x = 0, y = 0, rowH = 0, w = ClientSize.Width
            ' Only the LayoutControlItems directly in RootGroup are placed. They go in one
            ' left-to-right flow that wraps to a new row when the next item would pass the right
            ' edge. Nested groups and their items are not laid out, unlike in DotNetBar.
            For Each i In RootGroup.Items.OfType(Of LayoutControlItem)()
                Dim iw = If(i.WidthType = eLayoutSizeType.Percent, w * i.Width \ 100, i.Width)
                Dim ih = Math.Max(If(i.HeightType = eLayoutSizeType.Percent, ClientSize.Height * i.Height \ 100, i.Height), i.MinSize.Height)
                iw = Math.Max(iw, i.MinSize.Width)
                If x > 0 AndAlso x + iw > w Then x = 0 : y += rowH : rowH = 0
                Dim capW = If(i.TextVisible AndAlso i.Text <> "", Math.Min(100, iw \ 3), 0)
                i.Caption.Visible = capW > 0
                i.Caption.SetBounds(x, y, capW, ih)
                If i.Control IsNot Nothing Then i.Control.SetBounds(x + capW, y, iw - capW, ih)
                x += iw : rowH = Math.Max(rowH, ih)
            Next
        End Sub
    End Class
End Namespace
