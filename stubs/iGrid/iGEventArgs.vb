' Stand-in for 10Tec iGrid (TenTec.Windows.iGridLib): the event arguments of the events the program handles.

Namespace TenTec.Windows.iGridLib

    Public Class iGAfterCommitEditEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal rowIndex As Integer, ByVal colIndex As Integer)
            Me.RowIndex = rowIndex
            Me.ColIndex = colIndex
        End Sub

        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColIndex As Integer
    End Class

    Public Class iGAfterAutoGroupRowCreatedEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal autoGroupRowIndex As Integer, ByVal groupedRowIndex As Integer, ByVal groupedColIndex As Integer)
            Me.AutoGroupRowIndex = autoGroupRowIndex
            Me.GroupedRowIndex = groupedRowIndex
            Me.GroupedColIndex = groupedColIndex
        End Sub

        Public ReadOnly Property AutoGroupRowIndex As Integer
        Public ReadOnly Property GroupedRowIndex As Integer
        Public ReadOnly Property GroupedColIndex As Integer
    End Class

    ''' <summary>
    ''' Has no members in this stub, unlike iGrid, whose double-click arguments give the cell's
    ''' RowIndex and ColIndex.
    ''' </summary>
    Public Class iGCellDoubleClickEventArgs
        Inherits EventArgs
    End Class

    Public Class iGColHdrClickEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal colIndex As Integer)
            Me.ColIndex = colIndex
        End Sub

        Public ReadOnly Property ColIndex As Integer
    End Class

End Namespace
