' Configures the booking grid's columns and row colours, records which book ids appear in a
' booking detail table, and drives the receipts panel for inserting, editing and deleting receipts
' and for showing notes. PopolaDopoLostFocus links these steps: it can create a missing customer
' record, then loads the customer and their deposit, reloads the receipts and bookings, and
' recomputes the delivery total. Inserting, editing and showing notes each open a panel and
' disable the toolbar and both grids. _idIncasso is -1 for a new receipt and holds the receipt id
' when editing. Errors travel through PublicVariabili._pErrore, which is cleared before a database
' call and checked after it.
Imports TenTec.Windows
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports dbutility.CalriRia.Database

Imports CrystalDecisions
Imports DevComponents.Editors

Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Net.Mail
Imports System.text

Imports dbutility

Imports CrystalDecisions.Shared

Imports DevComponents.Editors.DateTimeAdv
Imports TenTec.Windows.iGridLib.iGPopupCalendar

Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "PRIVATE SUB FUNCTION"
    ''' <summary>
    ''' Walks every column by its upper-cased header text. Known headers are shown with Italian
    ''' captions and made read-only, except the quantity column, and every other column is hidden.
    ''' Several cases match both the raw field name and the caption set here (e.g. "SCONTO" and "%
    ''' SCONTO"), so those columns are still recognised after a caption has been replaced.
    ''' </summary>
    Private Sub LayoutGriglia()

        Dim _i As Integer = 0
        For _i = 0 To Me.IGridPrenotazione.Cols.Count - 1

            Select Case IGridPrenotazione.Cols(_i).Text.ToString.ToUpper
                Case "ISBN"
                    IGridPrenotazione.Cols(_i).Text = "Isbn"
                    IGridPrenotazione.Cols(_i).Visible = True
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "AUTORE", "EDITORE", "TITOLO"
                    IGridPrenotazione.Cols(_i).Visible = True
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "SCONTO", "% SCONTO"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "% Sconto"
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "QUANTITA"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Q.ta"
                    ' Quantity is the only column this method leaves editable; every other visible
                    ' column is set to read-only.
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    ' The bold font sets the editable quantity cells apart from the read-only
                    ' ones.
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "TOTALE"
                    IGridPrenotazione.Cols(_i).Text = "Totale"
                    IGridPrenotazione.Cols(_i).Visible = True
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    ' Shows the value with a euro sign, group separators and two decimals, e.g.
                    ' 1234.5 becomes "€1,234.50" under an English culture; the separators follow
                    ' the current culture.
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    ' The total uses a fixed width of 65 instead of fitting its content.
                    Me.IGridPrenotazione.Cols.Item(_i).Width = 65
                Case "PZZOUNITARIO", "P.ZZO UN."
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "P.zzo Un."
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "STATO"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Stato"
                    IGridPrenotazione.Cols(_i).AutoWidth(True)
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Me.IGridPrenotazione.Cols.Item(_i).AutoWidth(True)
                Case "DATAPRENOTAZIONE", "PRENOTATO IL"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Prenotato il"
                    IGridPrenotazione.Cols(_i).Width = 80
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    ' Any exception raised while setting the date format is ignored, and the
                    ' column keeps its previous format.
                    Try
                        Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:dd/MM/yyyy}"
                    Catch ex As Exception
                    End Try
                Case "DATAORDINE", "ORDINATO IL"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Ordinato il"
                    IGridPrenotazione.Cols(_i).Width = 80
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Try

                        Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:dd/MM/yyyy}"
                    Catch ex As Exception
                    End Try
                Case "DATARICEVUTO", "RICEVUTO IL"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Ricevuto il"
                    IGridPrenotazione.Cols(_i).Width = 80
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Try
                        Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:dd/MM/yyyy}"
                    Catch ex As Exception
                    End Try
                Case "DATACONSEGNA", "CONSEGNATO IL"
                    IGridPrenotazione.Cols(_i).Visible = True
                    IGridPrenotazione.Cols(_i).Text = "Consegnato il"
                    IGridPrenotazione.Cols(_i).Width = 94
                    Me.IGridPrenotazione.Cols.Item(_i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                    Try
                        Me.IGridPrenotazione.Cols.Item(_i).CellStyle.FormatString = "{0:dd/MM/yyyy}"
                    Catch ex As Exception
                    End Try
                ' FKSTATO also falls here and is hidden, but its cell values are still read in the
                ' colouring loop below.
                Case Else
                    IGridPrenotazione.Cols(_i).Visible = False
            End Select

        Next

        Dim i As Integer
        ' Colours each row by its status. Rows with blank STATO text are skipped and keep their
        ' current colour.
        For i = 0 To Me.IGridPrenotazione.Rows.Count - 1
            If Me.IGridPrenotazione.Rows(i).Cells("STATO").Value.ToString.Trim.Length > 0 Then
                ' Compares the FKSTATO cell with the status constants: EVASO gives light blue,
                ' RICEVUTO gives light yellow, and any other value gives white.
                Select Case Me.IGridPrenotazione.Rows(i).Cells("FKSTATO").Value
                    Case Strutture.Prenotazioni.Stato.EVASO
                        Me.IGridPrenotazione.Rows(i).BackColor = Color.LightBlue
                    Case Strutture.Prenotazioni.Stato.RICEVUTO
                        Me.IGridPrenotazione.Rows(i).BackColor = Color.LightYellow
                    Case Else
                        Me.IGridPrenotazione.Rows(i).BackColor = Color.White
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills _HashIdLibri from the detail rows, keyed by book id, with the row index as a string
    ''' for the value, then shows the evaded-bookings checkbox.
    ''' </summary>
    Private Sub CaricaArrayLibri(ByVal iDtDettaglio As DataTable)

        Dim _i As Integer = 0
        Dim _In_Ordine As Boolean = False
        ' A null or empty table leaves the hash and the checkbox untouched.
        If iDtDettaglio Is Nothing OrElse iDtDettaglio.Rows.Count = 0 Then Exit Sub

        For _i = 0 To iDtDettaglio.Rows.Count - 1
            ' Rows whose FkANALIB is zero or negative are not recorded.
            If CInt(iDtDettaglio.Rows(_i).Item("FkANALIB").ToString) > 0 Then
                ' A row is added only when the lookup for its id returns Nothing, so a repeated id
                ' keeps the index of its first row. For example, ids 5, 7, 5 give 5→"0" and 7→"1".
                If _HashIdLibri.Item(CInt(iDtDettaglio.Rows(_i).Item("FkANALIB"))) Is Nothing Then

                    _HashIdLibri.Add(CInt(iDtDettaglio.Rows(_i).Item("FkANALIB")), _i.ToString)
                End If
            End If
            If _In_Ordine = False Then
                If iDtDettaglio.Rows(_i).Item("Fkstato") > 9 Then
                    _In_Ordine = True
                End If
            End If
        Next

        ' The checkbox appears only when the table had at least one row.
        Me.CkPrenotazioniEvase.Visible = True
    End Sub

    ''' <summary>
    ''' Runs once the customer combo has been resolved to _CodCli. A negative code means the
    ''' customer was not found, and the user is offered to add them. The method then loads the
    ''' customer and refreshes the deposit, the receipts, the bookings and the delivery total.
    ''' </summary>
    Private Sub PopolaDopoLostFocus()

        Dim _vai As Boolean
        If _CodCli < 0 Then
            ' Answering No leaves the form as it was, and the insert buttons stay in their current
            ' state.
            If MessageBox.Show("Attenzione " + vbCrLf + "Il Cliente  risulta " + " non essere presente in archivio" + vbCrLf + "Si desidera inserirlo ?", "Cliente non Presente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                'inserisco cliente anagrafica visto che è nuovo e mancava in anagrafica
                Dim _q As New dbutility.CalriRia.Database.Query.ANACLI0F
                ' The new customer's code is one more than the value GetMaxCODCLI leaves in
                ' _CodCli, e.g. 120 becomes 121.
                _q.GetMaxCODCLI(_CodCli, PublicVariabili._pErrore)
                Dim _Ana As New dbutility.CalriRia.Database.Mapping.ANACLI0F
                _CodCli = _CodCli + 1
                _Ana.CODCLI = _CodCli
                _Ana.TIPO = Strutture.TCliente.Cliente
                ' The new record takes the name typed in the combo box.
                _Ana.NOME = Me.ComboCliente.Text
                _Ana._Inserisci(_Ana, PublicVariabili._pErrore)
                ' A newly created customer has no earlier bookings, so the evaded-bookings
                ' checkbox is hidden.
                Me.CkPrenotazioniEvase.Visible = False
            End If
        End If

        _vai = False
        If Not Me.CkPrenotazioniEvase.Visible Then _vai = True Else _vai = Not (Me.CkPrenotazioniEvase.Checked)

        ' The customer is reloaded by code, so a record inserted just above is read back before
        ' the extra fields and the deposit are filled.
        CAnagrafica = New dbutility.CalriRia.Database.Mapping.ANACLI0F(_CodCli)
        'POPOLO LA PARTE COMPETENTE DELL ANAGRAFICA
        UExtra.popola(CAnagrafica)

        Me.dCaparra.Value = CAnagrafica.Caparra

        ' Reloads the receipts grid first, then the bookings, then recomputes the total in
        ' delivery.
        ConnettGriliaIncassi(_CodCli)
        ElaboraPrenotazioni(_CodCli)
        CalcolaTotaleInConsegna()

        ' The insert buttons become available only after a customer has been resolved.
        Me.TInserisci.Enabled = True
        Me.TInserisciDaPreno.Enabled = True


    End Sub

    ''' <summary>
    ''' Opens the receipt panel in insert mode with a zero amount and the current time.
    ''' </summary>
    Private Sub InserisciIncasso()
        Me.Label_Titolo_Incassi.Text = "INCASSI - INS."
        PublicVariabili._pErrore = ""
        Me.Panel_OperazioniINSMOD.Visible = True

        Me.Dins_Incasso.Value = 0.0
        Me.dDataIncasso_Ins.Value = Now

        ' The toolbar and both grids are disabled so the selection cannot change while the panel
        ' is open.
        Me.ToolStrip.Enabled = False
        Me.IGridPrenotazione.Enabled = False
        Me.IGridincassi.Enabled = False
        ' -1 marks the receipt in the panel as new rather than an existing id.
        Me._idIncasso = -1
    End Sub

    ''' <summary>
    ''' Needs a selected receipt row. It loads that receipt by the id in the first selected row and
    ''' puts its amount and date in the panel for editing.
    ''' </summary>
    Private Sub ModificaIncasso()
        If IGridincassi.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare la riga d'incasso che si intentende modificare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Label_Titolo_Incassi.Text = "INCASSI - MOD."
            PublicVariabili._pErrore = ""
            Me._idIncasso = IGridincassi.SelectedRows.Item(0).Cells("id").Value
            Me.Panel_OperazioniINSMOD.Visible = True
            Dim _INCASSI As New dbutility.CalriRia.Database.Mapping.TBL_INCASSI(Me._idIncasso)

            Me.Dins_Incasso.Value = _INCASSI.Incasso
            Me.dDataIncasso_Ins.Value = _INCASSI.DataIncasso

            Me.ToolStrip.Enabled = False
            Me.IGridPrenotazione.Enabled = False
            Me.IGridincassi.Enabled = False
            Me.dIncassi.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected receipt after confirmation, then writes a cash-register row that
    ''' reverses its amount and reloads the receipts grid.
    ''' </summary>
    Private Sub CancellaIncasso()

        If IGridincassi.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare la riga d'incasso che si intentende modificare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The default button is the first one, Yes.
            If MessageBox.Show("Sicuro di voler Cancellare l'incasso selezionato ", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' The receipt is loaded before it is deleted so its amount is still available for the
            ' reversing cash row.
            Dim _INCASSI As New dbutility.CalriRia.Database.Mapping.TBL_INCASSI(CInt(IGridincassi.SelectedRows.Item(0).Cells("id").Value))
            PublicVariabili._pErrore = ""
            _INCASSI._Cancellla(_INCASSI, PublicVariabili._pErrore)
            ' If the delete reports an error, the message is shown and no cash row is written.
            If PublicVariabili._pErrore <> "" Then
                MessageBox.Show(PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Builds a one-row table with the cash-register schema to record the reversal.
            Dim _cassa As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA
            Dim _dt As New DataTable("Cassa")
            _cassa._GetSchema(_dt, PublicVariabili._pErrore)

            Dim _nr As DataRow = _dt.NewRow
            _nr.Item("ID") = 1
            _nr.Item("IdRiferimento") = Me._CodCli
            _nr.Item("TipoOperazione") = "PRENOTAZIONE"
            _nr.Item("DataCassa") = Now
            _nr.Item("Qta") = 1
            ' Unit price and total both carry the negated amount with quantity 1, so deleting a
            ' 50.00 receipt writes -50.00.
            _nr.Item("pzzounitario") = -_INCASSI.Incasso
            _nr.Item("Tot") = -_INCASSI.Incasso
            _nr.Item("Descrizione") = "CANCELLAZIONE CAPARRA"
            _nr.Item("DettaglioDescrizione") = "cancellazione Incasso Per PrenoTazione : " + Me.ComboCliente.Text.ToString.ToUpper
            _nr.Item("TipoPagamento") = "CONTANTI"
            _nr.Item("Anno") = Now.Year
            _nr.Item("IdUser") = Utente.IdUtente

            _dt.Rows.Add(_nr)
            PublicVariabili._pErrore = ""

            _cassa._InserisciMassivo(_dt, PublicVariabili._pErrore)

            ' Clears the edit id and reloads the receipts for the current customer so the deleted
            ' row disappears.
            Me._idIncasso = -1
            Me.IGridincassi.Enabled = True
            Me.IGridincassi.Enabled = True
            ConnettGriliaIncassi(_CodCli)
        End If
    End Sub

    ''' <summary>
    ''' Shows the notes panel and locks the toolbar and both grids, as the receipt panel does.
    ''' </summary>
    Private Sub VisualizzaNote()
        PublicVariabili._pErrore = ""
        Me.PanelNOTE.Visible = True
        Me.ToolStrip.Enabled = False
        Me.IGridPrenotazione.Enabled = False
        Me.IGridincassi.Enabled = False
    End Sub

#End Region


End Class
