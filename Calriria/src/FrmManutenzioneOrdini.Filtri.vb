' Two filter checkbox handlers refresh the order view when a filter is toggled: the shipped-orders
' filter rebuilds the date list and reloads the grid for the selected date, and the other rebuilds
' the detail. While either handler runs, the form is disabled and shows a wait cursor.
Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub CkOrdiniEvasi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkOrdiniEvasi.CheckedChanged

        If _FormInLoading = True Then Exit Sub

        Me.Enabled = False : Me.Cursor = Cursors.WaitCursor

        If Me.CkOrdiniEvasi.Checked = True Then
            CkOrdiniEvasi.TextColor = Color.Navy
        Else
            CkOrdiniEvasi.TextColor = Color.Maroon
        End If
        ' The date list is rebuilt first, so SelectedValue below reflects the refreshed list.
        Me.ConnettiComboDate()
        Try

            ' If the date list is empty, SelectedValue is Nothing and the grid reload is skipped.
            If Me.ComboDateOrdini.SelectedValue IsNot Nothing AndAlso Me.ComboDateOrdini.SelectedValue.ToString.Trim.Length > 0 Then
                ' The trimmed date is kept in _DataSelezionata and passed to the grid reload.
                _DataSelezionata = Me.ComboDateOrdini.SelectedValue.ToString.Trim
                ConnettiGrigliaOrdini(_DataSelezionata)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This step follows the Try, so the form is re-enabled even after an error has been shown.
        Me.Enabled = True : Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub CkIncludi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkIncludi.CheckedChanged
        If _FormInLoading = True Then Exit Sub
        Me.Enabled = False : Me.Cursor = Cursors.WaitCursor
        ' The caption describes the current mode: checked limits the detail to the selected
        ' publisher, and unchecked includes every publisher of the selected distributor.
        If Me.CkIncludi.Checked = True Then
            CkIncludi.Text = " Visualizza Dettaglio solo Editore Selezionato"
        Else
            CkIncludi.Text = " Il Dettaglio Include Tutti gli Editori del Distributore Selezionato"
        End If
        PopolaDettaglio()
        Me.Enabled = True : Me.Cursor = Cursors.Arrow
    End Sub


End Class
