Option Explicit On
Imports TenTec.Windows.iGridLib


''' <summary>
''' Manages subtotal rows in an iGrid.
''' </summary>
Public Class iGSubtotalManager

#Region " Private implementation "

    ''' <summary>
    ''' Collection of column indices for subtotal calculations and Grids.
    ''' </summary>
    Private Shared fGridsIndices As New Hashtable

    ''' <summary>
    ''' Represents cell style for subtotal rows.
    ''' </summary>
    Private Shared fCellStyleSubtotal As New iGCellStyle

    ''' <summary>
    ''' Specifies whether to show calculated subtotal values in grid cells.
    ''' </summary>
    Private Shared fShowSubtotalsInCells As Boolean

#End Region

#Region " Public "

    ''' <summary>
    ''' Shows subtotals in the specified grid.
    ''' </summary>
    ''' <param name="grid">The grid.</param>
    ''' <param name="colIndices">The column indices, to make subtotals for.</param>
    Public Shared Sub ShowSubtotals(ByVal grid As iGrid, ByVal colIndices As Integer())

        ' Subtotal rows are recognised only by the Tag value set in AdjustSubtotals, so any data
        ' row given the same Tag would be treated as a subtotal and deleted by RemoveSubtotals.
        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        If colIndices Is Nothing Then
            Throw New ArgumentNullException("colIndices")
        End If

        ' Copy column indices to another array for more safety.
        Dim cols(colIndices.Length - 1) As Integer
        ' The copy keeps later changes to the caller's array from altering which columns are
        ' summed.
        Array.Copy(colIndices, cols, colIndices.Length)

        ' If we don't know the grid yet, associate the given column indices with it.
        If Not fGridsIndices.ContainsKey(grid) Then
            ' Write event code needs to be done only once.
            AssignEventHandlers(grid)
            ' Handlers are attached only on first registration, so calling this again does not
            ' make each event recalculate twice.
            fGridsIndices.Add(grid, cols)
        Else
            ' If the grid is already associated with column indices, just store the given indices instead of the old array.
            fGridsIndices(grid) = cols
        End If

        ' Update the subtotals.
        AdjustSubtotals(grid)
    End Sub

    ''' <summary>
    ''' Hides the subtotals in the specified grid.
    ''' </summary>
    ''' <param name="grid">The grid.</param>
    Public Shared Sub HideSubtotals(ByVal grid As iGrid)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        ' An unregistered grid is ignored.
        If fGridsIndices.ContainsKey(grid) Then
            ' Remove the subtotal rows.
            RemoveSubtotals(grid)

            ' Remove the event raising code.
            RemoveEventHandlers(grid)

            ' Remove the grid from the tracking list.
            fGridsIndices.Remove(grid)
        End If

    End Sub

    ''' <summary>
    ''' Determines whether the specified row is a subtotal.
    ''' </summary>
    ''' <param name="row">The row.</param>
    ''' <returns>
    ''' 	<c>true</c> if the specified row is a subtotal; otherwise, <c>false</c>.
    ''' </returns>
    Public Shared Function IsSubtotal(ByVal row As iGRow) As Boolean

        If row Is Nothing Then
            Throw New ArgumentNullException("row")
        End If

        Return "Sub totale".Equals(row.Tag)
    End Function

    ''' <summary>
    ''' Gets or sets the back color of a subtotal row.
    ''' </summary>
    ''' <value>The back color.</value>
    Public Shared Property BackColor() As Object
        Get
            ' One style object is shared by every registered grid, so a change affects all of
            ' them.
            Return fCellStyleSubtotal.BackColor
        End Get
        Set(ByVal value As Object)
            fCellStyleSubtotal.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the fore color of a subtotal row.
    ''' </summary>
    ''' <value>The fore color.</value>
    Public Shared Property ForeColor() As Object
        Get
            Return fCellStyleSubtotal.ForeColor
        End Get
        Set(ByVal value As Object)
            fCellStyleSubtotal.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets a value indicating whether or not to show subtotals in cells or just within row text-cell.
    ''' </summary>
    ''' <value>
    ''' <c>true</c> if [show subtotals in cells]; otherwise, <c>false</c>.
    ''' </value>
    Public Shared Property ShowSubtotalsInCells() As Boolean
        Get
            Return fShowSubtotalsInCells
        End Get
        Set(ByVal value As Boolean)
            ' This takes effect at the next recalculation. Existing subtotal rows are reused with
            ' their current type.
            fShowSubtotalsInCells = value
        End Set
    End Property

#End Region

