' Stand-in for 10Tec iGrid (TenTec.Windows.iGridLib): columns, rows, cells and their collections.
' Each one is a view on the DataGridView inside the iGrid control; written from the program's calls.

Namespace TenTec.Windows.iGridLib

    ' What a DataGridView cell cannot hold by itself; kept in the cell's Tag.
    Friend Class iGCellExtra
        Public [ReadOnly] As iGBool = iGBool.NotSet
        Public ImageIndex As Integer = -1
        Public Style As iGCellStyle
    End Class

    Public Class iGCol
        Private ReadOnly mGrid As iGrid
        Friend Column As DataGridViewColumn
        Private mCellStyle As iGCellStyle
        Private mHdrStyle As iGColHdrStyle
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mWidth As Integer = 60

        Friend Sub New(ByVal grid As iGrid, ByVal column As DataGridViewColumn, ByVal key As String)
            mGrid = grid
            Me.Column = column
            Me.Key = key
            If column IsNot Nothing Then column.Tag = Me
        End Sub

        Public Property Key As String
        Friend DefaultCellValue As Object

        Public ReadOnly Property Index As Integer
            Get
                Return If(Column Is Nothing, -1, Column.Index)
            End Get
        End Property

        Public Property Text As String
            Get
                Return If(Column Is Nothing, mText, Column.HeaderText)
            End Get
            Set(value As String)
                If Column Is Nothing Then mText = value Else Column.HeaderText = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return If(Column Is Nothing, mVisible, Column.Visible)
            End Get
            Set(value As Boolean)
                If Column Is Nothing Then mVisible = value Else Column.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(Column Is Nothing, mWidth, Column.Width)
            End Get
            Set(value As Integer)
                If Column Is Nothing Then
                    mWidth = value
                ElseIf value > 0 Then
                    Column.Width = Math.Max(value, Column.MinimumWidth)
                End If
            End Set
        End Property

        ' Position on screen, counted from the left.
        Public Property Order As Integer
            Get
                Return If(Column Is Nothing, -1, Column.DisplayIndex)
            End Get
            Set(value As Integer)
                If Column IsNot Nothing Then Column.DisplayIndex = Math.Max(0, Math.Min(value, mGrid.InnerGrid.Columns.Count - 1))
            End Set
        End Property

        Public Sub Move(ByVal order As Integer)
            Me.Order = order
        End Sub

        Public Sub AutoWidth(Optional ByVal includeHeader As Boolean = True)
            If Column Is Nothing Then Return
            Dim g As DataGridView = mGrid.InnerGrid
            ' With more than 500 rows this stub sizes the column to the displayed cells only, so
            ' values in rows scrolled out of view can be cut off; iGrid's AutoWidth fits the
            ' column to all of its cells.
            If g.Rows.Count > 500 Then
                g.AutoResizeColumn(Column.Index, DataGridViewAutoSizeColumnMode.DisplayedCells)
            ElseIf includeHeader Then
                g.AutoResizeColumn(Column.Index, DataGridViewAutoSizeColumnMode.AllCells)
            Else
                g.AutoResizeColumn(Column.Index, DataGridViewAutoSizeColumnMode.AllCellsExceptHeader)
            End If
        End Sub

        Public Property CellStyle As iGCellStyle
            Get
                If mCellStyle Is Nothing Then
                    mCellStyle = New iGCellStyle()
                    mCellStyle.Owners.Add(Me)
                End If
                Return mCellStyle
            End Get
            Set(value As iGCellStyle)
                If mCellStyle IsNot Nothing Then mCellStyle.Owners.Remove(Me)
                mCellStyle = value
                If value IsNot Nothing Then value.Owners.Add(Me)
                ApplyCellStyle()
            End Set
        End Property

        Friend ReadOnly Property CellStyleIfAny As iGCellStyle
            Get
                Return mCellStyle
            End Get
        End Property

        Public Property ColHdrStyle As iGColHdrStyle
            Get
                Return mHdrStyle
            End Get
            Set(value As iGColHdrStyle)
                ' This stub copies the style's font, fore color and alignment into the header cell
                ' once, when the style is assigned, so a change made to the style object
                ' afterwards does not reach the header; in iGrid a style object stays shared with
                ' what uses it.
                mHdrStyle = value
                If value Is Nothing OrElse Column Is Nothing Then Return
                If value.Font IsNot Nothing Then Column.HeaderCell.Style.Font = value.Font
                If value.ForeColor <> Color.Empty Then Column.HeaderCell.Style.ForeColor = value.ForeColor
                If CInt(value.TextAlign) >= 0 Then Column.HeaderCell.Style.Alignment = iGCellStyle.ToAlignment(value.TextAlign)
            End Set
        End Property

        ' The row text cell of a row, for the row text column.
        Public ReadOnly Property Cells(ByVal rowIndex As Integer) As iGCell
            Get
                Return New iGCell(mGrid.Rows(rowIndex), Me)
            End Get
        End Property

        Friend ReadOnly Property IsCheck As Boolean
            Get
                Return mCellStyle IsNot Nothing AndAlso (mCellStyle.Type = iGCellType.Check OrElse mCellStyle.Type = iGCellType.CheckBox)
            End Get
        End Property

        Friend Sub ApplyCellStyle()
            If Column Is Nothing OrElse mCellStyle Is Nothing Then
                If Column Is Nothing Then mGrid.InnerGrid.Invalidate()
                Return
            End If
            If IsCheck AndAlso Not TypeOf Column Is DataGridViewCheckBoxColumn Then
                ChangeColumnType(New DataGridViewCheckBoxColumn())
            ElseIf Not IsCheck AndAlso TypeOf Column Is DataGridViewCheckBoxColumn Then
                ChangeColumnType(New DataGridViewTextBoxColumn())
            End If
            mCellStyle.ApplyTo(Column.DefaultCellStyle)
            If mCellStyle.ValueType IsNot Nothing Then Column.ValueType = mCellStyle.ValueType
            mGrid.InnerGrid.InvalidateColumn(Column.Index)
        End Sub

        ' A DataGridView column cannot change its cell type: a new column takes the old one's place and values.
        Private Sub ChangeColumnType(ByVal nc As DataGridViewColumn)
            Dim g As DataGridView = mGrid.InnerGrid
            Dim old As DataGridViewColumn = Column
            Dim idx As Integer = old.Index
            Dim disp As Integer = old.DisplayIndex
            mGrid.BeginInternal()
            Try
                g.EndEdit()
                nc.Name = old.Name
                nc.HeaderText = old.HeaderText
                nc.Width = old.Width
                nc.Visible = old.Visible
                nc.SortMode = DataGridViewColumnSortMode.Automatic
                If TypeOf nc Is DataGridViewTextBoxColumn Then nc.ValueType = old.ValueType
                g.Columns.Insert(idx, nc)
                For r As Integer = 0 To g.Rows.Count - 1
                    Dim row As DataGridViewRow = g.Rows(r)
                    row.Cells(idx).Value = row.Cells(idx + 1).Value
                    row.Cells(idx).Tag = row.Cells(idx + 1).Tag
                Next
                g.Columns.Remove(old)
                nc.DisplayIndex = disp
                Column = nc
                nc.Tag = Me
                ColHdrStyle = mHdrStyle
            Finally
                mGrid.EndInternal()
            End Try
        End Sub
    End Class

    Public Class iGColCollection
        Implements IEnumerable

        Private ReadOnly mGrid As iGrid

        Friend Sub New(ByVal grid As iGrid)
            mGrid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mGrid.InnerGrid.Columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As iGCol
            Get
                Return DirectCast(mGrid.InnerGrid.Columns(index).Tag, iGCol)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As iGCol
            Get
                Dim c As iGCol = Find(key)
                If c Is Nothing Then Throw New ArgumentException("No column with key '" & key & "'.", "key")
                Return c
            End Get
        End Property

        Friend Function Find(ByVal key As String) As iGCol
            For Each dc As DataGridViewColumn In mGrid.InnerGrid.Columns
                If String.Equals(DirectCast(dc.Tag, iGCol).Key, key, StringComparison.Ordinal) Then Return DirectCast(dc.Tag, iGCol)
            Next
            For Each dc As DataGridViewColumn In mGrid.InnerGrid.Columns
                If String.Equals(DirectCast(dc.Tag, iGCol).Key, key, StringComparison.OrdinalIgnoreCase) Then Return DirectCast(dc.Tag, iGCol)
            Next
            Return Nothing
        End Function

        Friend Function Add(ByVal key As String, ByVal text As String, ByVal valueType As Type) As iGCol
            Dim dc As New DataGridViewTextBoxColumn()
            dc.Name = key
            dc.HeaderText = text
            dc.SortMode = DataGridViewColumnSortMode.Automatic
            If valueType IsNot Nothing Then dc.ValueType = valueType
            mGrid.InnerGrid.Columns.Add(dc)
            Return New iGCol(mGrid, dc, key)
        End Function

        Public Sub AddRange(ByVal patterns As iGColPattern())
            For Each p As iGColPattern In patterns
                Dim c As iGCol = Add(p.Key, If(p.Text, ""), Nothing)
                If p.MinWidth > 2 Then c.Column.MinimumWidth = p.MinWidth
                c.Width = p.Width
                c.Visible = p.Visible
                c.DefaultCellValue = p.DefaultCellValue
                If p.CellStyle IsNot Nothing Then c.CellStyle = p.CellStyle
                If p.ColHdrStyle IsNot Nothing Then c.ColHdrStyle = p.ColHdrStyle
            Next
        End Sub

        Friend Sub Clear()
            For Each dc As DataGridViewColumn In mGrid.InnerGrid.Columns
                Dim st As iGCellStyle = DirectCast(dc.Tag, iGCol).CellStyleIfAny
                If st IsNot Nothing Then st.Owners.Remove(DirectCast(dc.Tag, iGCol))
            Next
            mGrid.InnerGrid.Columns.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim l As New List(Of iGCol)
            For i As Integer = 0 To Count - 1
                l.Add(Item(i))
            Next
            Return l.GetEnumerator()
        End Function
    End Class

    Public Class iGRow
        Friend ReadOnly Grid As iGrid
        Friend Row As DataGridViewRow
        Friend Expanded As Boolean = True
        Friend RowText As Object
        Friend RowTextStyle As iGCellStyle
        Private mType As iGRowType = iGRowType.Normal

        Friend Sub New(ByVal grid As iGrid, ByVal row As DataGridViewRow)
            Me.Grid = grid
            Me.Row = row
            row.Tag = Me
        End Sub

        Public ReadOnly Property Index As Integer
            Get
                Return Row.Index
            End Get
        End Property

        Public ReadOnly Property Cells As iGRowCellCollection
            Get
                Return New iGRowCellCollection(Me)
            End Get
        End Property

        Public Property Tag As Object
        Public Property Level As Integer

        Public Property Type As iGRowType
            Get
                Return mType
            End Get
            Set(value As iGRowType)
                mType = value
                Grid.InnerGrid.InvalidateRow(Row.Index)
            End Set
        End Property

        Friend ReadOnly Property IsGroupRow As Boolean
            Get
                Return mType = iGRowType.AutoGroupRow OrElse mType = iGRowType.ManualGroupRow
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                If Row.Selected Then Return True
                If Grid.InnerGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then Return False
                For Each c As DataGridViewCell In Row.Cells
                    If c.Selected Then Return True
                Next
                Return False
            End Get
            Set(value As Boolean)
                If value AndAlso Not Grid.InnerGrid.MultiSelect Then Grid.InnerGrid.ClearSelection()
                Row.Selected = value
                Grid.SelectionTouched()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Row.DefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                Row.DefaultCellStyle.BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only in this stub, so a row cannot be hidden or shown through it; in iGrid a row's
        ''' Visible property can also be set.
        ''' </summary>
        Public ReadOnly Property Visible As Boolean
            Get
                Return Row.Visible
            End Get
        End Property

        Public ReadOnly Property RowTextCell As iGCell
            Get
                Return New iGCell(Me, Grid.RowTextCol)
            End Get
        End Property

        Friend Sub ApplyPattern(ByVal p As iGRowPattern)
            If p Is Nothing Then Return
            mType = p.Type
            Tag = p.Tag
            Level = p.Level
            If p.Height > 0 Then Row.Height = p.Height
            If p.CellStyle IsNot Nothing Then p.CellStyle.ApplyTo(Row.DefaultCellStyle)
        End Sub
    End Class

    Public Class iGCell
        Private ReadOnly mRow As iGRow
        Private ReadOnly mCol As iGCol

        Friend Sub New(ByVal row As iGRow, ByVal col As iGCol)
            mRow = row
            mCol = col
        End Sub

        Public ReadOnly Property Col As iGCol
            Get
                Return mCol
            End Get
        End Property

        Public ReadOnly Property ColKey As String
            Get
                Return mCol.Key
            End Get
        End Property

        Public ReadOnly Property RowIndex As Integer
            Get
                Return mRow.Index
            End Get
        End Property

        Public ReadOnly Property ColIndex As Integer
            Get
                Return mCol.Index
            End Get
        End Property

        Private ReadOnly Property IsRowText As Boolean
            Get
                Return mCol.Column Is Nothing
            End Get
        End Property

        Private ReadOnly Property Cell As DataGridViewCell
            Get
                Return mRow.Row.Cells(mCol.Column.Index)
            End Get
        End Property

        Private ReadOnly Property Extra As iGCellExtra
            Get
                Dim c As DataGridViewCell = Cell
                If Not TypeOf c.Tag Is iGCellExtra Then c.Tag = New iGCellExtra()
                Return DirectCast(c.Tag, iGCellExtra)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return If(IsRowText, mRow.RowText, Cell.Value)
            End Get
            Set(value As Object)
                If IsRowText Then
                    mRow.RowText = value
                    mRow.Grid.InnerGrid.InvalidateRow(mRow.Index)
                    Return
                End If
                mRow.Grid.BeginInternal()
                Try
                    Cell.Value = value
                Finally
                    mRow.Grid.EndInternal()
                End Try
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return Cell.Style.ForeColor
            End Get
            Set(value As Color)
                Cell.Style.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return Cell.Style.BackColor
            End Get
            Set(value As Color)
                Cell.Style.BackColor = value
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return Extra.ImageIndex
            End Get
            Set(value As Integer)
                Extra.ImageIndex = value
                mRow.Grid.InnerGrid.InvalidateCell(Cell)
            End Set
        End Property

        Public Property [ReadOnly] As iGBool
            Get
                If IsRowText Then Return iGBool.True
                Return Extra.ReadOnly
            End Get
            Set(value As iGBool)
                If Not IsRowText Then Extra.ReadOnly = value
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                If IsRowText Then Return mRow.Selected
                Return Cell.Selected
            End Get
            Set(value As Boolean)
                If IsRowText Then
                    mRow.Selected = value
                Else
                    If value AndAlso Not mRow.Grid.InnerGrid.MultiSelect Then mRow.Grid.InnerGrid.ClearSelection()
                    Cell.Selected = value
                    mRow.Grid.SelectionTouched()
                End If
            End Set
        End Property

        Public Property Style As iGCellStyle
            Get
                Return If(IsRowText, mRow.RowTextStyle, Extra.Style)
            End Get
            Set(value As iGCellStyle)
                If IsRowText Then
                    mRow.RowTextStyle = value
                    mRow.Grid.InnerGrid.InvalidateRow(mRow.Index)
                    Return
                End If
                Extra.Style = value
                If value IsNot Nothing Then value.ApplyTo(Cell.Style)
            End Set
        End Property
    End Class

    Public Class iGRowCellCollection
        Implements IEnumerable

        Private ReadOnly mRow As iGRow

        Friend Sub New(ByVal row As iGRow)
            mRow = row
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mRow.Grid.Cols.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal colIndex As Integer) As iGCell
            Get
                Return New iGCell(mRow, mRow.Grid.Cols(colIndex))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal colKey As String) As iGCell
            Get
                Return New iGCell(mRow, mRow.Grid.Cols(colKey))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim l As New List(Of iGCell)
            For i As Integer = 0 To Count - 1
                l.Add(Item(i))
            Next
            Return l.GetEnumerator()
        End Function
    End Class

    Public Class iGRowCollection
        Implements IEnumerable

        Private ReadOnly mGrid As iGrid

        Friend Sub New(ByVal grid As iGrid)
            mGrid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mGrid.InnerGrid.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As iGRow
            Get
                Return mGrid.RowOf(mGrid.InnerGrid.Rows(index))
            End Get
        End Property

        Public Sub Clear()
            mGrid.BeginInternal()
            Try
                mGrid.InnerGrid.Rows.Clear()
            Finally
                mGrid.EndInternal()
            End Try
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            mGrid.BeginInternal()
            Try
                mGrid.InnerGrid.Rows.RemoveAt(index)
            Finally
                mGrid.EndInternal()
            End Try
        End Sub

        Public Function Insert(ByVal index As Integer, ByVal pattern As iGRowPattern) As iGRow
            mGrid.BeginInternal()
            Try
                Dim r As DataGridViewRow = mGrid.NewRow(Nothing)
                If index >= mGrid.InnerGrid.Rows.Count Then
                    index = mGrid.InnerGrid.Rows.Add(r)
                Else
                    mGrid.InnerGrid.Rows.Insert(index, r)
                End If
                ' A row inserted between data rows (the subtotal rows) reads as empty text, not Nothing:
                ' its callers test Value.ToString on every row.
                For Each c As DataGridViewCell In mGrid.InnerGrid.Rows(index).Cells
                    If TypeOf c Is DataGridViewTextBoxCell Then c.Value = ""
                Next
                Dim row As iGRow = Item(index)
                row.ApplyPattern(pattern)
                Return row
            Finally
                mGrid.EndInternal()
            End Try
        End Function

        ' Rows made at design time: a cell pattern for the row text, then one for each column, row after row.
        Public Sub AddRange(ByVal rowPatterns As iGRowPattern(), ByVal cellPatterns As iGCellPattern())
            Dim perRow As Integer = mGrid.Cols.Count + 1
            mGrid.BeginInternal()
            Try
                For i As Integer = 0 To rowPatterns.Length - 1
                    Dim vals(mGrid.Cols.Count - 1) As Object
                    Dim rowText As Object = Nothing
                    For c As Integer = 0 To perRow - 1
                        Dim k As Integer = i * perRow + c
                        If cellPatterns Is Nothing OrElse k >= cellPatterns.Length Then Exit For
                        If c = 0 Then rowText = cellPatterns(k).Value Else vals(c - 1) = cellPatterns(k).Value
                    Next
                    Dim idx As Integer = mGrid.InnerGrid.Rows.Add(mGrid.NewRow(vals))
                    Dim row As iGRow = Item(idx)
                    row.ApplyPattern(rowPatterns(i))
                    row.RowText = rowText
                Next
            Finally
                mGrid.EndInternal()
            End Try
        End Sub

        Public Sub AutoHeight()
            mGrid.InnerGrid.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
        End Sub

        Public Sub CollapseAll()
            mGrid.SetExpanded(False)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim l As New List(Of iGRow)
            For i As Integer = 0 To Count - 1
                l.Add(Item(i))
            Next
            Return l.GetEnumerator()
        End Function
    End Class

    Public Class iGSelectedRowsCollection
        Implements IEnumerable

        Private ReadOnly mRows As List(Of iGRow)

        Friend Sub New(ByVal rows As List(Of iGRow))
            mRows = rows
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mRows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As iGRow
            Get
                Return mRows(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mRows.GetEnumerator()
        End Function
    End Class

End Namespace
