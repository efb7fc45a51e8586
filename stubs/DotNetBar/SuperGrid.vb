' Stand-in for DevComponents DotNetBar SuperGrid: a grid control wrapping a Windows Forms DataGridView.
Namespace DevComponents.DotNetBar.SuperGrid.Style
    Public Enum Alignment : NotSet = 0 : TopLeft = 1 : TopCenter = 2 : TopRight = 3 : MiddleLeft = 4 : MiddleCenter = 5 : MiddleRight = 6 : BottomLeft = 7 : BottomCenter = 8 : BottomRight = 9 : End Enum
    Public Enum Tbool : NotSet = 0 : [True] = 1 : [False] = 2 : End Enum

    Public Class Background
        Public Property Color1 As Color
        Public Property Color2 As Color
    End Class

    Public Class BorderColor
        Public Property Top As Color
        Public Property Bottom As Color
        Public Property Left As Color
        Public Property Right As Color
    End Class

    ''' <summary>Cell look; a column's default style is applied to its DataGridView column.</summary>
    Public Class CellVisualStyle
        Private _alignment As Alignment, _font As Font, _textColor As Color, _background As Background
        Friend Target As DataGridViewCellStyle
        Public Property Image As Image
        Public Property ImageAlignment As Alignment
        Public Property BorderColor As BorderColor
        Public Property Alignment As Alignment
            Get
                Return _alignment
            End Get
            Set(ByVal value As Alignment)
                _alignment = value
                If Target IsNot Nothing AndAlso value <> Alignment.NotSet Then Target.Alignment = CType([Enum].Parse(GetType(DataGridViewContentAlignment), value.ToString()), DataGridViewContentAlignment)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value
                If Target IsNot Nothing Then Target.Font = value
            End Set
        End Property
        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(ByVal value As Color)
                _textColor = value
                If Target IsNot Nothing Then Target.ForeColor = value
            End Set
        End Property
        Public Property Background As Background
            Get
                Return _background
            End Get
            Set(ByVal value As Background)
                _background = value
                If Target IsNot Nothing AndAlso value IsNot Nothing Then Target.BackColor = value.Color1
            End Set
        End Property
    End Class

    Public Class CellVisualStyles
        Public ReadOnly Property [Default] As New CellVisualStyle
        Public ReadOnly Property [ReadOnly] As New CellVisualStyle
        Public ReadOnly Property Selected As New CellVisualStyle
    End Class

    Public Class RowHeaderVisualStyle
        Public Property BorderHighlightColor As Color
        Public Property InfoRowImage As Image
        Public Property ActiveRowImage As Image
        Public Property Font As Font
    End Class

    Public Class RowVisualStyle
        Public ReadOnly Property RowHeaderStyle As New RowHeaderVisualStyle
        Public Property Background As Background
    End Class

    Public Class RowVisualStyles
        Public ReadOnly Property [Default] As New RowVisualStyle
        Public ReadOnly Property MouseOver As New RowVisualStyle
        Public ReadOnly Property Selected As New RowVisualStyle
    End Class

    Public Class GroupByVisualStyle
        Public Property AllowWrap As Tbool
        Public Property TextColor As Color
    End Class

    Public Class GroupByVisualStyles
        Public ReadOnly Property [Default] As New GroupByVisualStyle
    End Class

    Public Class DefaultVisualStyles
        Public ReadOnly Property RowStyles As New RowVisualStyles
        Public ReadOnly Property AlternateRowCellStyles As New CellVisualStyles
        Public ReadOnly Property GroupByStyles As New GroupByVisualStyles
    End Class
End Namespace

Namespace DevComponents.DotNetBar.SuperGrid
    Public Enum ColumnAutoSizeMode : NotSet = 0 : None = 1 : AllCells = 2 : DisplayedCells = 3 : ColumnHeader = 4 : Fill = 5 : End Enum
    Public Enum ColumnResizeMode : None = 0 : Exact = 1 : MoveFollowingElements = 2 : End Enum
    Public Enum GridBackgroundImageLayout : Center = 0 : Centered = 1 : Stretched = 2 : Tile = 3 : TopLeft = 4 : End Enum
    <Flags> Public Enum GroupBoxEffects : None = 0 : Move = 1 : Lowered = 2 : ShadowText = 4 : End Enum
    Public Enum GroupBoxLayout : Flat = 0 : Top = 1 : End Enum
    Public Enum GroupBoxStyle : Rectangular = 0 : RoundedRectangular = 1 : Rounded = 2 : [Single] = 3 : Engraved = 4 : End Enum
    <Flags> Public Enum ImageVisibility : NotSet = -1 : Never = 0 : Normal = 1 : MouseOver = 2 : Selected = 4 : Active = 8 : Always = 15 : Auto = 16 : End Enum
    Public Enum KeyboardEditMode : None = 0 : Off = 1 : Manual = 2 : EditOnEntry = 3 : End Enum
    Public Enum MouseEditMode : None = 0 : Off = 1 : Manual = 2 : End Enum
    Public Enum RelativeSelection : None = 0 : [Default] = 1 : First = 2 : FirstCell = 3 : LastCell = 4 : End Enum
    Public Enum RowDoubleClickBehavior : Activate = 0 : ExpandCollapse = 1 : ToggleExpansion = 2 : End Enum
    Public Enum RowDragBehavior : None = 0 : [Default] = 1 : Rows = 2 : GroupMove = 3 : End Enum
    Public Enum RowHeaderVisibility : Always = 0 : PanelControlled = 1 : Never = 2 : End Enum
    Public Enum SelectionGranularity : Cell = 0 : Row = 1 : RowWithCellHighlight = 2 : End Enum
    Public Enum TopLeftHeaderSelectBehavior : NoSelection = 0 : SelectAll = 1 : End Enum

    Public Class GridEventArgs
        Inherits EventArgs
    End Class
    Public Class GridCellClickEventArgs
        Inherits GridEventArgs
        Public Sub New(ByVal cell As GridCell, ByVal button As MouseButtons)
            Me.GridCell = cell : Me.MouseEventArgs = New MouseEventArgs(button, 1, 0, 0, 0)
        End Sub
        Public ReadOnly Property GridCell As GridCell
        Public ReadOnly Property MouseEventArgs As MouseEventArgs
    End Class
    Public Class GridRowClickEventArgs
        Inherits GridEventArgs
        Public Sub New(ByVal row As GridRow)
            Me.GridRow = row
        End Sub
        Public ReadOnly Property GridRow As GridRow
    End Class
    Public Class GridFilterBeginEditEventArgs
        Inherits GridEventArgs
    End Class
    Public Class GridFilterEndEditEventArgs
        Inherits GridEventArgs
    End Class

    Public Class GridTextRow
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property RowHeight As Integer
        Public Property RowHeaderVisibility As RowHeaderVisibility
        Public Property AllowSelection As Boolean
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As GridBackgroundImageLayout
    End Class
    Public Class GridCaption
        Inherits GridTextRow
    End Class
    Public Class GridHeader
        Inherits GridTextRow
    End Class
    Public Class GridFooter
        Inherits GridTextRow
    End Class
    Public Class GridTitle
        Inherits GridTextRow
    End Class
    Public Class GridGroupByRow
        Inherits GridTextRow
        Public Property WatermarkText As String
        Public Property GroupBoxStyle As GroupBoxStyle
        Public Property GroupBoxEffects As GroupBoxEffects
        Public Property GroupBoxLayout As GroupBoxLayout
        Public Property FilterImageVisibility As ImageVisibility
        Public Property CornerRadius As Integer
    End Class
    Public Class GridColumnHeader
        Public Property FilterImageVisibility As ImageVisibility
    End Class
    Public Class GridFilter
        Public Property Visible As Boolean
    End Class
    Public Class FilterExprColors
        Public Property SysFunction As Color
    End Class

    Public Class GridCell
        Private ReadOnly _cell As DataGridViewCell
        Friend Sub New(ByVal cell As DataGridViewCell)
            _cell = cell
        End Sub
        Public Property Value As Object
            Get
                Return _cell.Value
            End Get
            Set(ByVal value As Object)
                _cell.Value = value
            End Set
        End Property
    End Class

    Public Class GridCellCollection
        Private ReadOnly _row As DataGridViewRow
        Friend Sub New(ByVal row As DataGridViewRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(ByVal name As String) As GridCell
            Get
                Return New GridCell(_row.Cells(name))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridCell
            Get
                Return New GridCell(_row.Cells(index))
            End Get
        End Property
    End Class

    Public Class GridRow
        Private ReadOnly _row As DataGridViewRow
        Friend Sub New(ByVal panel As GridPanel, ByVal row As DataGridViewRow)
            GridPanel = panel : _row = row
        End Sub
        Public ReadOnly Property GridPanel As GridPanel
        Friend ReadOnly Property Row As DataGridViewRow
            Get
                Return _row
            End Get
        End Property
        Public ReadOnly Property Cells As GridCellCollection
            Get
                Return New GridCellCollection(_row)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal name As String) As GridCell
            Get
                Return Cells(name)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return _row.Index
            End Get
        End Property
    End Class

    ''' <summary>A grid column; its settings go to the DataGridView column of the same position.</summary>
    Public Class GridColumn
        Private ReadOnly _col As DataGridViewColumn
        Private _filterExpr As String, _filterValue As Object
        Friend FilterChanged As Action
        Friend Sub New(ByVal col As DataGridViewColumn)
            _col = col
            CellStyles.Default.Target = col.DefaultCellStyle
        End Sub
        Public ReadOnly Property CellStyles As New Style.CellVisualStyles
        Public Property ToolTip As String
            Get
                Return _col.ToolTipText
            End Get
            Set(ByVal value As String)
                _col.ToolTipText = value
            End Set
        End Property
        ''' <summary>The column's filter; Nothing or empty removes it (and the text in the filter row).</summary>
        Public Property FilterExpr As String
            Get
                Return _filterExpr
            End Get
            Set(ByVal value As String)
                _filterExpr = value
                If String.IsNullOrEmpty(value) Then FilterValue = Nothing
            End Set
        End Property
        ''' <summary>The text in the column's filter row cell: rows show whose cell text contains it (case ignored).</summary>
        Public Property FilterValue As Object
            Get
                Return _filterValue
            End Get
            Set(ByVal value As Object)
                _filterValue = value
                If FilterChanged IsNot Nothing Then FilterChanged()
            End Set
        End Property
        Public Property ResizeMode As ColumnResizeMode
        Public ReadOnly Property Name As String
            Get
                Return _col.Name
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return _col.Visible
            End Get
            Set(ByVal value As Boolean)
                _col.Visible = value
            End Set
        End Property
        Public Property HeaderText As String
            Get
                Return _col.HeaderText
            End Get
            Set(ByVal value As String)
                _col.HeaderText = value
            End Set
        End Property
        Public Property DisplayIndex As Integer
            Get
                Return _col.DisplayIndex
            End Get
            Set(ByVal value As Integer)
                _col.DisplayIndex = Math.Min(value, _col.DataGridView.Columns.Count - 1)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _col.Width
            End Get
            Set(ByVal value As Integer)
                _col.Width = value
            End Set
        End Property
        Public Property AutoSizeMode As ColumnAutoSizeMode
            Get
                Select Case _col.AutoSizeMode
                    Case DataGridViewAutoSizeColumnMode.Fill : Return ColumnAutoSizeMode.Fill
                    Case DataGridViewAutoSizeColumnMode.AllCells : Return ColumnAutoSizeMode.AllCells
                    Case Else : Return ColumnAutoSizeMode.NotSet
                End Select
            End Get
            Set(ByVal value As ColumnAutoSizeMode)
                _col.AutoSizeMode = If(value = ColumnAutoSizeMode.Fill, DataGridViewAutoSizeColumnMode.Fill, If(value = ColumnAutoSizeMode.AllCells, DataGridViewAutoSizeColumnMode.AllCells, DataGridViewAutoSizeColumnMode.NotSet))
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Implements IEnumerable
        Private ReadOnly _panel As GridPanel
        Friend Sub New(ByVal panel As GridPanel)
            _panel = panel
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridColumn
            Get
                Return _panel.Column(_panel.Grid.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal name As String) As GridColumn
            Get
                Return _panel.Column(_panel.Grid.Columns(name))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _panel.Grid.Columns.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _panel.Grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) _panel.Column(c)).GetEnumerator()
        End Function
    End Class

    Public Class GridItemsCollection
        Implements IEnumerable
        Private ReadOnly _panel As GridPanel
        Friend Sub New(ByVal panel As GridPanel)
            _panel = panel
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridRow
            Get
                Return New GridRow(_panel, _panel.Grid.Rows(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _panel.Grid.Rows.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _panel.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) New GridRow(_panel, r)).GetEnumerator()
        End Function
    End Class

    ''' <summary>The selected rows in grid order.</summary>
    Public Class SelectedElementCollection
        Implements IEnumerable
        Private ReadOnly _rows As List(Of GridRow)
        Friend Sub New(ByVal rows As List(Of GridRow))
            _rows = rows
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridRow
            Get
                Return _rows(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _rows.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _rows.GetEnumerator()
        End Function
        ''' <summary>The selected row at index, as T (callers write SelectedRows.Cast(Of Object)(i)).</summary>
        Public Function Cast(Of T)(ByVal index As Integer) As T
            Return CType(CObj(_rows(index)), T)
        End Function
    End Class

    ''' <summary>The grid's data and settings: DataSource, Columns, Rows and selection are the DataGridView's.</summary>
    Public Class GridPanel
        Friend ReadOnly Grid As DataGridView
        Private ReadOnly _colMap As New Dictionary(Of DataGridViewColumn, GridColumn)
        Private _dataSource As Object
        Friend Sub New(ByVal grid As DataGridView)
            Me.Grid = grid
            Columns = New GridColumnCollection(Me)
            Rows = New GridItemsCollection(Me)
        End Sub
        Friend Function Column(ByVal c As DataGridViewColumn) As GridColumn
            Dim g As GridColumn = Nothing
            If Not _colMap.TryGetValue(c, g) Then g = New GridColumn(c) With {.FilterChanged = AddressOf ApplyFilter} : _colMap(c) = g
            Return g
        End Function
        Friend Owner As SuperGridControl
        ''' <summary>Shows only the rows whose cells contain the filter text of every filtered column.</summary>
        Friend Sub ApplyFilter()
            Dim filtri = _colMap.Where(Function(p) p.Key.DataGridView Is Grid AndAlso Not String.IsNullOrEmpty(Convert.ToString(p.Value.FilterValue))).ToList()
            If filtri.Count > 0 OrElse Grid.Rows.Cast(Of DataGridViewRow)().Any(Function(r) Not r.Visible OrElse r.Height < Grid.RowTemplate.Height) Then
                Dim mostra = Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) filtri.All(Function(p) Convert.ToString(r.Cells(p.Key.Index).FormattedValue).IndexOf(Convert.ToString(p.Value.FilterValue), StringComparison.CurrentCultureIgnoreCase) >= 0)).ToList()
                ' Mono can't hide the row at the binding's position: the position goes to the first row shown, and
                ' with none shown that row only shrinks to its least height.
                Dim cm = If(Grid.DataSource Is Nothing, Nothing, TryCast(Grid.BindingContext(Grid.DataSource, Grid.DataMember), CurrencyManager))
                Owner.BeginUpdate()
                Grid.CurrentCell = Nothing
                If cm IsNot Nothing AndAlso mostra.Contains(True) Then cm.Position = mostra.IndexOf(True)
                For Each r As DataGridViewRow In Grid.Rows
                    Dim fermo = cm IsNot Nothing AndAlso cm.Position = r.Index
                    r.Visible = mostra(r.Index) OrElse fermo
                    r.Height = If(mostra(r.Index), Grid.RowTemplate.Height, r.MinimumHeight)
                Next
                Grid.CurrentCell = Nothing
                Owner.EndUpdate()
            End If
            Owner.LayoutFilterRow()
        End Sub
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Rows As GridItemsCollection
        Public ReadOnly Property DefaultVisualStyles As New Style.DefaultVisualStyles
        Public ReadOnly Property Caption As New GridCaption
        Public ReadOnly Property Header As New GridHeader
        Public ReadOnly Property Footer As New GridFooter
        Public ReadOnly Property Title As New GridTitle
        ''' <summary>
        ''' No group-by box is built in this stub. The GroupByRow settings are only stored and the
        ''' row stays hidden, whereas SuperGrid draws a group-by area when it is visible.
        ''' </summary>
        Public ReadOnly Property GroupByRow As New GridGroupByRow With {.Visible = False}
        Public ReadOnly Property ColumnHeader As New GridColumnHeader
        Public ReadOnly Property Filter As New GridFilter
        Public Property EnableColumnFiltering As Boolean
        Public Property EnableFiltering As Boolean
        Public Property EnableRowFiltering As Boolean
        Public Property AllowRowResize As Boolean
        Public Property AutoExpandSetGroup As Boolean
        Public Property AutoSelectDeleteBoundRows As Boolean
        Public Property InitialSelection As RelativeSelection
        ''' <summary>
        ''' KeyboardEditMode and MouseEditMode are only stored in this stub. Whether cells can be
        ''' edited depends solely on Grid.ReadOnly, set through ReadOnly or AllowEdit, whereas
        ''' SuperGrid uses these modes to decide when editing starts.
        ''' </summary>
        Public Property KeyboardEditMode As KeyboardEditMode
        Public Property MouseEditMode As MouseEditMode
        Public Property RowDoubleClickBehavior As RowDoubleClickBehavior
        Public Property RowDragBehavior As RowDragBehavior
        Public Property RowHeaderIndexOffset As Integer
        ''' <summary>
        ''' ShowTreeButton, ShowTreeButtons and ShowTreeLines are only stored. This stub has no row
        ''' hierarchy, so nothing is drawn, unlike SuperGrid's expandable nested rows.
        ''' </summary>
        Public Property ShowTreeButton As Boolean
        Public Property ShowTreeButtons As Boolean
        Public Property ShowTreeLines As Boolean
        ''' <summary>
        ''' UseAlternateRowStyle is only stored, and so is
        ''' DefaultVisualStyles.AlternateRowCellStyles. Rows get no alternating look here, unlike
        ''' SuperGrid, which paints alternate rows with those styles when the flag is set.
        ''' </summary>
        Public Property UseAlternateRowStyle As Boolean
        ''' <summary>
        ''' VirtualMode and VirtualRowCount are only stored in this stub. The DataGridView is never
        ''' put into virtual mode and rows come only from DataSource, whereas SuperGrid uses these
        ''' two to supply rows on demand.
        ''' </summary>
        Public Property VirtualMode As Boolean
        Public Property VirtualRowCount As Integer
        Public Property NullString As String
        Public Property SortUsingHiddenColumns As Boolean
        Public Property TopLeftHeaderSelectBehavior As TopLeftHeaderSelectBehavior
        Public Property AllowRowInsert As Boolean
        Public Property AllowRowDelete As Boolean
            Get
                Return Grid.AllowUserToDeleteRows
            End Get
            Set(ByVal value As Boolean)
                Grid.AllowUserToDeleteRows = value
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return Grid.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Grid.ReadOnly = value
            End Set
        End Property
        Public Property AllowEdit As Boolean
            Get
                Return Not Grid.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Grid.ReadOnly = Not value
            End Set
        End Property
        Public Property MultiSelect As Boolean
            Get
                Return Grid.MultiSelect
            End Get
            Set(ByVal value As Boolean)
                Grid.MultiSelect = value
            End Set
        End Property
        Public Property SelectionGranularity As SelectionGranularity
            Get
                Return If(Grid.SelectionMode = DataGridViewSelectionMode.CellSelect, SelectionGranularity.Cell, SelectionGranularity.Row)
            End Get
            Set(ByVal value As SelectionGranularity)
                Grid.SelectionMode = If(value = SelectionGranularity.Cell, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                _colMap.Clear()
                If Grid.BindingContext Is Nothing Then Grid.BindingContext = New BindingContext
                Grid.DataSource = value
                ' Bound rows start unselected: the first click on a row selects it.
                Grid.ClearSelection()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return Grid.DataMember
            End Get
            Set(ByVal value As String)
                ' A DataTable source named by its own table name binds the table itself.
                Dim t = TryCast(_dataSource, DataTable)
                Grid.DataMember = If(t IsNot Nothing AndAlso String.Equals(t.TableName, value, StringComparison.OrdinalIgnoreCase), "", value)
            End Set
        End Property
        Public ReadOnly Property SelectedRows As SelectedElementCollection
            Get
                Dim rows = Grid.SelectedRows.Cast(Of DataGridViewRow)().ToList()
                If rows.Count = 0 AndAlso Grid.CurrentRow IsNot Nothing Then rows.Add(Grid.CurrentRow)
                Return New SelectedElementCollection(rows.OrderBy(Function(r) r.Index).Select(Function(r) New GridRow(Me, r)).ToList())
            End Get
        End Property
        Public ReadOnly Property SelectedRowCount As Integer
            Get
                Return SelectedRows.Count
            End Get
        End Property
        ''' <summary>Selects the row given (a GridRow); other elements are ignored.</summary>
        Public Sub [Select](ByVal item As Object)
            Dim r = TryCast(item, GridRow)
            If r IsNot Nothing Then r.Row.Selected = True
        End Sub
        Public Sub SetActiveRow(ByVal item As Object)
            Dim r = TryCast(item, GridRow)
            If r IsNot Nothing AndAlso r.Row.Cells.Count > 0 Then Grid.CurrentCell = r.Row.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
        End Sub
    End Class

    Public Delegate Sub GridEventHandler(ByVal sender As Object, ByVal e As GridEventArgs)
    Public Delegate Sub GridCellClickEventHandler(ByVal sender As Object, ByVal e As GridCellClickEventArgs)
    Public Delegate Sub GridRowClickEventHandler(ByVal sender As Object, ByVal e As GridRowClickEventArgs)
    Public Delegate Sub GridFilterBeginEditEventHandler(ByVal sender As Object, ByVal e As GridFilterBeginEditEventArgs)
    Public Delegate Sub GridFilterEndEditEventHandler(ByVal sender As Object, ByVal e As GridFilterEndEditEventArgs)

    ''' <summary>
    ''' The grid control: a DataGridView filling it, under a label with the caption or title text and, with
    ''' EnableFiltering and Filter.Visible, a filter row: a text box under each shown column.
    ''' </summary>
    Public Class SuperGridControl
        Inherits Control
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 24, .BackgroundColor = Color.White}
        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft, .Visible = False}
        Private ReadOnly _filterRow As New Panel With {.Dock = DockStyle.Top, .Height = 22, .Visible = False}
        Private ReadOnly _filterBoxes As New Dictionary(Of DataGridViewColumn, TextBox)
        Private _updating As Integer
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(_grid) : Controls.Add(_filterRow) : Controls.Add(_caption)
            PrimaryGrid = New GridPanel(_grid) With {.Owner = Me}
            AddHandler _grid.DataBindingComplete, Sub(s, e) PrimaryGrid.ApplyFilter()
            AddHandler _grid.ColumnWidthChanged, Sub(s, e) LayoutFilterRow()
            AddHandler _grid.ColumnDisplayIndexChanged, Sub(s, e) LayoutFilterRow()
            AddHandler _grid.ColumnStateChanged, Sub(s, e) LayoutFilterRow()
            AddHandler _grid.Scroll, Sub(s, e) LayoutFilterRow()
            AddHandler _grid.Resize, Sub(s, e) LayoutFilterRow()
            AddHandler _grid.SelectionChanged, Sub(s, e) If _updating = 0 Then RaiseEvent SelectionChanged(Me, New GridEventArgs)
            AddHandler _grid.CellClick, AddressOf GridCellClick
            AddHandler _grid.Click, Sub(s, e) OnClick(e)
            AddHandler _grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub
        Private Sub GridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim row As New GridRow(PrimaryGrid, _grid.Rows(e.RowIndex))
            ' The mouse data passed with CellClick is fixed: left button, one click, at position
            ' 0,0, whatever button was really used. SuperGrid instead hands handlers the actual
            ' mouse event of the click.
            If e.ColumnIndex >= 0 Then RaiseEvent CellClick(Me, New GridCellClickEventArgs(row.Cells(e.ColumnIndex), MouseButtons.Left))
            RaiseEvent RowClick(Me, New GridRowClickEventArgs(row))
        End Sub
        Public ReadOnly Property PrimaryGrid As GridPanel
        Public ReadOnly Property FilterExprColors As New FilterExprColors
        Public Property LicenseKey As String
        Public Property ShowCustomFilterHelp As Boolean
        Public Event SelectionChanged As GridEventHandler
        Public Event CellClick As GridCellClickEventHandler
        Public Event RowClick As GridRowClickEventHandler
        Public Event FilterBeginEdit As GridFilterBeginEditEventHandler
        Public Event FilterEndEdit As GridFilterEndEditEventHandler
        ''' <summary>
        ''' In this stub BeginUpdate only raises a counter that holds back SelectionChanged until
        ''' the matching EndUpdate. Painting and layout go on as usual, unlike SuperGrid's
        ''' BeginUpdate, which suspends redrawing until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            _updating += 1
        End Sub
        Public Sub EndUpdate()
            _updating = Math.Max(0, _updating - 1)
        End Sub
        ''' <summary>Puts a filter text box under each shown column, showing its FilterValue; typing sets it.</summary>
        Friend Sub LayoutFilterRow()
            For Each c In _filterBoxes.Keys.Where(Function(k) Not _grid.Columns.Contains(k)).ToList()
                _filterBoxes(c).Dispose() : _filterBoxes.Remove(c)
            Next
            For Each c As DataGridViewColumn In _grid.Columns
                Dim tb As TextBox = Nothing
                If Not _filterBoxes.TryGetValue(c, tb) Then
                    tb = New TextBox With {.Name = "Filtro" & c.Name}
                    Dim col = c
                    AddHandler tb.TextChanged, Sub(s, e) If Convert.ToString(PrimaryGrid.Column(col).FilterValue) <> tb.Text Then PrimaryGrid.Column(col).FilterValue = tb.Text
                    AddHandler tb.Enter, Sub(s, e) RaiseEvent FilterBeginEdit(Me, New GridFilterBeginEditEventArgs)
                    AddHandler tb.Leave, Sub(s, e) RaiseEvent FilterEndEdit(Me, New GridFilterEndEditEventArgs)
                    _filterBoxes(c) = tb : _filterRow.Controls.Add(tb)
                End If
                Dim r = _grid.GetColumnDisplayRectangle(c.Index, False)
                tb.Visible = c.Visible AndAlso r.Width > 0
                tb.SetBounds(r.Left, 0, r.Width, _filterRow.Height)
                tb.Text = Convert.ToString(PrimaryGrid.Column(c).FilterValue)
            Next
        End Sub
        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            If PrimaryGrid IsNot Nothing Then _filterRow.Visible = PrimaryGrid.EnableFiltering AndAlso PrimaryGrid.Filter.Visible
            ' Caption or title text goes to a plain label after Markup.Plain strips its tags, so
            ' bold text or font changes are lost. The br tag is kept only as a line break.
            ' DotNetBar renders such text markup instead.
            Dim t = If(PrimaryGrid Is Nothing, "", If(String.IsNullOrEmpty(PrimaryGrid.Caption.Text), PrimaryGrid.Title.Text, PrimaryGrid.Caption.Text))
            _caption.Text = DevComponents.DotNetBar.Markup.Plain(t)
            _caption.Visible = Not String.IsNullOrEmpty(_caption.Text)
            MyBase.OnLayout(levent)
        End Sub
    End Class
End Namespace
