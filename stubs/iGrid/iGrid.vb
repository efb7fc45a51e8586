' Stand-in for 10Tec iGrid (TenTec.Windows.iGridLib.iGrid): a Control that wraps a DataGridView.
' Written from the program's calls only: filling from a DataTable, columns and cells by index or key,
' current row and cell, selection, check cells, in-place editing with AfterCommitEdit, grouping with
' group rows (what iGSubtotalManager uses), and the events the program handles.

Namespace TenTec.Windows.iGridLib

    ''' <summary>
    ''' Imitates the iGrid grid control by hosting a DataGridView (iGInnerGrid) that fills the
    ''' control, turning iGrid's calls into work on that grid's rows, cells and current cell, and
    ''' that grid's events into iGrid's events. FillWithData and Group rebuild the inner rows. Group
    ''' sorts the data rows by the GroupObject columns and puts group rows among them, and
    ''' ApplyVisibility turns the group rows' Expanded flags into hidden rows. Changes the control
    ''' makes to itself run between BeginInternal and EndInternal, a counter that stops
    ''' SelectionChanged and AfterCommitEdit from being raised for them. The cached list of selected
    ''' rows is dropped when rows are added, removed or sorted, when the selection changes and when
    ''' an internal change ends. A value the user commits is kept in mCommitted and raised once,
    ''' either by the inner grid before Enter, Tab or a click moves the current cell, or by a call
    ''' posted to run afterwards.
    ''' </summary>
    Public Class iGrid
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly InnerGrid As iGInnerGrid
        Private mInternal As Integer
        Private mUpdate As Integer
        Private mReadOnly As Boolean
        Private mRowMode As Boolean
        Private mSelectionMode As iGSelectionMode = iGSelectionMode.One
        Private mSelCache As List(Of iGRow)
        Private mCommitted As iGAfterCommitEditEventArgs

        Public Event SelectionChanged As EventHandler
        Public Event CellDoubleClick(ByVal sender As Object, ByVal e As iGCellDoubleClickEventArgs)
        Public Event ColHdrClick(ByVal sender As Object, ByVal e As iGColHdrClickEventArgs)
        Public Event AfterCommitEdit(ByVal sender As Object, ByVal e As iGAfterCommitEditEventArgs)
        Public Event AfterAutoGroupRowCreated(ByVal sender As Object, ByVal e As iGAfterAutoGroupRowCreatedEventArgs)
        Public Event BeforeContentsGrouped As EventHandler
        Public Event AfterContentsGrouped As EventHandler

        ' The licence string is accepted and not looked at.
        Public Sub New(ByVal licenseKey As String)
            InnerGrid = New iGInnerGrid()
            InnerGrid.Dock = DockStyle.Fill
            InnerGrid.AllowUserToAddRows = False
            InnerGrid.AllowUserToDeleteRows = False
            InnerGrid.AllowUserToResizeRows = False
            InnerGrid.MultiSelect = False
            InnerGrid.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            InnerGrid.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            InnerGrid.BackgroundColor = SystemColors.Window
            InnerGrid.RowHeadersWidth = 24
            Cols = New iGColCollection(Me)
            Rows = New iGRowCollection(Me)
            RowTextCol = New iGCol(Me, Nothing, "")
            Header = New iGHeader(Me)
            RowHeader = New iGRowHeader(Me)
            Controls.Add(InnerGrid)
            AddHandler InnerGrid.SelectionChanged, AddressOf Inner_SelectionChanged
            AddHandler InnerGrid.RowsAdded, Sub(s, e) mSelCache = Nothing
            AddHandler InnerGrid.RowsRemoved, Sub(s, e) mSelCache = Nothing
            AddHandler InnerGrid.Sorted, Sub(s, e) mSelCache = Nothing
            AddHandler InnerGrid.MouseDoubleClick, AddressOf Inner_MouseDoubleClick
            AddHandler InnerGrid.MouseClick, AddressOf Inner_MouseClick
            AddHandler InnerGrid.CellBeginEdit, AddressOf Inner_CellBeginEdit
            AddHandler InnerGrid.CellValueChanged, AddressOf Inner_CellValueChanged
            AddHandler InnerGrid.CellContentClick, AddressOf Inner_CellContentClick
            AddHandler InnerGrid.CellFormatting, AddressOf Inner_CellFormatting
            AddHandler InnerGrid.CellPainting, AddressOf Inner_CellPainting
            AddHandler InnerGrid.RowPostPaint, AddressOf Inner_RowPostPaint
            AddHandler InnerGrid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler InnerGrid.Click, Sub(s, e) If Not (TypeOf e Is MouseEventArgs AndAlso OnCheckBox(e)) Then OnClick(e)
            AddHandler InnerGrid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler InnerGrid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler InnerGrid.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler InnerGrid.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler InnerGrid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler InnerGrid.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

#Region "Contents"

        Public ReadOnly Property Cols As iGColCollection
        Public ReadOnly Property Rows As iGRowCollection
        Public ReadOnly Property RowTextCol As iGCol
        Public ReadOnly Property Header As iGHeader
        Public ReadOnly Property RowHeader As iGRowHeader
        Public ReadOnly Property DefaultRow As New iGRowPattern
        Public ReadOnly Property DefaultCol As New iGColPattern
        Public ReadOnly Property DefaultAutoGroupRow As New iGAutoGroupRowPattern
        Public ReadOnly Property GroupObject As New iGSortObject

        Public ReadOnly Property Cells(ByVal rowIndex As Integer, ByVal colIndex As Integer) As iGCell
            Get
                Return Rows(rowIndex).Cells(colIndex)
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal rowIndex As Integer, ByVal colKey As String) As iGCell
            Get
                Return Rows(rowIndex).Cells(colKey)
            End Get
        End Property

        ' One column per DataTable column (key and text are the column name, default cell value DBNull) and one
        ' row per data row, its cells holding the data's values, DBNull included. With useExistingCols the grid
        ' keeps its columns and fills those whose key names a DataTable column; the others get their default.
        Public Sub FillWithData(ByVal data As DataTable, Optional ByVal useExistingCols As Boolean = False)
            BeginInternal()
            Try
                If InnerGrid.IsCurrentCellInEditMode Then InnerGrid.CancelEdit()
                InnerGrid.CurrentCell = Nothing
                InnerGrid.Rows.Clear()
                GroupObject.Items.Clear()
                If Not useExistingCols Then
                    Cols.Clear()
                    For Each dc As DataColumn In data.Columns
                        Cols.Add(dc.ColumnName, dc.ColumnName, dc.DataType).DefaultCellValue = DBNull.Value
                    Next
                End If
                Dim map(InnerGrid.Columns.Count - 1) As Integer
                For c As Integer = 0 To map.Length - 1
                    map(c) = data.Columns.IndexOf(Cols(c).Key)
                Next
                Dim list As New List(Of DataGridViewRow)
                For Each dr As DataRow In data.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    Dim vals(map.Length - 1) As Object
                    For c As Integer = 0 To map.Length - 1
                        vals(c) = If(map(c) >= 0, dr(map(c)), Cols(c).DefaultCellValue)
                    Next
                    list.Add(NewRow(vals))
                Next
                InnerGrid.Rows.AddRange(list.ToArray())
                InnerGrid.CurrentCell = Nothing
                InnerGrid.ClearSelection()
            Finally
                EndInternal()
            End Try
        End Sub

        ' A DataView fills the grid with its rows, in its order and through its filter.
        Public Sub FillWithData(ByVal view As DataView, Optional ByVal useExistingCols As Boolean = False)
            FillWithData(view.ToTable(), useExistingCols)
        End Sub

        ' A new row without values (a group row too) holds each column's DefaultCellValue.
        Friend Function NewRow(ByVal values As Object()) As DataGridViewRow
            Dim r As New DataGridViewRow()
            If values Is Nothing Then values = Enumerable.Range(0, Cols.Count).Select(Function(c) Cols(c).DefaultCellValue).ToArray()
            r.CreateCells(InnerGrid, values)
            If DefaultRow.Height > 0 Then r.Height = DefaultRow.Height
            Return r
        End Function

        Friend Function RowOf(ByVal r As DataGridViewRow) As iGRow
            If TypeOf r.Tag Is iGRow Then Return DirectCast(r.Tag, iGRow)
            Return New iGRow(Me, r)
        End Function

        Public Sub BeginUpdate()
            mUpdate += 1
            If mUpdate = 1 Then InnerGrid.SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            If mUpdate = 0 Then Return
            mUpdate -= 1
            If mUpdate = 0 Then
                InnerGrid.ResumeLayout()
                InnerGrid.Invalidate()
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Changes the grid makes to itself raise none of the program's events.
        Friend Sub BeginInternal()
            mInternal += 1
        End Sub

        ' Selection set from code: the selected rows are found again at the next call.
        Friend Sub SelectionTouched()
            mSelCache = Nothing
        End Sub

        Friend Sub EndInternal()
            mInternal -= 1
            mSelCache = Nothing
        End Sub

#End Region

#Region "Current row, current cell, selection"

        Public Property CurRow As iGRow
            Get
                Dim r As DataGridViewRow = InnerGrid.CurrentRow
                If r Is Nothing OrElse r.Index < 0 Then Return Nothing
                Return RowOf(InnerGrid.Rows(r.Index))
            End Get
            Set(value As iGRow)
                If value Is Nothing Then
                    InnerGrid.CurrentCell = Nothing
                    Return
                End If
                If Not value.Row.Visible Then Return
                Dim col As DataGridViewColumn = NextVisibleCol(Nothing)
                If col IsNot Nothing Then InnerGrid.CurrentCell = value.Row.Cells(col.Index)
                mSelCache = Nothing
            End Set
        End Property

        Public ReadOnly Property CurCell As iGCell
            Get
                Dim c As DataGridViewCell = InnerGrid.CurrentCell
                If c Is Nothing OrElse c.RowIndex < 0 Then Return Nothing
                Return New iGCell(RowOf(InnerGrid.Rows(c.RowIndex)), Cols(c.ColumnIndex))
            End Get
        End Property

        ' In row order.
        Public ReadOnly Property SelectedRows As iGSelectedRowsCollection
            Get
                If mSelCache Is Nothing Then
                    Dim idx As New SortedSet(Of Integer)
                    For Each r As DataGridViewRow In InnerGrid.SelectedRows
                        idx.Add(r.Index)
                    Next
                    If InnerGrid.SelectionMode <> DataGridViewSelectionMode.FullRowSelect Then
                        For Each c As DataGridViewCell In InnerGrid.SelectedCells
                            idx.Add(c.RowIndex)
                        Next
                    End If
                    Dim l As New List(Of iGRow)
                    For Each i As Integer In idx
                        If i >= 0 Then l.Add(Rows(i))
                    Next
                    mSelCache = l
                End If
                Return New iGSelectedRowsCollection(mSelCache)
            End Get
        End Property

        Public Property RowMode As Boolean
            Get
                Return mRowMode
            End Get
            Set(value As Boolean)
                mRowMode = value
                InnerGrid.SelectionMode = If(value, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            End Set
        End Property

        Public Property SelectionMode As iGSelectionMode
            Get
                Return mSelectionMode
            End Get
            Set(value As iGSelectionMode)
                mSelectionMode = value
                InnerGrid.MultiSelect = value <> iGSelectionMode.One
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value
            End Set
        End Property

        Public Property SingleClickEdit As Boolean
            Get
                Return InnerGrid.EditMode = DataGridViewEditMode.EditOnEnter
            End Get
            Set(value As Boolean)
                InnerGrid.EditMode = If(value, DataGridViewEditMode.EditOnEnter, DataGridViewEditMode.EditOnKeystrokeOrF2)
            End Set
        End Property

        Private Sub MoveCurrent(ByVal rowDelta As Integer, ByVal colDelta As Integer)
            Dim c As DataGridViewCell = InnerGrid.CurrentCell
            If c Is Nothing Then
                If InnerGrid.Rows.Count > 0 Then CurRow = Rows(0)
                Return
            End If
            Dim r As Integer = c.RowIndex
            If rowDelta <> 0 Then
                Dim n As Integer = NextVisibleRow(r, rowDelta)
                If n >= 0 Then r = n
            End If
            Dim col As DataGridViewColumn = InnerGrid.Columns(c.ColumnIndex)
            If colDelta > 0 Then
                Dim nc As DataGridViewColumn = NextVisibleCol(col)
                If nc IsNot Nothing Then col = nc
            End If
            InnerGrid.CurrentCell = InnerGrid.Rows(r).Cells(col.Index)
        End Sub

        ' The visible row after (step 1) or before (step -1) the given one, or -1.
        Private Function NextVisibleRow(ByVal from As Integer, ByVal [step] As Integer) As Integer
            Dim i As Integer = from + Math.Sign([step])
            While i >= 0 AndAlso i < InnerGrid.Rows.Count
                If InnerGrid.Rows(i).Visible Then Return i
                i += Math.Sign([step])
            End While
            Return -1
        End Function

        ' The visible column shown right of the given one (or the leftmost one), or Nothing.
        Private Function NextVisibleCol(ByVal after As DataGridViewColumn) As DataGridViewColumn
            Dim best As DataGridViewColumn = Nothing
            Dim min As Integer = If(after Is Nothing, -1, after.DisplayIndex)
            For Each c As DataGridViewColumn In InnerGrid.Columns
                If c.Visible AndAlso c.DisplayIndex > min AndAlso (best Is Nothing OrElse c.DisplayIndex < best.DisplayIndex) Then best = c
            Next
            Return best
        End Function

        Private Sub GoToRow(ByVal first As Boolean, ByVal moveCurrent As Boolean)
            Dim i As Integer = If(first, NextVisibleRow(-1, 1), NextVisibleRow(InnerGrid.Rows.Count, -1))
            If i < 0 Then Return
            If moveCurrent Then
                CurRow = Rows(i)
            Else
                If InnerGrid.CurrentCell Is Nothing OrElse Not InnerGrid.Rows(i).Visible Then Return
                InnerGrid.CurrentCell = InnerGrid.Rows(i).Cells(InnerGrid.CurrentCell.ColumnIndex)
            End If
        End Sub

        Public Sub PerformAction(ByVal action As iGActions)
            mSelCache = Nothing
            Select Case action
                Case iGActions.SelectAllRows
                    If InnerGrid.MultiSelect Then
                        InnerGrid.SelectAll()
                    ElseIf CurRow IsNot Nothing Then
                        CurRow.Selected = True
                    End If
                    mSelCache = Nothing
                Case iGActions.ClearSelection, iGActions.ClearSelectionRegion
                    InnerGrid.ClearSelection()
                    mSelCache = Nothing
                Case iGActions.ActivateCurrentRow, iGActions.SelectCurrentRow, iGActions.SelectRows,
                     iGActions.SetCurCellSelected, iGActions.CurRowToChecked
                    If CurRow IsNot Nothing Then CurRow.Selected = True
                Case iGActions.CellEnterCurrent, iGActions.FocusCurrentCell
                    InnerGrid.Focus()
                Case iGActions.CellBeginEdit, iGActions.EditBeginKeyPress
                    If InnerGrid.CurrentCell IsNot Nothing Then InnerGrid.BeginEdit(True)
                Case iGActions.EndEdit
                    InnerGrid.EndEdit()
                    RaiseAfterCommitEdit()
                Case iGActions.CancelEdit
                    InnerGrid.CancelEdit()
                    InnerGrid.EndEdit()
                Case iGActions.Down, iGActions.DownSingleCell
                    MoveCurrent(1, 0)
                Case iGActions.UpSingleCell, iGActions.KeyUp
                    MoveCurrent(-1, 0)
                Case iGActions.KeyRight, iGActions.MoveCellRight, iGActions.Tab
                    MoveCurrent(0, 1)
                Case iGActions.GoFirstRow, iGActions.GoToFirstRow, iGActions.MoveToFirstRow, iGActions.MoveTopLeftCell
                    GoToRow(True, True)
                Case iGActions.GoLastRow, iGActions.GoToLastRow, iGActions.MoveToLastRow
                    GoToRow(False, True)
                Case iGActions.ScrollFirst, iGActions.ScrollFirstRow
                    GoToRow(True, False)
                Case iGActions.ScrollLast, iGActions.ScrollLastRow, iGActions.ScrollBarDown
                    GoToRow(False, False)
                Case iGActions.Collapse, iGActions.CollapseRows
                    If CurRow IsNot Nothing AndAlso CurRow.IsGroupRow Then CurRow.Expanded = False : ApplyVisibility()
                Case iGActions.Expand, iGActions.ExpandRows
                    If CurRow IsNot Nothing AndAlso CurRow.IsGroupRow Then CurRow.Expanded = True : ApplyVisibility()
                Case iGActions.CollapseAll, iGActions.CollapseAllGroupsInGrid, iGActions.CollapseAllRows,
                     iGActions.CollapseAllRowsInTree, iGActions.CollapseAllTreeNodes, iGActions.GroupCollapseAll
                    SetExpanded(False)
                Case iGActions.ExpandAll, iGActions.ExpandAllGroupsInGrid, iGActions.ExpandAllRows,
                     iGActions.ExpandAllRowsInTree, iGActions.ExpandAllTreeNodes, iGActions.GroupExpandAll
                    SetExpanded(True)
            End Select
        End Sub

#End Region

#Region "Grouping"

        ' Sorts the rows by the GroupObject columns and puts a group row (AutoGroupRow) before each group;
        ' data rows get the level GroupObject.Count, a group row the level of its column in GroupObject.
        Public Sub Group()
            RaiseEvent BeforeContentsGrouped(Me, EventArgs.Empty)
            Dim created As New List(Of iGAfterAutoGroupRowCreatedEventArgs)
            BeginInternal()
            Try
                If InnerGrid.IsCurrentCellInEditMode Then InnerGrid.EndEdit()
                InnerGrid.CurrentCell = Nothing
                Dim data As New List(Of DataGridViewRow)
                For i As Integer = 0 To InnerGrid.Rows.Count - 1
                    Dim r As DataGridViewRow = InnerGrid.Rows(i)
                    If RowOf(r).Type <> iGRowType.AutoGroupRow Then data.Add(r)
                Next
                Dim gcols As New List(Of iGCol)
                For Each k As Object In GroupObject.Items
                    gcols.Add(If(TypeOf k Is String, Cols(CStr(k)), Cols(CInt(k))))
                Next
                Dim n As Integer = gcols.Count
                For Each r As DataGridViewRow In data
                    If RowOf(r).Type = iGRowType.Normal Then RowOf(r).Level = n
                Next
                If n > 0 Then
                    Dim keyOf As Func(Of DataGridViewRow, Integer, Object) = Function(r, lvl) r.Cells(gcols(lvl).Column.Index).Value
                    Dim order As IOrderedEnumerable(Of DataGridViewRow) = data.OrderBy(Function(r) keyOf(r, 0), ValueComparer.Instance)
                    For lvl As Integer = 1 To n - 1
                        Dim l As Integer = lvl
                        order = order.ThenBy(Function(r) keyOf(r, l), ValueComparer.Instance)
                    Next
                    data = order.ToList()
                End If
                InnerGrid.Rows.Clear()
                Dim prev As Object() = Nothing
                For Each r As DataGridViewRow In data
                    If n > 0 Then
                        Dim vals(n - 1) As Object
                        For lvl As Integer = 0 To n - 1
                            vals(lvl) = GroupValue(r, gcols(lvl))
                        Next
                        Dim first As Integer = n
                        For lvl As Integer = 0 To n - 1
                            If prev Is Nothing OrElse ValueComparer.Instance.Compare(prev(lvl), vals(lvl)) <> 0 Then first = lvl : Exit For
                        Next
                        For lvl As Integer = first To n - 1
                            Dim gi As Integer = InnerGrid.Rows.Add(NewRow(Nothing))
                            Dim g As iGRow = Rows(gi)
                            g.Type = iGRowType.AutoGroupRow
                            g.Level = lvl
                            g.Expanded = DefaultAutoGroupRow.Expanded
                            g.RowText = If(vals(lvl) Is Nothing OrElse TypeOf vals(lvl) Is DBNull, "", vals(lvl).ToString())
                            created.Add(New iGAfterAutoGroupRowCreatedEventArgs(gi, gi + n - lvl, gcols(lvl).Index))
                        Next
                        prev = vals
                    End If
                    InnerGrid.Rows.Add(r)
                Next
                ApplyVisibility()
            Finally
                EndInternal()
            End Try
            For Each a As iGAfterAutoGroupRowCreatedEventArgs In created
                RaiseEvent AfterAutoGroupRowCreated(Me, a)
            Next
            RaiseEvent AfterContentsGrouped(Me, EventArgs.Empty)
        End Sub

        Private Shared Function GroupValue(ByVal r As DataGridViewRow, ByVal c As iGCol) As Object
            Return r.Cells(c.Column.Index).Value
        End Function

        Friend Sub SetExpanded(ByVal expanded As Boolean)
            For i As Integer = 0 To InnerGrid.Rows.Count - 1
                Dim r As iGRow = Rows(i)
                If r.IsGroupRow Then r.Expanded = expanded
            Next
            ApplyVisibility()
        End Sub

        ' A row below a collapsed group row (one with a lower level) is hidden.
        Friend Sub ApplyVisibility()
            BeginInternal()
            Try
                Dim cur As DataGridViewCell = InnerGrid.CurrentCell
                If InnerGrid.IsCurrentCellInEditMode Then InnerGrid.EndEdit()
                InnerGrid.CurrentCell = Nothing
                Dim collapsedLevel As Integer = -1
                For i As Integer = 0 To InnerGrid.Rows.Count - 1
                    Dim r As iGRow = Rows(i)
                    Dim vis As Boolean
                    If r.Type = iGRowType.AutoGroupRow Then
                        vis = collapsedLevel < 0 OrElse r.Level <= collapsedLevel
                        If vis Then collapsedLevel = If(r.Expanded, -1, r.Level)
                    Else
                        vis = collapsedLevel < 0 OrElse r.Level <= collapsedLevel
                    End If
                    If r.Row.Visible <> vis Then r.Row.Visible = vis
                Next
                If cur IsNot Nothing AndAlso cur.RowIndex >= 0 AndAlso cur.OwningRow.Visible Then InnerGrid.CurrentCell = cur
            Finally
                EndInternal()
            End Try
        End Sub

        Private Class ValueComparer
            Implements IComparer(Of Object)

            Public Shared ReadOnly Instance As New ValueComparer

            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim nx As Boolean = x Is Nothing OrElse TypeOf x Is DBNull
                Dim ny As Boolean = y Is Nothing OrElse TypeOf y Is DBNull
                If nx OrElse ny Then Return If(nx, 0, 1) - If(ny, 0, 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture)
            End Function
        End Class

#End Region

#Region "Events of the inner grid"

        Private Sub Inner_SelectionChanged(sender As Object, e As EventArgs)
            mSelCache = Nothing
            ' A click or a key moving the current cell first clears the inner selection, then selects the cell and then
            ' its row: only the last change is the grid's.
            Dim noRow = If(InnerGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect, InnerGrid.SelectedRows.Count, InnerGrid.SelectedCells.Count) = 0
            If noRow AndAlso (Control.MouseButtons <> MouseButtons.None OrElse InnerGrid.CurrentCell IsNot Nothing) Then Return
            ' A grid being disposed empties its rows: that is no selection by the user.
            If mInternal = 0 AndAlso Not (Disposing OrElse InnerGrid.Disposing) Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        ' Found by hit test, as the inner grid raises no cell event for every kind of click.
        Private Sub Inner_MouseDoubleClick(sender As Object, e As MouseEventArgs)
            Dim hit As DataGridView.HitTestInfo = InnerGrid.HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.Cell AndAlso hit.RowIndex >= 0 Then RaiseEvent CellDoubleClick(Me, New iGCellDoubleClickEventArgs())
        End Sub

        ' A click on a column header (or on the corner left of them, column -1) and on a group row,
        ' which opens or closes the group.
        Private Sub Inner_MouseClick(sender As Object, e As MouseEventArgs)
            Dim hit As DataGridView.HitTestInfo = InnerGrid.HitTest(e.X, e.Y)
            Select Case hit.Type
                Case DataGridViewHitTestType.ColumnHeader
                    RaiseEvent ColHdrClick(Me, New iGColHdrClickEventArgs(hit.ColumnIndex))
                Case DataGridViewHitTestType.TopLeftHeader
                    RaiseEvent ColHdrClick(Me, New iGColHdrClickEventArgs(-1))
                Case DataGridViewHitTestType.Cell
                    If e.Button <> MouseButtons.Left OrElse hit.RowIndex < 0 Then Return
                    Dim r As iGRow = Rows(hit.RowIndex)
                    If r.Type = iGRowType.AutoGroupRow Then
                        r.Expanded = Not r.Expanded
                        ApplyVisibility()
                    End If
            End Select
        End Sub

        Private Function IsEditable(ByVal rowIndex As Integer, ByVal colIndex As Integer) As Boolean
            If mReadOnly Then Return False
            Dim r As iGRow = Rows(rowIndex)
            If r.IsGroupRow Then Return False
            Dim ex As iGCellExtra = TryCast(r.Row.Cells(colIndex).Tag, iGCellExtra)
            If ex IsNot Nothing AndAlso ex.ReadOnly <> iGBool.NotSet Then Return ex.ReadOnly = iGBool.False
            Dim st As iGCellStyle = Cols(colIndex).CellStyleIfAny
            Return st Is Nothing OrElse st.ReadOnly <> iGBool.True
        End Function

        ' A click on the check box of a check cell the user may change is the check box's: it ticks the cell and is
        ' not raised as the grid's Click, which forms handle to tick the current row on a click elsewhere in it.
        Private Function OnCheckBox(ByVal e As MouseEventArgs) As Boolean
            Dim hit As DataGridView.HitTestInfo = InnerGrid.HitTest(e.X, e.Y)
            If hit.Type <> DataGridViewHitTestType.Cell OrElse Not TypeOf InnerGrid.Columns(hit.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return False
            Dim box As Rectangle = InnerGrid(hit.ColumnIndex, hit.RowIndex).ContentBounds
            box.Offset(InnerGrid.GetCellDisplayRectangle(hit.ColumnIndex, hit.RowIndex, False).Location)
            Return box.Contains(e.Location) AndAlso IsEditable(hit.RowIndex, hit.ColumnIndex)
        End Function

        Private Sub Inner_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If Not IsEditable(e.RowIndex, e.ColumnIndex) Then e.Cancel = True
        End Sub

        ' A check cell is committed as soon as it is clicked (Mono's grid raises no CurrentCellDirtyStateChanged
        ' for it, so the tick would stay out of the cell's value until the cell is left). One the user may not change
        ' keeps its box as its value: Mono's grid ticks the box on the click all the same, without the value.
        Private Sub Inner_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim c As DataGridViewCheckBoxCell = TryCast(InnerGrid.CurrentCell, DataGridViewCheckBoxCell)
            If c Is Nothing Then Return
            If IsEditable(c.RowIndex, c.ColumnIndex) Then InnerGrid.EndEdit() Else c.EditingCellValueChanged = False
        End Sub

        ' A value changed by the user (not by the program) has been committed.
        Private Sub Inner_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If mInternal > 0 OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c As DataGridViewCell = InnerGrid.CurrentCell
            If c Is Nothing OrElse c.RowIndex <> e.RowIndex OrElse c.ColumnIndex <> e.ColumnIndex Then Return
            ' Raised once the inner grid has finished its commit, so that a handler may refill the grid: by the key
            ' or click that ends the edit before it moves the current cell (iGInnerGrid), else just after.
            mCommitted = New iGAfterCommitEditEventArgs(e.RowIndex, e.ColumnIndex)
            BeginInvoke(New Action(AddressOf RaiseAfterCommitEdit))
        End Sub

        Friend Sub RaiseAfterCommitEdit()
            Dim args As iGAfterCommitEditEventArgs = mCommitted
            mCommitted = Nothing
            If args IsNot Nothing Then RaiseEvent AfterCommitEdit(Me, args)
        End Sub

        Private Sub Inner_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If e.Value Is Nothing OrElse TypeOf e.Value Is DBNull Then Return
            If TypeOf InnerGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            Dim st As iGCellStyle = Cols(e.ColumnIndex).CellStyleIfAny
            If st Is Nothing OrElse st.FormatString = "" Then Return
            Try
                e.Value = String.Format(st.FormatString, e.Value)
                e.FormattingApplied = True
            Catch ex As FormatException
            End Try
        End Sub

        Private Sub Inner_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim r As iGRow = Rows(e.RowIndex)
            If r.IsGroupRow Then
                Dim back As Color = Color.Gainsboro
                Dim st As iGCellStyle = If(r.RowTextStyle, RowTextCol.CellStyleIfAny)
                If st IsNot Nothing AndAlso st.BackColor <> Color.Empty Then back = st.BackColor
                If r.Row.Selected Then back = InnerGrid.DefaultCellStyle.SelectionBackColor
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, e.CellBounds)
                End Using
                e.Handled = True
                Return
            End If
            Dim ex As iGCellExtra = TryCast(r.Row.Cells(e.ColumnIndex).Tag, iGCellExtra)
            ' Mono's grid draws no text whose line is taller than the cell (a column font larger than the rows were
            ' sized for); iGrid draws it, clipped to the cell.
            Dim txt As String = TryCast(e.FormattedValue, String)
            If txt <> "" AndAlso (ex Is Nothing OrElse ex.ImageIndex < 0) AndAlso TextRenderer.MeasureText(txt, e.CellStyle.Font).Height > e.CellBounds.Height - 6 Then
                e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
                Dim al As DataGridViewContentAlignment = e.CellStyle.Alignment
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                    If(al.ToString().EndsWith("Right"), TextFormatFlags.Right, If(al.ToString().EndsWith("Center"), TextFormatFlags.HorizontalCenter, TextFormatFlags.Left))
                Dim fore As Color = If((e.State And DataGridViewElementStates.Selected) <> 0, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor)
                TextRenderer.DrawText(e.Graphics, txt, e.CellStyle.Font, e.CellBounds, fore, flags)
                e.Handled = True
                Return
            End If
            If ex Is Nothing OrElse ex.ImageIndex < 0 OrElse ImageList Is Nothing OrElse ex.ImageIndex >= ImageList.Images.Count Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            Dim img As Image = ImageList.Images(ex.ImageIndex)
            e.Graphics.DrawImage(img, e.CellBounds.X + 2, e.CellBounds.Y + (e.CellBounds.Height - img.Height) \ 2)
            e.Handled = True
        End Sub

        ' Group rows show their row text across the whole row.
        Private Sub Inner_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            Dim r As iGRow = Rows(e.RowIndex)
            If Not r.IsGroupRow Then Return
            Dim st As iGCellStyle = If(r.RowTextStyle, RowTextCol.CellStyleIfAny)
            Dim f As Font = If(st IsNot Nothing AndAlso st.Font IsNot Nothing, st.Font, InnerGrid.Font)
            Dim fore As Color = If(st IsNot Nothing AndAlso st.ForeColor <> Color.Empty, st.ForeColor, InnerGrid.DefaultCellStyle.ForeColor)
            Dim x As Integer = e.RowBounds.X + If(InnerGrid.RowHeadersVisible, InnerGrid.RowHeadersWidth, 0) + 4 + 12 * r.Level
            Dim text As String = If(r.Type = iGRowType.AutoGroupRow, If(r.Expanded, "[-] ", "[+] "), "") & If(r.RowText Is Nothing, "", r.RowText.ToString())
            Dim rect As New Rectangle(x, e.RowBounds.Y, Math.Max(0, e.RowBounds.Right - x), e.RowBounds.Height)
            TextRenderer.DrawText(e.Graphics, text, f, rect, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            InnerGrid.Focus()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            InnerGrid.ContextMenuStrip = ContextMenuStrip
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If BackColor <> Color.Empty AndAlso BackColor.A = 255 Then InnerGrid.BackgroundColor = BackColor
        End Sub

#End Region

#Region "Look (kept, partly passed to the inner grid)"

        Public Property BackColorEvenRows As Color
            Get
                Return InnerGrid.RowsDefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                InnerGrid.RowsDefaultCellStyle.BackColor = value
            End Set
        End Property

        Public Property BackColorOddRows As Color
            Get
                Return InnerGrid.AlternatingRowsDefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                InnerGrid.AlternatingRowsDefaultCellStyle.BackColor = value
            End Set
        End Property

        Public Property SelRowsBackColor As Color
            Get
                Return InnerGrid.DefaultCellStyle.SelectionBackColor
            End Get
            Set(value As Color)
                InnerGrid.DefaultCellStyle.SelectionBackColor = value
            End Set
        End Property

        Public Property SelRowsForeColor As Color
            Get
                Return InnerGrid.DefaultCellStyle.SelectionForeColor
            End Get
            Set(value As Color)
                InnerGrid.DefaultCellStyle.SelectionForeColor = value
            End Set
        End Property

        Public Property ImageList As ImageList
        Public Property BorderStyle As iGBorderStyle
        Public Property BorderColor As Color
        Public Property Appearance As iGControlPaintAppearance
        Public Property RowSelectionInCellMode As iGRowSelectionInCellModeTypes
        Public Property RowModeHasCurCell As Boolean
        Public Property SelCellsBackColor As Color
        Public Property SelCellsForeColor As Color
        Public Property SelCellsBackColorNoFocus As Color
        Public Property SelCellsForeColorNoFocus As Color
        Public Property SelRowsBackColorNoFocus As Color
        Public Property SelRowsForeColorNoFocus As Color
        Public Property ScrollGroupRows As Boolean
        Public Property AutoResizeCols As Boolean
        Public Property FocusRect As Boolean
        Public Property ForeColorDisabled As Color
        Public Property SilentValidation As Boolean
        Public Property CellCtrlBackColor As Color
        Public Property CellCtrlForeColor As Color
        Public Property EllipsisBtnGlyph As Image
        Public Property GroupRowLevelStyles As iGCellStyle()
        Public Property PageCapacity As Integer
        Public ReadOnly Property UIStrings As New iGUIStrings
        Public ReadOnly Property VScrollBar As New iGScrollBar
        Public ReadOnly Property SearchAsType As New iGSearchAsType
        Public ReadOnly Property GridLines As New iGGridLines
        Public ReadOnly Property FrozenArea As New iGFrozenArea
        Public ReadOnly Property GroupBox As New iGGroupBox
        Public ReadOnly Property LayoutObject As New iGLayoutObject

#End Region

    End Class

    ' The DataGridView inside iGrid: Enter reaches the program's KeyPress handlers instead of moving down a row.
    ' Enter, Tab or a click on another cell first ends the edit and raises AfterCommitEdit, the edited cell
    ' still current, and only then moves the current cell (if the handler left one). A click gives it the keyboard
    ' focus even when it is already its form's active control (Mono's click then leaves the focus where a closed
    ' dialog put it, so typing or F2 after a click edited nothing).
    Friend Class iGInnerGrid
        Inherits DataGridView

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ' Enter or Tab in a cell being edited.
        Private Function EndsEdit(ByVal keyData As Keys) As Boolean
            Dim k As Keys = keyData And Not Keys.Shift
            Return IsCurrentCellInEditMode AndAlso (k = Keys.Enter OrElse k = Keys.Tab)
        End Function

        Private Sub CommitFirst()
            EndEdit()
            DirectCast(Parent, iGrid).RaiseAfterCommitEdit()
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If EndsEdit(keyData) Then
                CommitFirst()
                Return CurrentCell Is Nothing OrElse MyBase.ProcessDialogKey(keyData)
            End If
            If keyData = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return False
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If EndsEdit(e.KeyData) Then
                CommitFirst()
                Return CurrentCell Is Nothing OrElse MyBase.ProcessDataGridViewKey(e)
            End If
            If e.KeyData = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return False
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If IsCurrentCellInEditMode AndAlso hit.RowIndex >= 0 AndAlso hit.ColumnIndex >= 0 AndAlso
               (hit.RowIndex <> CurrentCell.RowIndex OrElse hit.ColumnIndex <> CurrentCell.ColumnIndex) Then
                CommitFirst()
            End If
            If Not Focused Then Focus()
            MyBase.OnMouseDown(e)
        End Sub
    End Class

End Namespace
