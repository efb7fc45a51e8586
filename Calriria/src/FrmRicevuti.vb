' Lets the user pick ordered books still to be received and open a receiving dialog for one of
' them. Search criteria come from the UCercaLibro control. AvviaRicerca queries the reservations
' in two states and stores the table in _DtRicerca. ApplicaFiltri narrows its DefaultView by
' editor and distributor text, and ConnettiGrigliaRicerca loads that view into the grid, with
' LayOutGriglia choosing which columns show. After each receiving dialog closes, the same search
' runs again, and when nothing is left the form can return to the filter tab.
Imports DevComponents.DotNetBar
Imports TenTec.Windows.iGridLib
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmRicevuti
    Private _DtRicerca As DataTable
    Private _dataViewRicerca As DataView
    ''' <summary>
    ''' Stays True until the form is first shown, so the filter TextChanged handler does nothing
    ''' while the form loads.
    ''' </summary>
    Private _InLoading = True

    Private Sub FrmRicevuti_Load(sender As Object, e As EventArgs) Handles Me.Load
        InizializzaStartForm()
    End Sub

    Private Sub FrmRicevuti_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Normal
        UCercaLibro.SettaFocus()
        _InLoading = False

    End Sub
    ''' <summary>
    ''' While the results tab (index 1) is selected, any attempt to restore the window is turned
    ''' back into Maximized.
    ''' </summary>
    Private Sub FrmRicevuti_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If TabRicerca.SelectedTabIndex = 1 Then
            If Not Me.WindowState = FormWindowState.Maximized Then Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
    ''' <summary>
    ''' Builds a DataView RowFilter of prefix LIKE clauses joined by AND, then reloads the grid from
    ''' the filtered view.
    ''' </summary>
    Private Sub ApplicaFiltri()
        Dim s As String = ""
        _dataViewRicerca = _DtRicerca.DefaultView

        ' Single quotes are doubled before EscapeLike runs, so the text stays inside the quoted
        ' filter literal.
        If txtEditore.Text.Trim.Length > 0 Then s &= " Editore LIKE '" & EscapeLike(txtEditore.Text.Replace("'", "''").Trim) & "%' AND"
        If TxtDistributore.Text.Trim.Length > 0 Then s &= " Distributore LIKE '" & EscapeLike(TxtDistributore.Text.Replace("'", "''").Trim) & "%' AND"

        ' Drops the trailing " AND". The string starts with a space, so Trim shortens it by one.
        ' For " Editore LIKE 'AB%' AND" (23 chars), Trim gives 22, and Substring(0, 19) leaves "
        ' Editore LIKE 'AB%'". With both boxes empty, s stays "" and the view is unfiltered.
        If s.Contains("AND") Then s = s.Substring(0, s.Trim.Length - 3)
        _dataViewRicerca.RowFilter = s
        ConnettiGrigliaRicerca()
    End Sub
    ''' <summary>
    ''' Opens the receiving dialog for the first selected row, then repeats the search with the
    ''' unchanged UCercaLibro criteria.
    ''' </summary>
    Private Sub ApriRicevuti()
        If IGridRisultato.SelectedRows.Count = 0 Then Return
        Dim row As iGRow = IGridRisultato.SelectedRows(0)
        ' A row with an empty FkANALIB opens no dialog.
        If row.Cells("FkANALIB").Value.ToString.Trim.Length = 0 Then Return

        Dim Frm As New FrmRicevutoPrenotazione(row.Cells("AUTORE").Value.ToString.Trim.ToUpper, row.Cells("EDITORE").Value.ToString.Trim.ToUpper, row.Cells("TITOLO").Value.ToString.Trim.ToUpper, row.Cells("ISBN").Value.ToString, row.Cells("EURO").Value.ToString, CInt(row.Cells("QTAORDINATA").Value))
        Frm.ShowDialog()

        ' Rebuilds the result set after the dialog closes. An empty result offers a return to the
        ' filter tab, and otherwise the grid is refilled with the current filters.
        _DtRicerca = AvviaRicerca()
        If _DtRicerca Is Nothing OrElse _DtRicerca.Rows.Count = 0 Then
            If MessageBox.Show("Sono stati evasi tutti i ricevuti per le ricerche effettuate" & vbCrLf & " Avviare una nuova Ricerca ?", "Operazione Terminata ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Pulisci i Filtri E abilita il pulsato cerca per una nuova ricerca 
                TabRicerca.SelectedTab = TabItemFiltri
                InizializzaStartForm()
                UCercaLibro.TxtISBN.Focus()
            End If
            lblMessaggio.Visible = False
            lblMessaggio.Refresh()
            Application.DoEvents()
        Else

            ' The count label uses the singular form only when exactly one row came back.
            lblrisultato.Text = IIf(_DtRicerca.Rows.Count = 1, "1 Libro Ritrovato ", _DtRicerca.Rows.Count & " Libri Ritrovati ")
            _dataViewRicerca = _DtRicerca.DefaultView
            ApplicaFiltri()
            FocusSuSecondaGrigliaTab()
        End If
    End Sub
    ''' <summary>
    ''' Clears the rows before FillWithData so that rows from an earlier fill are not kept.
    ''' </summary>
    Private Sub ConnettiGrigliaRicerca()
        IGridRisultato.Rows.Clear()
        IGridRisultato.FillWithData(_dataViewRicerca)
        LayOutGriglia()
    End Sub
    ''' <summary>
    ''' Clears the search control and sets the form back to the small, centred, normal-state size
    ''' used for the filter tab.
    ''' </summary>
    Private Sub InizializzaStartForm()
        UCercaLibro.Pulisci()
        Me.Width = 519
        Me.Height = 319
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Builds an ANLIB0F criteria object from the search control and asks TBL_PRENOTAZIONI for
    ''' reservations waiting to be received.
    ''' </summary>
    Private Function AvviaRicerca() As DataTable
        Dim Prenot As New TBL_PRENOTAZIONI
        Dim oLibro As New ANLIB0F
        oLibro.AUTORE = UCercaLibro.GetAutore
        oLibro.TITOLO = UCercaLibro.GetTitoloLibro
        oLibro.CODISBN = UCercaLibro.GetCodiceISBN

        Dim CodED As String = UCercaLibro.GetCodiceEditore.ToString()
        Dim CodMat As String = UCercaLibro.GetCodiceMateria.ToString()
        ' A code of "0" is left unset on oLibro, so it adds no editor or subject criterion.
        If Not CodED.Trim = "0" Then oLibro.CODED = UCercaLibro.GetCodiceEditore
        If Not CodMat.Trim = "0" Then oLibro.CODMAT = UCercaLibro.GetCodiceMateria

        ' Solo quelle da Ordinare E Ordinati 
        Dim StatoPrenotazione() As Int32
        ' ReDim Preserve on the unassigned array creates two elements, indexes 0 and 1, which hold
        ' the two states.
        ReDim Preserve StatoPrenotazione(1)
        StatoPrenotazione(0) = 100
        StatoPrenotazione(1) = 110

        ' Cleared before the call so the error text from an earlier search does not carry over.
        _pErrore = ""
        Return Prenot._GetElencoPrenotazioniDaRicevere(oLibro, StatoPrenotazione, _pErrore, True)
    End Function
    ''' <summary>
    ''' Matches each column by its upper-cased header text and hides every column not named in a
    ''' Case.
    ''' </summary>
    Private Sub LayOutGriglia()
        Dim i As Int32 = 0
        For i = 0 To IGridRisultato.Cols.Count - 1
            Select Case IGridRisultato.Cols(i).Text.ToString.ToUpper
                Case "DAPREN"
                    IGridRisultato.Cols(i).Visible = True
                    ' The reservation flag column becomes an editable checkbox and is retitled
                    ' "Prenotati".
                    IGridRisultato.Cols(i).CellStyle.Type = iGCellType.CheckBox
                    IGridRisultato.Cols(i).Text = "Prenotati"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                Case "TITOLO", "AUTORE", "EDITORE", "DISTRIBUTORE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(i).AutoWidth(True)

                Case "ISBN"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "ISBN"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False

                Case "QTAORDINATA"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Qta. Ord."
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(i).AutoWidth(True)
                    ' Quantity columns hold Int32 values and use bold colours: navy for ordered,
                    ' dark green for received.
                    IGridRisultato.Cols(i).CellStyle.ValueType = Type.GetType("System.Int32")
                    IGridRisultato.Cols(i).CellStyle.ForeColor = Color.Navy
                    IGridRisultato.Cols(i).CellStyle.Font = New Font("Tahoma", 8.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Case "QTARICEVUTO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Qta. Ric."
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ValueType = Type.GetType("System.Int32")
                    IGridRisultato.Cols(i).CellStyle.ForeColor = Color.DarkGreen
                    IGridRisultato.Cols(i).CellStyle.Font = New Font("Tahoma", 8.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Case "STATO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case Else
                    IGridRisultato.Cols(i).Visible = False
            End Select

        Next
    End Sub
    ''' <summary>
    ''' Runs the search with the form disabled and a wait cursor. The message label is painted first
    ''' through Refresh and DoEvents, because the query blocks the UI thread.
    ''' </summary>
    Private Sub Ricerca_E_SecondaTab()
        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        _DtRicerca = AvviaRicerca()
        ' With no result, the form stays on the filter tab and is re-enabled.
        If _DtRicerca Is Nothing OrElse _DtRicerca.Rows.Count = 0 Then
            MessageBox.Show("Non è stato ritrovato alcun Libro in archivio per i filtri applicati", "Nessun Libro ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            lblMessaggio.Visible = False
            lblMessaggio.Refresh()
            Application.DoEvents()
            Me.Cursor = Cursors.Arrow
            Me.Enabled = True
        Else
            lblrisultato.Text = IIf(_DtRicerca.Rows.Count = 1, "1 Libro Ritrovato da Ordini", _DtRicerca.Rows.Count & " Libri Ritrovati da Ordini")
            ApplicaFiltri()
            ' Maximizing comes before the results tab is selected, and the Resize handler then
            ' keeps the form maximized while that tab is shown.
            Me.WindowState = FormWindowState.Maximized
            TabRicerca.SelectedTab = TabItemRisultati
            lblMessaggio.Visible = False
            lblMessaggio.Refresh()

            Me.Cursor = Cursors.Arrow
            Me.Enabled = True
            ' Focus moves to the grid only after Enabled is True again.
            FocusSuSecondaGrigliaTab()
        End If
    End Sub
    Private Sub IGridRisultato_DoubleClick(sender As Object, e As EventArgs) Handles IGridRisultato.DoubleClick
        If IGridRisultato.SelectedRows.Count = 0 Then Return
        ApriRicevuti()
    End Sub
    Private Sub IGridRisultato_SelectionChanged(sender As Object, e As EventArgs) Handles IGridRisultato.SelectionChanged
        If IGridRisultato.SelectedRows.Count = 0 Then Return
        Dim row As iGRow = IGridRisultato.SelectedRows(0)


    End Sub
    ''' <summary>
    ''' Selects the first cell and activates its row, so Enter or a double click works at once.
    ''' </summary>
    Private Sub FocusSuSecondaGrigliaTab()
        IGridRisultato.Focus()
        ' When the filtered grid holds no rows there is no cell to select, so only the focus
        ' moves.
        If IGridRisultato.Rows.Count = 0 Then Return
        IGridRisultato.Cells(0, 0).Selected = True
        IGridRisultato.PerformAction(iGActions.SetCurCellSelected)
        IGridRisultato.PerformAction(iGActions.ActivateCurrentRow)
    End Sub
    ''' <summary>
    ''' Enter, pressed either on the form or on the grid, opens the receiving dialog for the
    ''' selected row.
    ''' </summary>
    Private Sub FrmRicevuti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress, IGridRisultato.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            If IGridRisultato.SelectedRows.Count = 0 Then Return
            Dim row As iGRow = IGridRisultato.SelectedRows(0)
            ApriRicevuti()
        End If
    End Sub

    ''' <summary>
    ''' Returns to the filter tab and resets the form size without running a search.
    ''' </summary>
    Private Sub CmdRicomincia_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' Ricarica Filtri 
        TabRicerca.SelectedTab = TabItemFiltri
        InizializzaStartForm()
        UCercaLibro.SettaFocus()
    End Sub
    Private Sub CmdCerca_Click(sender As Object, e As EventArgs) Handles CmdCerca.Click
        ' Vai Al Msg e Avvia la ricerca per i filtri selezionati 
        Ricerca_E_SecondaTab()
    End Sub
    ''' <summary>
    ''' Closes the form and then disposes it.
    ''' </summary>
    Private Sub CmdEsciTS1_Click(sender As Object, e As EventArgs) Handles CmdEsciTS1.Click
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub CmdEsci_Click(sender As Object, e As EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()

    End Sub
    ''' <summary>
    ''' Handles both filter boxes, so each keystroke refilters the current result set without
    ''' querying the database again.
    ''' </summary>
    Private Sub txtEditore_TextChanged(sender As Object, e As EventArgs) Handles txtEditore.TextChanged, TxtDistributore.TextChanged
        If _InLoading = True Then Exit Sub
        ApplicaFiltri()
    End Sub
    ''' <summary>
    ''' Clearing each box raises TextChanged, so the filter is rebuilt once per box.
    ''' </summary>
    Private Sub cmdSvota_Click(sender As Object, e As EventArgs) Handles cmdSvota.Click
        TxtDistributore.Text = ""
        txtEditore.Text = ""
    End Sub

    ''' <summary>
    ''' This menu item and the next both lead to the same receiving dialog.
    ''' </summary>
    Private Sub TRicevuto_Click(sender As Object, e As EventArgs) Handles TRicevuto.Click
        ApriRicevuti()
    End Sub
    Private Sub T_Ricevuto_Click(sender As Object, e As EventArgs) Handles T_Ricevuto.Click
        ApriRicevuti()
    End Sub
    ''' <summary>
    ''' Puts ISBN text, one value per line, on the clipboard for the selected rows.
    ''' </summary>
    Private Sub T_CopiaCodiceBarra_Click(sender As Object, e As EventArgs) Handles T_CopiaCodiceBarra.Click

        Dim CodiciSelezionati As String = String.Empty
        ' The clipboard is emptied only with a selection, so with none it is left as it was.
        If IGridRisultato.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Clipboard.Clear()

            For i As Int32 = 0 To IGridRisultato.SelectedRows.Count - 1
                Me.Cursor = Cursors.WaitCursor
                CodiciSelezionati &= IGridRisultato.SelectedRows(i).Cells("ISBN").Value.ToString & vbCrLf
                Exit For
            Next

            Me.Cursor = Cursors.Arrow
            ' If setting the clipboard throws, the exception text is shown and the clipboard is
            ' emptied.
            Try
                Clipboard.SetText(CodiciSelezionati)
            Catch ex As Exception
                MessageBox.Show("Memoria esaurita. Riprovare  " & vbCrLf & "ERR :" & ex.ToString, "Errore", MessageBoxButtons.OK)
                Clipboard.Clear()

            End Try
        End If

    End Sub
    ''' <summary>
    ''' The search control's completion event starts the same search as the Cerca button. Result and
    ''' NResult are not used.
    ''' </summary>
    Private Sub UCercaLibro_ExecutionStopped(ByVal Result As Boolean, ByVal NResult As Integer) Handles UCercaLibro.ExecutionStopped
        Ricerca_E_SecondaTab()
    End Sub
End Class
