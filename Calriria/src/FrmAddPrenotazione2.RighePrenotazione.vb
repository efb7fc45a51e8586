' Handles the reservation rows of the booking form: deleting a row, delivering a single book,
' replacing the book of a row, and rebuilding the reservation grid with its subtotals. Each action
' reads the row selected in IGridPrenotazione and writes through the Database.Mapping table
' classes, with errors passed back in PublicVariabili._pErrore. It then refreshes the grid and the
' totals. Delivery marks the reservation and its order as fulfilled and records a negative
' warehouse movement; when a client is set it also adds a cash entry. The grid is rebuilt in one
' of two ways: one requeries the client's reservations from the database, the other refills from
' the in-memory _DtPrenotazioniFrontEnd. Both then reapply the subtotals and set whether each
' row's QUANTITA can be edited.
Imports System.Data.SqlClient
Imports System.Math
Imports TenTec.Windows
Imports dbUtility
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports System.Linq
Imports System.Threading.Thread
Imports System.Management
Imports DevComponents.DotNetBar.Layout
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database
Imports Calriria.Strutture

Imports Calriria.Utility
Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm
#Region "DICHIARAZIONE VARIABILI"

#End Region

    ''' <summary>
    ''' Marks one grid row as fulfilled in the database. A row with an empty FKSTATO, or one already
    ''' EVASO, returns True with no writes, and a state below RICEVUTO returns False with no writes.
    ''' Otherwise it updates the reservation, then the linked order, then inserts a stock movement,
    ''' and returns True. The outcome of these writes is not checked here; errors come back through
    ''' PublicVariabili._pErrore.
    ''' </summary>
    Private Function DisponiConsegnatoSingolo(ByVal Riga As iGRow) As Boolean
        DisponiConsegnatoSingolo = False
        If Riga.Cells("FKSTATO").Value.ToString.Trim.Length = 0 Then Return True
        Dim iStato As Integer = CInt(Riga.Cells("FKSTATO").Value)
        ' States are compared as numbers, so any value from RICEVUTO upward counts as received.
        If iStato >= Strutture.Prenotazioni.Stato.RICEVUTO Then
            If iStato = Strutture.Prenotazioni.Stato.EVASO Then Return True
            Dim ID As Integer = CInt(Riga.Cells("ID").Value)
            Dim Qta As Integer = CInt(Riga.Cells("Quantita").Value)
            Dim iFk_ANALIB As Integer = CInt(Riga.Cells("FkANALIB").Value)
            Dim iCodCLi As Integer = CInt(Riga.Cells("CodCli").Value)
            Dim cPrenotazione As New Database.Mapping.TBL_PRENOTAZIONI(ID)
            With cPrenotazione
                .FkStato = calriRia.Strutture.Prenotazioni.Stato.EVASO
                .Stato = "Prenotazione Evasa"
                ' A DataRicevuto earlier than 1900 is treated as never set, so a book delivered
                ' with no recorded receipt gets the delivery time as its receipt time.
                If .DataRicevuto.Year < 1900 Then .DataRicevuto = Now
                .DataConsegna = Now
                ._Modifica(cPrenotazione, PublicVariabili._pErrore)
            End With
            'Caricaimento Tabella Ordini
            Dim cTBL_ORdine As New Database.Mapping.TBL_ORDINI
            ' The order is matched through its reservation id, and DATARIC reuses the receipt date
            ' settled just above, so the reservation and the order carry the same receipt date.
            With cTBL_ORdine
                .FkPrenotazine = ID
                .STATO = "Ordine Evaso"
                .FK_STATO = Strutture.Prenotazioni.Stato.EVASO
                .QtaRic = Qta
                .FkAnalib = iFk_ANALIB
                .CodiceCliente = iCodCLi
                .DATARIC = cPrenotazione.DataRicevuto
                .DATAMOD = Now
                ._ModificaByPrenotazione(cTBL_ORdine, PublicVariabili._pErrore)
            End With
            ' The table schema is loaded first so the new row has the columns the bulk insert
            ' expects.
            Dim cCarico As New Database.Mapping.TBL_CARICO
            Dim Dt As New DataTable("Magazzino")
            cCarico._GetSchema(Dt, PublicVariabili._pErrore)
            Dim r As DataRow = Dt.NewRow
            ' Stock leaves the warehouse as a negative quantity of new copies: delivering 3 copies
            ' writes QTA_NUOVO = -3, with the used and sample quantities at 0.
            r("QTA_NUOVO") = -(Qta)
            r("QTA_USATO") = 0
            r("QTA_SAGGIO") = 0
            r("DataIns") = Now
            r("NDOC") = ""
            r("FK_ANALIB") = iFk_ANALIB
            r("ISBN") = Riga.Cells("isbn").Value.ToString
            r("PREZZO") = Riga.Cells("PzzoUnitario").Value
            r("idutente") = Utente.IdUtente
            r("PROVENIENZA") = "PRENOTAZIONE A CLIENTE"
            r("FKDISTRIB") = -1
            r("ANNO") = Now.Year
            r("TIPO_OPERAZIONE") = "SCA"
            r("FK_CODCLI") = iCodCLi
            Dt.Rows.Add(r)
            cCarico._InserisciMassivo(Dt, PublicVariabili._pErrore)

            Return True
        Else
        End If
    End Function
    ''' <summary>
    ''' Deletes the selected reservation after the user confirms, with what is allowed depending on
    ''' its state, then drops the row from the in-memory tables and rebuilds the grid and totals.
    ''' </summary>
    Private Sub CancellaRiga()
        If IGridPrenotazione.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare un riga da cancellare ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim iGR As iGRow = IGridPrenotazione.SelectedRows(0)
        If MessageBox.Show("Si sta elimando la prenotazione per il Libro " & iGR.Cells("Titolo").Value & vbCrLf & _
                        "Continuare?", "Cancellazione Libro Prenotazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        Dim cPrenotazione As New Database.Mapping.TBL_PRENOTAZIONI(CInt(iGR.Cells("ID").Value))
        ' EVASO rows are never deleted, and INSERITO and ORDINATO rows are deleted directly. The
        ' four printed states (STAMPATO1 plus 0, 1, 10 or 11) are deleted only when the linked
        ' order is not printed. Any other state deletes nothing in the database, but the row is
        ' still removed from the local tables below.
        Select Case iGR.Cells("FkStato").Value
            Case Is = calriRia.Strutture.Prenotazioni.Stato.EVASO
                MessageBox.Show("Attenzione !!! " & vbCrLf & "La prenotazione risulta essere evasa, pertanto NON E' POSSIBILE ELIMIARE LA RIGA", "PRENOTAZIONE EVASA", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            Case Is = calriRia.Strutture.Prenotazioni.Stato.INSERITO, calriRia.Strutture.Prenotazioni.Stato.ORDINATO
                cPrenotazione._Cancella(cPrenotazione, PublicVariabili._pErrore)

            Case Is = calriRia.Strutture.Prenotazioni.Stato.STAMPATO1, calriRia.Strutture.Prenotazioni.Stato.STAMPATO1 + 10, calriRia.Strutture.Prenotazioni.Stato.STAMPATO1 + 1, calriRia.Strutture.Prenotazioni.Stato.STAMPATO1 + 11
                'CONTROLLO SE E' STAMPATO
                Dim CtblOrdini As New Database.Mapping.TBL_ORDINI
                With CtblOrdini
                    .FkPrenotazine = cPrenotazione.id
                    .FkAnalib = cPrenotazione.FkANALIB
                    .CodiceCliente = _CodCli
                    .Isbn = cPrenotazione.Isbn
                    ' Orders are looked up by reservation, book, client and ISBN. Only the first
                    ' match's IsStampato flag is checked, but every matching order is deleted
                    ' afterwards.
                    Dim dtOrdini As DataTable = ._GetRecord_AsDataTable(CtblOrdini, PublicVariabili._pErrore, False)

                    If dtOrdini IsNot Nothing AndAlso dtOrdini.Rows.Count > 0 Then
                        If dtOrdini.Rows(0)("IsStampato") = True Then
                            MessageBox.Show("Attenzione!!!" & vbCrLf & _
                                                           "La Prenotazione è associata ad un ordine già stampato" & vbCrLf & _
                                                               "Cancellazione non effettuta",
                                               "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                    'CANCELLO LA PRENOTAZIONE
                    cPrenotazione._Cancella(cPrenotazione, PublicVariabili._pErrore)
                    'Cancello i relativi in Ordini
                    If dtOrdini IsNot Nothing Then
                        For Each r As DataRow In dtOrdini.Rows
                            Dim cTBL_ORDINI As New Database.Mapping.TBL_ORDINI(r("ID"), PublicVariabili._pErrore)
                            cTBL_ORDINI._Cancella(cTBL_ORDINI, False, PublicVariabili._pErrore)
                        Next
                    End If
                End With
        End Select
        ' Column 13 of the last grid row is the same cell ManipolaSubTotals reads for the
        ' reservation total.
        Dim TotPren As Double = IGridPrenotazione.Rows(IGridPrenotazione.Rows.Count - 1).Cells(13).Value

        ' Only the first in-memory row with this FkANALIB is removed from each table, so if the
        ' same book appears twice, the other row stays.
        Dim drs As DataRow() = _DtNuovePrenotazioniDaSalvare.Select("FkANALIB=" & iGR.Cells("FKAnalib").Value)
        If drs.Length > 0 Then
            _DtNuovePrenotazioniDaSalvare.Rows.Remove(drs(0))
        End If


        drs = _DtPrenotazioniFrontEnd.Select("FkANALIB=" & iGR.Cells("FKAnalib").Value)
        If drs.Length > 0 Then
            _DtPrenotazioniFrontEnd.Rows.Remove(drs(0))
            ' The discounted unit price is subtracted once, whatever the quantity: a price of 20
            ' with Sconto 10 takes off 20 - 2 = 18.
            TotPren = TotPren - (iGR.Cells("PzzoUnitario").Value - (iGR.Cells("PzzoUnitario").Value * (iGR.Cells("Sconto").Value / 100)))
        End If
        _HashIdLibri.Remove(iGR.Cells("FkANALIB").Value)
        ' AcceptChanges commits the pending changes of both tables before the grid is refilled
        ' from them.
        _DtPrenotazioniFrontEnd.AcceptChanges()
        _DtNuovePrenotazioniDaSalvare.AcceptChanges()

        'ricarico la lista
        ElaboraPrenotazioni()
        ' The grid has just been refilled from the in-memory table without a database query, and
        ' the totals are recomputed from it.
        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()

    End Sub

    ''' <summary>
    ''' Delivers the selected reservation row. The row must be in a state of at least RICEVUTO and
    ''' the user must confirm. The form stays disabled with a wait cursor while the database work
    ''' runs.
    ''' </summary>
    Private Sub ConsegnaSingolo()
        If IGridPrenotazione.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Non è possibile portare al termine la funzione CONSEGNA SINGOLO" & vbCrLf & "in quanto non risulta nessuna riga selezionata ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim iGR As TenTec.Windows.iGridLib.iGRow = IGridPrenotazione.SelectedRows(0)
        If iGR.Cells("Fkstato").Value < Strutture.Prenotazioni.Stato.RICEVUTO Then
            MessageBox.Show("Attenzione " & vbCrLf & "Non è possibile disporre la consegna di un libro NON ricevuto", "Libro in Stato " & iGR.Cells("Stato").Value, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim Denominazione As String = iGR.Cells("Titolo").Value.ToString.Trim

        If MessageBox.Show("Si Sta Disponendo la Consegna Del Libro " & Denominazione.ToUpper & vbCrLf & "Confermare L'operazione?", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim FlagAggiornaCassa As Boolean = True
        ' The cell values are read now because the grid reload below replaces the selected row.
        Dim vQta As Object = iGR.Cells("QUANTITA").Value
        Dim vPzzo As Object = iGR.Cells("PzzoUnitario").Value
        Dim vTot As Object = iGR.Cells("TOTALE").Value
        Dim vDenominazione As Object = iGR.Cells("denominazione").Value
        Dim vIsbn As Object = iGR.Cells("Isbn").Value
        Me.Enabled = False
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' Because the state was checked above, this call writes the reservation, order and stock
        ' movement unless the row is already EVASO.
        DisponiConsegnatoSingolo(iGR)
        'Ricarico la griglia dalla tabella prenotazione
        If Not _CodCli < 0 Then
            ElaboraPrenotazioni(_CodCli)
            CalcolaTotaleInConsegna()
            If FlagAggiornaCassa = True Then
                'CARICAMENTO TABELLA CASSAGIORNALIERA
                Dim cTBL_CASSAGIORNALIERA As New Database.Mapping.TBL_CASSAGIORNALIERA

                Dim dt As New DataTable("Cassa")
                cTBL_CASSAGIORNALIERA._GetSchema(dt, PublicVariabili._pErrore)
                Dim r As DataRow = dt.NewRow
                Try
                    r("ID") = 1
                    r("IdRiferimento") = _CodCli
                    r("TipoOperazione") = "PRENOTAZIONE"
                    r("DataCassa") = Now
                    ' The quantity, unit price and total of the cash entry come straight from the
                    ' grid row, and payment is always recorded as cash.
                    r("Qta") = vQta
                    r("pzzounitario") = vPzzo
                    r("Tot") = vTot
                    r("Descrizione") = "CONSEGNA"
                    r("DettaglioDescrizione") = "Cosegna signolo Libro da Prenotazione : " & vDenominazione.ToString & " (ISBN :" & vIsbn.ToString & ")"
                    r("TipoPagamento") = "CONTANTI"
                    r("Anno") = Now.Year
                    r("IdUser") = Utente.IdUtente
                    dt.Rows.Add(r)
                    ' A failed insert returns False instead of throwing; it is raised so that the
                    ' message below tells of it too.
                    If Not cTBL_CASSAGIORNALIERA._InserisciMassivo(dt, PublicVariabili._pErrore) Then Throw New Exception(PublicVariabili._pErrore)
                Catch ex As Exception
                    MessageBox.Show("Attenzione " & vbCrLf & "Consegna registrata, ma il movimento di cassa giornaliera non è stato inserito" & vbCrLf & ex.Message, "Cassa Giornaliera", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If

        ' The form and cursor are restored on both paths, with or without a client.
        Me.Enabled = True
        Me.Cursor = Windows.Forms.Cursors.Arrow
        TConsenga.Enabled = False
    End Sub
    ''' <summary>
    ''' Replaces the book of the selected reservation with one picked in FrmRicercaLibro. If the
    ''' dialog returns no selection, nothing changes; if several books are picked, only the first is
    ''' used.
    ''' </summary>
    Private Sub ModificaISBN_inConsegna()
        If IGridPrenotazione.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Non è possibile portare al termine la funzione MODIFICA ISBN IN CONSEGNA" & vbCrLf & "in quanto non risulta nessuna riga selezionata ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim iGR As TenTec.Windows.iGridLib.iGRow = IGridPrenotazione.SelectedRows(0)
        Dim id As Integer = iGR.Cells("ID").Value
        Dim Form As New FrmRicercaLibro
        Form.ShowDialog(Me)
        Dim SetLibriSelArr As Strutture.Prenotazioni.Ricerca() = Form._oSetLibriSel
        Form.Close()
        Form.Dispose()
        If SetLibriSelArr Is Nothing OrElse SetLibriSelArr.Length = 0 Then
            Exit Sub
        End If
        Me.FlagSalvataggioEffettuato = False
        Dim cPrenotazione As New Database.Mapping.TBL_PRENOTAZIONI(id)
        ' The book record supplies the stored book key (CDPAR), subject (CODMAT) and price (EURO);
        ' ISBN and subject name come from the search result.
        Dim cAnlib As New Database.Mapping.ANLIB0F(SetLibriSelArr(0).IdLibro)
        cPrenotazione.Isbn = SetLibriSelArr(0).Isbn
        cPrenotazione.FkANALIB = cAnlib.CDPAR
        cPrenotazione.FkMat = cAnlib.CODMAT
        cPrenotazione.Materia = SetLibriSelArr(0).Materia
        cPrenotazione.PzzoUnitario = cAnlib.EURO
        ' The total keeps the reservation's existing discount and quantity: (price -
        ' price*Sconto/100) * Quantita, so price 25, Sconto 20 and Quantita 2 give (25 - 5) * 2 =
        ' 40.
        cPrenotazione.Totale = ((cPrenotazione.PzzoUnitario - ((cPrenotazione.Sconto * cPrenotazione.PzzoUnitario) / 100)) * cPrenotazione.Quantita)
        ' The three arrays are parallel: each field name lines up with its text value and its .NET
        ' type name, in the same order.
        Dim Campi As String() = New String() {"Isbn", "FkANALIB", "FkMat", "Materia", "PzzoUnitario", "Totale"}
        ' Decimal commas are replaced with dots so the numbers are written with a dot separator
        ' whatever the current culture.
        Dim CampiValori As String() = New String() {cPrenotazione.Isbn, cPrenotazione.FkANALIB, cPrenotazione.FkMat, cPrenotazione.Materia, cPrenotazione.PzzoUnitario.ToString.Replace(",", "."), cPrenotazione.Totale.ToString.Replace(",", ".")}
        Dim CampiTipo As String() = New String() {"System.String", "System.Int32", "System.Int32", "System.String", "System.Double", "System.Double"}
        Dim Where As String = " id=" & id
        PublicVariabili._pErrore = ""
        cPrenotazione._ModificaParametrico(Campi, CampiValori, CampiTipo, Where, PublicVariabili._pErrore)
        'Ricarico la griglia dalla tabella prenotazione
        CaricaPrenotazioneCliente()
        ElaboraPrenotazioni()
        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()
    End Sub
    ''' <summary>
    ''' Requeries the client's reservations and rebuilds the grid. The flag passed to the query is
    ''' the inverse of CkPrenotazioniEvase. CP_Caricamento advances at each step and once per row,
    ''' with DoEvents keeping the form painted during the load.
    ''' </summary>
    Private Sub ElaboraPrenotazioni(ByVal iCodCli As Integer)
        Dim PrenEvase As Boolean = Not CkPrenotazioniEvase.Checked
        _cPrenotazioni = New Database.Mapping.TBL_PRENOTAZIONI
        _cPrenotazioni.CodCli = iCodCli
        _DtPrenotazioniFrontEnd = _cPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(_cPrenotazioni, PrenEvase, PublicVariabili._pErrore, False)
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        CaricaArrayLibri(_DtPrenotazioniFrontEnd)
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        ' BeginUpdate and EndUpdate wrap the clear and the refill so the grid redraws only once
        ' the new data is in.
        Me.IGridPrenotazione.BeginUpdate()
        Me.IGridPrenotazione.Rows.Clear()
        Application.DoEvents()
        Me.IGridPrenotazione.Refresh()
        Me.IGridPrenotazione.FillWithData(_DtPrenotazioniFrontEnd)
        Application.DoEvents()
        Me.IGridPrenotazione.EndUpdate()
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        ' TConsegnaTutto is enabled only when rows were loaded and the form field _CodCli (not the
        ' argument) is 0 or more.
        If _DtPrenotazioniFrontEnd IsNot Nothing AndAlso _DtPrenotazioniFrontEnd.Rows.Count > 0 Then
            If _CodCli >= 0 Then
                Me.TConsegnaTutto.Enabled = True
            Else
                Me.TConsegnaTutto.Enabled = False
            End If
        Else
            Me.TConsegnaTutto.Enabled = False
        End If
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        iGSubtotalManager.ForeColor = System.Drawing.Color.Black
        iGSubtotalManager.BackColor = System.Drawing.Color.LightGreen
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        ManipolaSubTotals()
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        LayoutGriglia()
        Me.CP_Caricamento.Value += 1
        Application.DoEvents()
        ' Only a RICEVUTO row has an editable QUANTITA, shown in navy; every other non-empty state
        ' makes it read-only and red. A row with an empty STATO keeps its current settings.
        For Indice As Integer = 0 To Me.IGridPrenotazione.Rows.Count - 1
            If Me.IGridPrenotazione.Rows(Indice).Cells("STATO").Value.ToString.Trim.Length > 0 Then
                Select Case Me.IGridPrenotazione.Rows(Indice).Cells("STATO").Value.ToString.Trim.ToUpper
                    Case "RICEVUTO"
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.False
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Navy
                    Case "ORDINATO"
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.True
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Red
                    Case Else
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.True
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Red
                End Select
            End If
            Me.CP_Caricamento.Value += 1
            Application.DoEvents()
        Next
        ' Counts every reservation of the client in the database. If more exist than were loaded,
        ' as when the query's filter leaves some out, TRipara is shown: 12 stored against 10
        ' loaded shows it, and 10 against 10 hides it.
        Dim NumRighe As Integer = _cPrenotazioni._GetParametrico("Count(*)", " CodCLi=" & iCodCli, PublicVariabili._pErrore).Rows(0)(0)
        If NumRighe > _DtPrenotazioniFrontEnd.Rows.Count Then
            TRipara.Visible = True
        Else
            TRipara.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the current _DtPrenotazioniFrontEnd without querying the database,
    ''' after in-memory edits. Unlike the other overload, it neither clears the grid first nor
    ''' touches TConsegnaTutto or TRipara, and it applies the layout before the subtotals.
    ''' </summary>
    Private Sub ElaboraPrenotazioni()

        CaricaArrayLibri(_DtPrenotazioniFrontEnd)
        Me.IGridPrenotazione.FillWithData(_DtPrenotazioniFrontEnd)

        LayoutGriglia()
        iGSubtotalManager.ForeColor = System.Drawing.Color.Black
        iGSubtotalManager.BackColor = System.Drawing.Color.LightGreen
        ManipolaSubTotals()
        For Indice As Integer = 0 To Me.IGridPrenotazione.Rows.Count - 1
            If Me.IGridPrenotazione.Rows(Indice).Cells("STATO").Value.ToString.Trim.Length > 0 Then
                Select Case Me.IGridPrenotazione.Rows(Indice).Cells("STATO").Value.ToString.Trim.ToUpper
                    Case "RICEVUTO"
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.False
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Navy
                    Case "ORDINATO"
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.True
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Red
                    Case Else
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ReadOnly = iGBool.True
                        Me.IGridPrenotazione.Rows(Indice).Cells("QUANTITA").ForeColor = Color.Red
                End Select
            End If
            Me.CP_Caricamento.Value += 1
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Existing subtotals are hidden first so repeated calls do not stack them. Subtotals are then
    ''' shown for columns 10 and 13, and dTotPren takes column 13 of the last row, the same cell
    ''' CancellaRiga reads as the total.
    ''' </summary>
    Private Sub ManipolaSubTotals()
        iGSubtotalManager.HideSubtotals(Me.IGridPrenotazione)
        iGSubtotalManager.ShowSubtotalsInCells = True
        iGSubtotalManager.ShowSubtotals(Me.IGridPrenotazione, New Integer() {10, 13})

        Me.dTotPren.Value = Me.IGridPrenotazione.Rows(Me.IGridPrenotazione.Rows.Count - 1).Cells(13).Value

    End Sub

End Class