#Region " Private "

    ''' <summary>
    ''' Assigns required event handlers for the given grid.
    ''' </summary>
    Private Shared Sub AssignEventHandlers(ByVal grid As iGrid)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        AddHandler grid.BeforeContentsGrouped, AddressOf BeforeContentsGrouped
        AddHandler grid.AfterContentsGrouped, AddressOf AfterContentsGrouped
        AddHandler grid.AfterCommitEdit, AddressOf AfterCommitEdit
    End Sub

    ''' <summary>
    ''' Removes required event handlers for the given grid.
    ''' </summary>
    Private Shared Sub RemoveEventHandlers(ByVal grid As iGrid)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        RemoveHandler grid.BeforeContentsGrouped, AddressOf BeforeContentsGrouped
        RemoveHandler grid.AfterContentsGrouped, AddressOf AfterContentsGrouped
        RemoveHandler grid.AfterCommitEdit, AddressOf AfterCommitEdit
    End Sub

    ''' <summary>
    ''' Handles the BeforeContentsGrouped event.
    ''' </summary>
    Private Shared Sub BeforeContentsGrouped(ByVal sender As Object, ByVal e As EventArgs)

        Dim grid As iGrid = DirectCast(sender, iGrid)
        ' This is paired with EndUpdate in AfterContentsGrouped, so it depends on the grid raising
        ' both events.
        grid.BeginUpdate()

        ' Remove the subtotal rows before grouping is changed.
        RemoveSubtotals(grid)
    End Sub

    ''' <summary>
    ''' Handles the AfterContentsGrouped event.
    ''' </summary>
    Private Shared Sub AfterContentsGrouped(ByVal sender As Object, ByVal e As EventArgs)

        Dim grid As iGrid = DirectCast(sender, iGrid)

        ' Update the subtotal rows as the grouping has been changed.
        AdjustSubtotals(grid)
        grid.EndUpdate()
    End Sub

    ''' <summary>
    ''' Handles the AfterCommitEdit event.
    ''' </summary>
    ''' <remarks>This method is somewhat a workaround.</remarks>
    Private Shared Sub AfterCommitEdit(ByVal sender As Object, ByVal e As iGAfterCommitEditEventArgs)

        ' Check whether the cell value has been modified in the given grid row
        ' and update the subtotals.

        Dim grid As iGrid = DirectCast(sender, iGrid)
        Dim cols As Integer() = DirectCast(fGridsIndices(grid), Integer())
        For Each colIndex As Integer In cols
            ' Only edits in a subtotal column trigger a full recalculation.
            If colIndex = e.ColIndex Then
                grid.BeginUpdate()
                Try
                    AdjustSubtotals(grid)
                Finally
                    grid.EndUpdate()
                End Try

                Exit For
            End If
        Next colIndex
    End Sub

    ''' <summary>
    ''' Removes subtotal rows for the given grid.
    ''' </summary>
    Private Shared Sub RemoveSubtotals(ByVal grid As iGrid)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        ' Iterates backwards so RemoveAt does not shift rows that are still to be checked.
        For index As Integer = grid.Rows.Count - 1 To 0 Step -1
            If IsSubtotal(grid.Rows(index)) Then
                grid.Rows.RemoveAt(index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adjusts the subtotals for the given grid.
    ''' </summary>
    Private Shared Sub AdjustSubtotals(ByVal grid As iGrid)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        If Not fGridsIndices.Contains(grid) Then
            Throw New ArgumentException("grid")
        End If


        ' The sums are indexed by column position and level 0 to GroupObject.Count. For example, 2
        ' columns and 2 grouping levels give a 2x3 array.
        Dim cols As Integer() = DirectCast(fGridsIndices(grid), Integer())

        ' Determine the number of grouping levels and initialize the subtotal variable.
        Dim subtotals(cols.Length - 1, grid.GroupObject.Count) As Decimal

        ' Create a row pattern from default one.
        Dim rowPatSubtotal As iGRowPattern = grid.DefaultRow.Clone()

        ' Enable hierarchy indentation if needed and set some attributes required for adjusting.
        If fShowSubtotalsInCells Then
            ' Normal rows show sums in the data columns, while ManualGroupRow shows them as text
            ' in the row text cell.
            rowPatSubtotal.Type = iGRowType.Normal
        Else
            rowPatSubtotal.Type = iGRowType.ManualGroupRow
        End If
        rowPatSubtotal.Tag = "Sub totale"

        ' Iterate through rows and adjust subtotals.
        Dim oldLevel As Integer = 0   ' Optimization for AdjustSubtotals() calls below.
        ' The loop re-reads Rows.Count on each pass because the inner AdjustSubtotals inserts rows
        ' and advances rowIndex by reference.
        Dim rowIndex As Integer = 0
        Do Until rowIndex >= grid.Rows.Count

            Dim row As iGRow = grid.Rows(rowIndex)
            ' Invisible rows are neither summed nor used for level changes, and oldLevel is left
            ' unchanged.
            If Not row.Visible Then
                ' Don't process invisible rows
                rowIndex += 1
                Continue Do
            End If

            Dim level As Integer = row.Level
            ' A subtotal row's level is lowered by one so the inner call treats this existing row
            ' as the subtotal for its own level and refills it in place instead of inserting
            ' another. This lets the method run again on a grid that already has subtotal rows.
            If row.Type = iGRowType.AutoGroupRow Or IsSubtotal(row) Then
                ' We are in a group row or in a subtotal row, adjust the subtotals.

                If IsSubtotal(row) Then
                    ' If we are at a subtotal row, lower the level by one to force adjusting all subtotals below this one.
                    level -= 1
                End If

                AdjustSubtotals(grid, rowIndex, subtotals, oldLevel, level, rowPatSubtotal)
            Else
                For col As Integer = 0 To cols.Length - 1
                    ' Normal row, add values to subtotals.
                    Dim value As Decimal

                    Try
                        ' A value that fails conversion to Decimal counts as zero.
                        value = CType(row.Cells(cols(col)).Value, Decimal)
                    Catch e As Exception
                        value = 0
                    End Try

                    ' Each data value is added at every level, so each open group at each level
                    ' accumulates it. For example, values 5 and 7 under one level-1 group give 12
                    ' at levels 1 and 0. Writing the level-1 subtotal resets only level 1, while
                    ' level 0 keeps accumulating.
                    For subLevel As Integer = grid.GroupObject.Count To 0 Step -1
                        subtotals(col, subLevel) += value
                    Next subLevel

                Next col
            End If

            oldLevel = level
            rowIndex += 1
        Loop

        ' At last adjust all subtotals below the last normal row.
        AdjustSubtotals(grid, rowIndex, subtotals, oldLevel, -1, rowPatSubtotal)
    End Sub

    ''' <summary>
    ''' Adjusts the subtotals for the given row level.
    ''' </summary>
    Private Shared Sub AdjustSubtotals(ByVal grid As iGrid, _
                                       ByRef rowIndex As Integer, _
                                       ByVal subtotalValues As Decimal(,), _
                                       ByVal oldLevel As Integer, _
                                       ByVal level As Integer, _
                                       ByVal rowPat As iGRowPattern)

        If grid Is Nothing Then
            Throw New ArgumentNullException("grid")
        End If

        If Not fGridsIndices.Contains(grid) Then
            Throw New ArgumentException("grid")
        End If

        ' rowIndex may equal Rows.Count, in which case Insert appends at the end.
        If rowIndex < 0 OrElse rowIndex > grid.Rows.Count Then
            Throw New ArgumentOutOfRangeException("rowIndex")
        End If


        If subtotalValues Is Nothing Then
            Throw New ArgumentNullException("subtotalValues")
        End If

        ' Level -1 is allowed so that the final call also closes level 0 and writes the grand
        ' total.
        If oldLevel < -1 OrElse oldLevel > grid.GroupObject.Count Then
            Throw New ArgumentOutOfRangeException("oldLevel")
        End If

        If level < -1 OrElse level > grid.GroupObject.Count Then
            Throw New ArgumentOutOfRangeException("level")
        End If

        If rowPat Is Nothing Then
            Throw New ArgumentNullException("rowPat")
        End If


        Dim cols As Integer() = DirectCast(fGridsIndices(grid), Integer())
        ' Writes one subtotal row per level being closed, deepest first. For example, oldLevel 2
        ' and level 0 give rows for levels 2 and then 1.
        While oldLevel > level
            ' Get a row and check whether it is already a subtotal row. If Not, insert a new row.
            Dim row As iGRow
            Dim isSubtotalRow As Boolean
            If rowIndex < grid.Rows.Count Then
                isSubtotalRow = IsSubtotal(grid.Rows(rowIndex))
            Else
                isSubtotalRow = False
            End If
            If Not isSubtotalRow Then
                ' The shared pattern is mutated, so the level must be set before each Insert.
                rowPat.Level = oldLevel
                row = grid.Rows.Insert(rowIndex, rowPat)
                ' Moves past the inserted row, so the next, shallower subtotal goes after it and
                ' the caller's index stays on the row it was processing.
                rowIndex += 1
            Else
                ' An existing subtotal row is reused in place, and rowIndex stays on it so the
                ' caller's loop steps past it.
                row = grid.Rows(rowIndex)
            End If


            If fShowSubtotalsInCells Then
                ' Set the subtotal cell style and the values.
                For Each cell As iGCell In row.Cells
                    cell.Style = fCellStyleSubtotal
                Next


                For col As Integer = 0 To subtotalValues.GetLength(0) - 1
                    Try
                        row.Cells(cols(col)).Value = subtotalValues(col, oldLevel)
                        ' Resetting after writing makes the next group at this level start from
                        ' zero.
                        subtotalValues(col, oldLevel) = 0
                    Catch ex As Exception

                    End Try
                Next col


            Else
                ' Fill a string with subtotal header text.
                Dim str As String = "Sub Totali: "
                For col As Integer = 0 To subtotalValues.GetLength(0) - 1
                    Dim value As Decimal = subtotalValues(col, oldLevel)
                    ' The text looks like "Sub Totali: Qty = 12; " and repeats the column header
                    ' text for each summed column.
                    str = str & grid.Cols(cols(col)).Text & " = " & value.ToString & "; "
                    subtotalValues(col, oldLevel) = 0
                Next col

                ' Set the string as row text.
                row.RowTextCell.Style = fCellStyleSubtotal
                row.RowTextCell.Value = str
            End If


            oldLevel -= 1
        End While
    End Sub

#End Region

End Class
