' Handles handing over, or receiving, a single book against customer reservations. The constructor
' loads the book by its code and, when asked, the reservations for that ISBN into a DataView that
' feeds the grid. Typing in TxtCli filters that view by customer name, and selecting a row shows
' that customer's summed deposits. CmdDispone opens a radial menu. Its CONSEGNA item writes an
' optional cash row and a negative stock row, then closes the reservation and its order; RICEVUTO
' writes a positive stock row, marks the reservation received and creates or updates its order.
' Both actions read the grid's selected row, set _Esito to True and hide the form.
Imports dbutility.CalriRia.Database
Public Class FrmConsegna
    ''' <summary>
    ''' Stores the constructor's second argument; the constructor itself tests the argument, not
    ''' this field, to decide whether reservations are loaded.
    ''' </summary>
    Dim _INPRENOTAZIONEA As Integer
    Dim _iCdPar As Integer
    ''' <summary>
    ''' Written as FKDISTRIB into every unload row built by InserisciRigaScarico.
    ''' </summary>
    Private _CodiceCampoDistributoreDefault As Integer = 110124
    Dim objLibro As dbutility.CalriRia.Database.Mapping.ANLIB0F
    Private oBJCassaGiornaliera As New Mapping.TBL_CASSAGIORNALIERA
    Dim OBJPrenotazioni As New Mapping.TBL_PRENOTAZIONI
    Private objMagazzino As New Mapping.TBL_CARICO
    ''' <summary>
    ''' Empty tables whose columns come from _GetSchema in the constructor; rows are later built
    ''' with NewRow and indexed by column name, so those columns must exist before any action runs.
    ''' </summary>
    Private _DtCassaGiornaliera As New DataTable("Cassa")
    Private _DtMagazzino As DataTable
    Private _DtPrenotazioni As New DataTable("Pren")
    Private _DvPrenotazioni As DataView
    ''' <summary>
    ''' Public so the code that shows the form can read the outcome after Hide: True after either
    ''' completed action, False after CmdEsci.
    ''' </summary>
    Public _Esito As Boolean = False


    Public Sub New(ByVal iCdPAr As Integer, ByVal iInprenotazione As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _INPRENOTAZIONEA = iInprenotazione
        _iCdPar = iCdPAr
        ' The book is loaded once here; Load, InserisciRigaScarico and the reservation query all
        ' read this object.
        objLibro = New Mapping.ANLIB0F(_iCdPar)
        Me.oBJCassaGiornaliera._GetSchema(Me._DtCassaGiornaliera, PublicVariabili._pErrore)
        Me.objMagazzino._GetSchema(Me._DtMagazzino, PublicVariabili._pErrore)


        ' With a zero or negative argument no reservations are loaded: _DtPrenotazioni stays the
        ' empty "Pren" table and _DvPrenotazioni stays Nothing, which makes the name filter in
        ' txtCliente_TextChanged do nothing.
        If iInprenotazione > 0 Then
            OBJPrenotazioni.Isbn = objLibro.CODISBN
            ' The reservation query is driven by the ISBN set on OBJPrenotazioni just above, so
            ' the grid lists only reservations for this book.
            Me._DtPrenotazioni = Me.OBJPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(OBJPrenotazioni, True, PublicVariabili._pErrore, False)
            Me._DvPrenotazioni = Me._DtPrenotazioni.DefaultView
        End If
    End Sub

    Private Sub FrmConsegna_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextIsbn.Text = objLibro.CODISBN
        Me.TextTitolo.Text = objLibro.TITOLO
        Me.TextAutore.Text = objLibro.AUTORE
        ' The publisher name is looked up separately, using the book's CODED value.
        Dim objEdi As New Mapping.ANEDI0F(objLibro.CODED)
        Me.TextEdt.Text = objEdi.EDITORE
        Me.Dprezzo.Value = objLibro.EURO
        ' Quantity starts at 1; every later quantity written to stock, cash, reservation and order
        ' rows reads this control.
        Me.iQta.Value = 1
        ' The grid is first filled from the table; later refills come from the filtered view
        ' through ConnettiDataGrid, and both paths reapply the column layout.
        Me.IGridPrenotazioni.FillWithData(Me._DtPrenotazioni)
        ModificaLayoutDataGrid()

    End Sub
    Private Sub FrmConsegna_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.TxtCli.Focus()
    End Sub

    ''' <summary>
    ''' Refills the grid from a view and reapplies the column layout, so the captions and hidden
    ''' columns survive each refill.
    ''' </summary>
    Private Sub ConnettiDataGrid(ByVal IdV As DataView)
        Me.IGridPrenotazioni.FillWithData(IdV)
        Me.ModificaLayoutDataGrid()

    End Sub
    Private Sub ModificaLayoutDataGrid()
        'MODIFICA LAYOUT DATAGRID
        For j As Integer = 0 To Me.IGridPrenotazioni.Cols.Count - 1
            Select Case (Me.IGridPrenotazioni.Cols(j).Text).ToString.ToUpper
                Case "DENOMINAZIONE"
                    Me.IGridPrenotazioni.Cols(j).Text = "Cliente"
                    Me.IGridPrenotazioni.Cols(j).Visible = True
                    Me.IGridPrenotazioni.Cols(j).AutoWidth(True)
                Case "DATAPRENOTAZIONE"
                    Me.IGridPrenotazioni.Cols(j).Text = "Prenotato il"
                    Me.IGridPrenotazioni.Cols(j).Visible = True
                    ' {0:d} shows the date part only, in the current culture's short date form.
                    Me.IGridPrenotazioni.Cols(j).CellStyle.FormatString = "{0:d}"
                    Me.IGridPrenotazioni.Cols(j).AutoWidth(True)
                Case "DATAORDINE"
                    Me.IGridPrenotazioni.Cols(j).Text = "Ordinato il"
                    Me.IGridPrenotazioni.Cols(j).Visible = True
                    Me.IGridPrenotazioni.Cols(j).CellStyle.FormatString = "{0:d}"
                    Me.IGridPrenotazioni.Cols(j).AutoWidth(True)
                Case "DATARICEVUTO"
                    Me.IGridPrenotazioni.Cols(j).Text = "Ricevuto il"
                    Me.IGridPrenotazioni.Cols(j).Visible = True
                    Me.IGridPrenotazioni.Cols(j).CellStyle.FormatString = "{0:d}"
                    Me.IGridPrenotazioni.Cols(j).AutoWidth(True)
                Case Else
                    Me.IGridPrenotazioni.Cols(j).Visible = False
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Builds one unload row ("SCA") and sends the whole stock table to _InserisciMassivo. Each
    ''' checked stock type gets the quantity as a negative number, and each unchecked type gets 0.
    ''' Example: quantity 3 with CkQta1 and ckQta2 checked gives QTA_NUOVO -3, QTA_USATO -3 and
    ''' QTA_SAGGIO 0.
    ''' </summary>
    Private Sub InserisciRigaScarico()
        Dim drAdd As DataRow
        'inserimento prezzo trovato su anagrafica
        drAdd = Me._DtMagazzino.NewRow
        drAdd("DataIns") = Now
        ' The document number is one above the current maximum, read at the moment the row is
        ' built.
        drAdd("NDOC") = Me.objMagazzino._getMaxNumeroDocumento + 1
        drAdd("ISBN") = Me.TextIsbn.Text
        drAdd("FK_ANALIB") = objLibro.CDPAR
        If Me.CkQta1.Checked Then
            drAdd("QTA_NUOVO") = (0 - Me.iQta.Value)
        Else : drAdd("QTA_NUOVO") = 0
        End If

        If Me.ckQta2.Checked Then
            drAdd("QTA_USATO") = (0 - Me.iQta.Value)
        Else : drAdd("QTA_USATO") = 0
        End If


        If Me.CkQta3.Checked Then
            drAdd("QTA_SAGGIO") = (0 - Me.iQta.Value)
        Else : drAdd("QTA_SAGGIO") = 0
        End If

        drAdd("TIPO_OPERAZIONE") = "SCA"
        drAdd("PROVENIENZA") = "BANCO"
        drAdd("PREZZO") = Me.Dprezzo.Value
        drAdd("FKDISTRIB") = Me._CodiceCampoDistributoreDefault
        drAdd("idutente") = Utente.IdUtente
        drAdd("ANNO") = Now.Year
        ' The row joins the form-level table, so any rows already in it are passed to
        ' _InserisciMassivo again along with the new one.
        Me._DtMagazzino.Rows.Add(drAdd)
        Me.objMagazzino._InserisciMassivo(Me._DtMagazzino, PublicVariabili._pErrore)


    End Sub
    ''' <summary>
    ''' Builds one cash row. A positive customer code takes the reservation branch, which copies the
    ''' selected grid row's id and customer name; otherwise it writes a counter sale referencing the
    ''' book code. The total is price times quantity, e.g. 12.50 and 2 give 25.
    ''' </summary>
    Private Sub InserisciCassa(ByVal icodCli As Integer, ByVal iCdPar As Integer)

        'caricamento causale di cassa
        Dim iID_Cassa As Integer = -1
        Dim drAdd As DataRow
        drAdd = Me._DtCassaGiornaliera.NewRow
        drAdd("ID") = 1
        'inserimento nella tabella di cassa
        If icodCli > 0 Then
            ' Reads the grid selection, so the caller must ensure a row is selected;
            ' MarcacomeConsegnato checks this before calling.
            drAdd("IdRiferimento") = Me.IGridPrenotazioni.SelectedRows(0).Cells("id").Value
            drAdd("TipoOperazione") = "PRENOTAZIONE"
            drAdd("Descrizione") = "CONSEGNA"
            drAdd("DettaglioDescrizione") = "Cosegna signolo Libro da Prenotazione : " & Me.IGridPrenotazioni.SelectedRows(0).Cells("denominazione").Value
        Else
            Dim _Tipo As String = ""
            ' When several boxes are checked the last test wins: 3 overrides 2, which overrides 1.
            ' With none checked, the description ends in an empty type.
            If Me.CkQta1.Checked Then _Tipo = "1"
            If Me.ckQta2.Checked Then _Tipo = "2"
            If Me.CkQta3.Checked Then _Tipo = "3"
            drAdd("IdRiferimento") = iCdPar
            drAdd("TipoOperazione") = "VENDITA BANCO"
            drAdd("Descrizione") = "VENDITA BANCO TIPO " & _Tipo
            drAdd("DettaglioDescrizione") = "Vendita al Banco  : " & Me.TextTitolo.Text
        End If

        drAdd("DataCassa") = Now
        drAdd("Qta") = Me.iQta.Value
        drAdd("pzzounitario") = Me.Dprezzo.Value
        drAdd("Tot") = Me.Dprezzo.Value * Me.iQta.Value
        drAdd("TipoPagamento") = "CONTANTI"
        drAdd("Anno") = Now.Year
        drAdd("IdUser") = Utente.IdUtente

        Me._DtCassaGiornaliera.Rows.Add(drAdd)
        ' The check runs after a row has just been added, so in practice it always passes and the
        ' insert always runs.
        If Not Me._DtCassaGiornaliera Is Nothing AndAlso Me._DtCassaGiornaliera.Rows.Count > 0 Then
            Me.oBJCassaGiornaliera._InserisciMassivo(Me._DtCassaGiornaliera, PublicVariabili._pErrore)
        End If
    End Sub
    ''' <summary>
    ''' Closes a reservation on delivery and then updates the matching order row, located by
    ''' reservation id through _ModificaByPrenotazione, using the quantity typed in the form.
    ''' </summary>
    Private Sub ModificaPrenotazione(ByVal iID_Prenotazione As Integer, ByVal iCodCli As Integer)
        Dim iQta As Integer = Me.iQta.Value
        Dim iCdPar As Integer = _iCdPar
        Dim iCodCliente As Integer = iCodCli
        'legge la prenotazione ed aggiorna lo stato
        Dim objPrenotazioneSingola As New Mapping.TBL_PRENOTAZIONI(iID_Prenotazione)
        objPrenotazioneSingola.FkStato = Strutture.Prenotazioni.Stato.EVASO
        objPrenotazioneSingola.Stato = "Prenotazione Evasa"
        ' A year below 1900 is read as "never received", for example the default DateTime of year
        ' 1, so only then is the received date set to now; an existing date is kept and also
        ' copied to the order.
        If objPrenotazioneSingola.DataRicevuto.Year < 1900 Then objPrenotazioneSingola.DataRicevuto = Now
        objPrenotazioneSingola.DataConsegna = Now
        objPrenotazioneSingola._Modifica(objPrenotazioneSingola, PublicVariabili._pErrore)

        'legge la riga dell' ordine e segna come consegnata
        Dim objOdini As New Mapping.TBL_ORDINI
        objOdini.FkPrenotazine = iID_Prenotazione
        objOdini.STATO = "Ordine Evaso"
        ' Order state code and text are set as a pair; MarcaComeRicevuto uses 600 with "Ricevuto"
        ' for the received step.
        objOdini.FK_STATO = 500
        objOdini.QtaRic = iQta
        objOdini.FkAnalib = _iCdPar
        objOdini.CodiceCliente = iCodCli
        objOdini.DATARIC = objPrenotazioneSingola.DataRicevuto
        objOdini.DATAMOD = Now

        objOdini._ModificaByPrenotazione(objOdini, PublicVariabili._pErrore)

    End Sub
    ''' <summary>
    ''' Receiving step for the selected reservation. It makes sure customer 9999 exists, prepares a
    ''' positive stock load row, and splits the reservation when less arrived than was reserved. It
    ''' then updates the reservation, finds or creates its order and updates it, and inserts the
    ''' stock row only at the end.
    ''' </summary>
    Private Sub MarcaComeRicevuto()

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        ' Customer 9999 is loaded and, when the lookup returns a negative CODCLI, created from the
        ' company's own name and phone numbers in InfoAzienda, so later code can rely on that code
        ' existing.
        Dim objCliBST As New dbutility.CalriRia.Database.Mapping.ANACLI0F(9999)
        If objCliBST.CODCLI < 0 Then
            objCliBST.CODCLI = 9999
            objCliBST.TIPO = Strutture.TCliente.Cliente
            objCliBST.NOME = InfoAzienda._cAppConfig.RagSoc
            ' A failure reading or trimming the office phone is ignored and the customer is still
            ' inserted with whatever TEL holds.
            Try
                objCliBST.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try

            objCliBST.TEL2 = ""
            objCliBST.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            objCliBST._Inserisci(objCliBST, PublicVariabili._pErrore)
        End If

        Cursor = Cursors.WaitCursor
        Enabled = False
        Dim _Ritorno As Integer = 0
        'Inserimento riga su magazzino
        Dim objCarico As New dbutility.CalriRia.Database.Mapping.TBL_CARICO
        ' A local stock table that hides the form field of the same name; it starts empty here, so
        ' only this method's row is inserted.
        Dim _DtMagazzino As New DataTable("Magazzino")
        objCarico._GetSchema(_DtMagazzino, PublicVariabili._pErrore)
        Dim drMagazzino As DataRow = _DtMagazzino.NewRow
        'cerca riga di prenotazione
        Dim iID_Prenotazione As Integer = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("ID").Value)
        Dim iQta As Integer = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("QUANTITA").Value)
        Dim iCdPar As Integer = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("FkANALIB").Value)
        Dim iCodCLi As Integer = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("CODCLI").Value)

        Dim objPrenotazioneSingola As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI(iID_Prenotazione)

        'Inserisce riga di magazzino
        drMagazzino("QTA_NUOVO") = Me.iQta.Value
        drMagazzino("QTA_USATO") = 0
        drMagazzino("QTA_SAGGIO") = 0
        drMagazzino("DataIns") = Now
        drMagazzino("NDOC") = ""
        drMagazzino("FK_ANALIB") = iCdPar
        drMagazzino("ISBN") = Me.IGridPrenotazioni.SelectedRows(0).Cells("isbn").Value.ToString

        ' A local book object, looked up again by the row's ISBN, that hides the form field; its
        ' price, publisher and distributor feed this stock row and any new order row.
        Dim objLibro As New Mapping.ANLIB0F(Me.IGridPrenotazioni.SelectedRows(0).Cells("isbn").Value.ToString)
        drMagazzino("PREZZO") = objLibro.EURO
        drMagazzino("idutente") = Utente.IdUtente
        drMagazzino("PROVENIENZA") = "RICEVUTO DA PRENOTAZIONE"
        drMagazzino("FKDISTRIB") = -1
        drMagazzino("ANNO") = Now.Year
        drMagazzino("TIPO_OPERAZIONE") = "CAR"
        drMagazzino("FK_CODCLI") = iCodCLi

        _DtMagazzino.Rows.Add(drMagazzino)

        'Gestione caso in cui la quantità arrivata sia minore rispetto a quella ordinata. In questo caso lo stato della prenotazione sarà :  da Consegnare - parzialmente ricevuto
        Dim _QtaNonEvasa As Integer = 0
        ' Quantity still missing is the reserved quantity minus the value typed in iQta, never
        ' below zero. Example: 5 reserved and 3 typed gives 2; 3 reserved and 5 typed gives 0.
        ' This uses the form control Me.iQta, as does the stock row above.
        _QtaNonEvasa = objPrenotazioneSingola.Quantita - Me.iQta.Value
        If _QtaNonEvasa < 0 Then _QtaNonEvasa = 0
        ' Only reservations of customer 9999 are split. Example: 5 reserved and 3 received inserts
        ' a copy with Quantita 2 and Totale 2 times the unit price, while the original is cut to 3
        ' further down. For other customers nothing is inserted, but the quantity is still cut.
        If _QtaNonEvasa > 0 Then

            If objPrenotazioneSingola.CodCli = 9999 Then
                Dim _dt As New DataTable("NPREN")
                objPrenotazioneSingola._GetSchema(_dt, PublicVariabili._pErrore)
                Dim nrLib As DataRow = _dt.NewRow
                ' ID 0 is passed for the new row; the copy keeps the original's state, prices and
                ' deposits.
                nrLib("ID") = 0
                nrLib("codcli") = objPrenotazioneSingola.CodCli
                nrLib("Denominazione") = objPrenotazioneSingola.Denominazione
                nrLib("Isbn") = objPrenotazioneSingola.Isbn
                nrLib("FkAnalib") = objPrenotazioneSingola.FkANALIB
                If objPrenotazioneSingola.FkMat > 0 Then
                    nrLib("fkmat") = objPrenotazioneSingola.FkMat
                    Dim objMAteria As New Mapping.ANMAT0F(objPrenotazioneSingola.FkMat)
                    nrLib("Materia") = objMAteria.DESCRI
                Else
                    nrLib("fkmat") = -1
                    nrLib("Materia") = ""
                End If
                nrLib("Quantita") = _QtaNonEvasa
                nrLib("PzzoUnitario") = objPrenotazioneSingola.PzzoUnitario
                nrLib("Sconto") = objPrenotazioneSingola.Sconto

                nrLib("Totale") = _QtaNonEvasa * objPrenotazioneSingola.PzzoUnitario

                nrLib("DataPrenotazione") = objPrenotazioneSingola.DataPrenotazione
                ' Dates whose year is not above 2011 are written as DBNull, so empty default dates
                ' are not copied as real values; the same rule is applied to every date copied
                ' below.
                If objPrenotazioneSingola.DataOrdine.Year > 2011 Then
                    nrLib("DataOrdine") = objPrenotazioneSingola.DataOrdine
                Else : nrLib("DataOrdine") = DBNull.Value
                End If
                If objPrenotazioneSingola.DataRicevuto.Year > 2011 Then
                    nrLib("DataRicevuto") = objPrenotazioneSingola.DataRicevuto
                Else : nrLib("DataRicevuto") = DBNull.Value
                End If
                If objPrenotazioneSingola.DataConsegna.Year > 2011 Then
                    nrLib("DataConsegna") = objPrenotazioneSingola.DataConsegna
                Else : nrLib("DataConsegna") = DBNull.Value
                End If
                nrLib("Caparra1") = objPrenotazioneSingola.Caparra1
                nrLib("Caparra2") = objPrenotazioneSingola.Caparra2
                nrLib("Caparra3") = objPrenotazioneSingola.Caparra3
                If objPrenotazioneSingola.DataCaparra1.Year > 2011 Then
                    nrLib("DataCaparra1") = objPrenotazioneSingola.DataCaparra1
                Else
                    nrLib("DataCaparra1") = DBNull.Value
                End If
                If objPrenotazioneSingola.DataCaparra2.Year > 2011 Then
                    nrLib("DataCaparra2") = objPrenotazioneSingola.DataCaparra2
                Else
                    nrLib("DataCaparra2") = DBNull.Value
                End If
                If objPrenotazioneSingola.DataCaparra3.Year > 2011 Then
                    nrLib("DataCaparra3") = objPrenotazioneSingola.DataCaparra3
                Else
                    nrLib("DataCaparra3") = DBNull.Value
                End If
                nrLib("FkStato") = objPrenotazioneSingola.FkStato
                nrLib("Stato") = objPrenotazioneSingola.Stato
                PublicVariabili._pErrore = ""
                _dt.Rows.Add(nrLib)
                objPrenotazioneSingola._InserisciMassivo(_dt, PublicVariabili._pErrore)
            End If
        End If

        'modifica stato di prenotazione ed ordine
        Select Case objPrenotazioneSingola.CodCli
            ' Customer 9999 goes straight to delivered with today's delivery date, while any other
            ' customer stays at received, waiting for a later CONSEGNA.
            Case 9999
                objPrenotazioneSingola.FkStato = Strutture.Prenotazioni.Stato.EVASO
                objPrenotazioneSingola.Stato = "Prenotazione Evasa"
                objPrenotazioneSingola.DataConsegna = Now
            Case Else
                objPrenotazioneSingola.FkStato = Strutture.Prenotazioni.Stato.RICEVUTO
                objPrenotazioneSingola.Stato = "Ricevuto"
        End Select
        ' On a partial receipt the reservation keeps only the quantity actually received, which
        ' matches the split row inserted above.
        If _QtaNonEvasa > 0 Then objPrenotazioneSingola.Quantita = Me.iQta.Value
        objPrenotazioneSingola.DataRicevuto = Now
        _Ritorno = objPrenotazioneSingola._Modifica(objPrenotazioneSingola, PublicVariabili._pErrore)

        'cerca riga di ordine, se non esiste la inserisce
        Dim objOdini As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
        objOdini.FkPrenotazine = iID_Prenotazione
        ' The order is searched by reservation id; when none exists, one is created with quantity
        ' ordered taken from the grid's QUANTITA and quantity received 0, and the update below
        ' then records the receipt on it.
        Dim oDt As DataTable = objOdini._GetRecord_AsDataTable(objOdini, PublicVariabili._pErrore, False)
        If oDt Is Nothing OrElse oDt.Rows.Count = 0 Then
            Dim _dtOrd As DataTable = Nothing
            objOdini._GetSchema(_dtOrd, PublicVariabili._pErrore)
            Dim drNewOrdine As DataRow = _dtOrd.NewRow
            drNewOrdine("ID") = 0
            drNewOrdine("NumeroOrdine") = 1
            drNewOrdine("CodiceCliente") = iCodCLi
            drNewOrdine("DenominazioneCLiente") = objPrenotazioneSingola.Denominazione
            drNewOrdine("ISBN") = Me.IGridPrenotazioni.SelectedRows(0).Cells("isbn").Value.ToString
            drNewOrdine("FkAnalib") = objPrenotazioneSingola.FkANALIB
            drNewOrdine("FkMat") = objPrenotazioneSingola.FkMat
            drNewOrdine("CODED") = objLibro.CODED
            drNewOrdine("CodDistr") = objLibro.CODDIS
            drNewOrdine("QtaOrd") = iQta
            drNewOrdine("QtaRic") = 0
            drNewOrdine("FKPrenotazione") = objPrenotazioneSingola.id
            drNewOrdine("DataIns") = Now
            drNewOrdine("DataMod") = Now
            drNewOrdine("ANNO") = Now.Year
            drNewOrdine("DataOrd") = Now
            drNewOrdine("DataRic") = DBNull.Value
            drNewOrdine("DataInvio") = DBNull.Value
            drNewOrdine("Istampato") = False
            drNewOrdine("FKStato") = 0
            drNewOrdine("Stato") = "Ordine"
            drNewOrdine("IdUser") = Utente.IdUtente
            _dtOrd.Rows.Add(drNewOrdine)
            objOdini._InsertMassivo(_dtOrd, PublicVariabili._pErrore)
        End If

        ' Only a full receipt moves the order to 600 "Ricevuto"; on a partial one STATO and
        ' FK_STATO are left as the new object holds them while the received quantity and date are
        ' still written.
        If _QtaNonEvasa = 0 Then
            objOdini.STATO = "Ricevuto"
            objOdini.FK_STATO = 600
        End If

        objOdini.QtaRic = Me.iQta.Value
        objOdini.FkAnalib = iCdPar
        objOdini.CodiceCliente = iCodCLi
        objOdini.DATARIC = Now
        objOdini.DATAMOD = Now


        objOdini._ModificaByPrenotazione(objOdini, PublicVariabili._pErrore)

        PublicVariabili._pErrore = ""
        ' The stock load is written last, after the reservation and order updates; its return
        ' value is not checked.
        If Not _DtMagazzino Is Nothing AndAlso _DtMagazzino.Rows.Count > 0 Then
            Dim iRitornoarp As Integer
            iRitornoarp = objCarico._InserisciMassivo(_DtMagazzino, PublicVariabili._pErrore)
        End If
        Enabled = True
        Cursor = Cursors.Arrow
        MessageBox.Show("Operazione Conclusa", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)

        _Esito = True
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Delivery step: refuses to run without a selected row, then writes the cash row only when
    ''' CkInCassa is checked, writes the stock unload and closes the reservation and order. The cash
    ''' row is written before the others because it reads the selected row from the grid.
    ''' </summary>
    Private Sub MarcacomeConsegnato()

        If Me.IGridPrenotazioni.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione !!! " & ControlChars.CrLf & "VENDITA DA PRENOTAZIONE" & ControlChars.CrLf & "SELEZIONARE UN CLIENTE", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        Dim iCodicePrenotazione As Integer = -1
        Dim iCodiceCliente As Integer = -1
        iCodiceCliente = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("CodCli").Value)
        iCodicePrenotazione = CInt(Me.IGridPrenotazioni.SelectedRows(0).Cells("id").Value)
        ' The customer code comes from the grid, so a positive code makes InserisciCassa take its
        ' reservation branch.
        If Me.CkInCassa.Checked Then InserisciCassa(iCodiceCliente, Me._iCdPar)
        InserisciRigaScarico()
        ModificaPrenotazione(iCodicePrenotazione, iCodiceCliente)
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
        MessageBox.Show("Operazione Conclusa", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        _Esito = True

        Me.Hide()
    End Sub


    ''' <summary>
    ''' Rebuilds the view's RowFilter as a prefix match on the upper-cased text, doubling single
    ''' quotes before EscapeLike; e.g. typing "ro" gives Denominazione LIKE 'RO%'. Empty or blank
    ''' text clears the filter and shows every reservation.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCli.TextChanged
        Dim _filtro As String = ""
        If Me.TxtCli.Text.Trim.Length > 0 Then
            _filtro = _filtro & "Denominazione LIKE '" & EscapeLike(Me.TxtCli.Text.ToUpper.Replace("'", "''")) & "%'"
        End If
        ' When no reservations were loaded the view is Nothing and the filter is not applied.
        If Me._DvPrenotazioni Is Nothing Then Exit Sub
        Me._DvPrenotazioni.RowFilter = _filtro
        ConnettiDataGrid(Me._DvPrenotazioni)
    End Sub

    Private Sub IGridPrenotazioni_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridPrenotazioni.SelectionChanged
        'Ci collochiamo su di un cliente e calcoliamo l'ammontare della caparra ********************************
        If Me.IGridPrenotazioni.SelectedRows.Count = 0 Then Exit Sub
        ' Deposits are totalled for the selected row's customer across all their reservations, not
        ' just this book.
        Dim _Cliccato As Integer = Me.IGridPrenotazioni.SelectedRows(0).Cells("CodCli").Value
        Dim _Caparraicassare As Double = 0

        Me.TxtTotCaparra.Enabled = True
        Dim _ObjPrenotazioniCliente As New Mapping.TBL_PRENOTAZIONI
        _ObjPrenotazioniCliente.CodCli = _Cliccato
        Dim _DtCaparraTotaleCliente As DataTable = _ObjPrenotazioniCliente._GetTotaliPerCliente_asDataTable(_Cliccato, True, PublicVariabili._pErrore)

        ' DBNull turns into an empty string, so a missing total counts as 0; e.g. 10, empty and 5
        ' show "15".
        Dim CaparraTotale1 As Double = IIf(_DtCaparraTotaleCliente.Rows(0).Item("Caparra1").ToString.Trim.Length = 0, 0, _DtCaparraTotaleCliente.Rows(0).Item("Caparra1"))
        Dim CaparraTotale2 As Double = IIf(_DtCaparraTotaleCliente.Rows(0).Item("Caparra2").ToString.Trim.Length = 0, 0, _DtCaparraTotaleCliente.Rows(0).Item("Caparra2"))
        Dim CaparraTotale3 As Double = IIf(_DtCaparraTotaleCliente.Rows(0).Item("Caparra3").ToString.Trim.Length = 0, 0, _DtCaparraTotaleCliente.Rows(0).Item("Caparra3"))

        Me.TxtTotCaparra.Text = (CaparraTotale1 + CaparraTotale2 + CaparraTotale3).ToString.Trim


    End Sub

    Private Sub CmdDispone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDispone.Click
        If Me.IGridPrenotazioni.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione !!! " & ControlChars.CrLf & "VENDITA DA PRENOTAZIONE" & ControlChars.CrLf & "SELEZIONARE UN CLIENTE", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim radialContainer As DevComponents.DotNetBar.RadialMenuContainer = Nothing
        Dim bRicevutoAbilitato As Boolean = True
        Try
            ' RICEVUTO stays enabled unless the row already has a received date with a year after
            ' 2001; an empty or unreadable date throws, is ignored, and leaves it enabled.
            If CDate(Me.IGridPrenotazioni.SelectedRows(0).Cells("DATARICEVUTO").Value.ToString).Year > 2001 Then bRicevutoAbilitato = False
        Catch ex As Exception
        End Try

        ' The container is built on the first click and reused on later clicks; only the state of
        ' RICEVUTO is refreshed for the selected row.
        If Me.CmdDispone.SubItems.Count = 0 Then
            radialContainer = New DevComponents.DotNetBar.RadialMenuContainer()
            radialContainer.Font = New Font(Me.Font.FontFamily, 8)
            ' The eight entries fill the circle in order, with blank entries as spacers between
            ' CONSEGNA, ANNULLA and RICEVUTO. The third argument only sets the Tag to "SI" or
            ' "NO", which RadialMenuItemClick checks; the item itself stays clickable.
            radialContainer.MenuType = CType(0, DevComponents.DotNetBar.eRadialMenuType)
            'add menu items
            radialContainer.SubItems.Add(CreateItemRadialMenu(" ", " ", True))
            radialContainer.SubItems.Add(CreateItemRadialMenu(" ", " ", True))
            radialContainer.SubItems.Add(CreateItemRadialMenu("CONSEGNA", Global.Microsoft.VisualBasic.ChrW(&HF0CE).ToString(), True))
            radialContainer.SubItems.Add(CreateItemRadialMenu(" ", " ", True))
            radialContainer.SubItems.Add(CreateItemRadialMenu("ANNULLA", Global.Microsoft.VisualBasic.ChrW(&HF0CA).ToString(), True))
            radialContainer.SubItems.Add(CreateItemRadialMenu(" ", " ", True))
            radialContainer.SubItems.Add(CreateItemRadialMenu("RICEVUTO", Global.Microsoft.VisualBasic.ChrW(&HF0EA).ToString(), bRicevutoAbilitato))
            radialContainer.SubItems.Add(CreateItemRadialMenu(" ", " ", True))

            radialContainer.Diameter = 280
            'add radialContainer to Toolbar/Ribbon
            Me.CmdDispone.SubItems.Add(radialContainer)
        Else
            'if we already added it then reuse it
            radialContainer = CType(Me.CmdDispone.SubItems(0), DevComponents.DotNetBar.RadialMenuContainer)
            ' Only RICEVUTO's Tag is refreshed for the newly selected row; the text compared here
            ' must match the caption given when the menu was created.
            For Each oItem As DevComponents.DotNetBar.BaseItem In radialContainer.SubItems
                If oItem.Text = "RICEVUTO" Then oItem.Tag = IIf(bRicevutoAbilitato, "SI", "NO")
            Next
        End If

        'Adjust popup location to center pie around button
        radialContainer.MenuLocation = New Point(Control.MousePosition.X - radialContainer.Diameter \ 2, Control.MousePosition.Y - radialContainer.Diameter \ 2)
        'Show menu
        radialContainer.Expanded = True
    End Sub
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _Esito = False
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Every item built here is wired to RadialMenuItemClick and carries its enabled state as "SI"
    ''' or "NO" in Tag, the only form that handler accepts.
    ''' </summary>
    Private Function CreateItemRadialMenu(ByVal text As String, ByVal symbol As String, ByVal iEnabled As Boolean) As DevComponents.DotNetBar.BaseItem

        Dim radialMenuItem As New DevComponents.DotNetBar.RadialMenuItem
        AddHandler radialMenuItem.Click, AddressOf Me.RadialMenuItemClick
        radialMenuItem.Text = text
        radialMenuItem.Symbol = symbol
        radialMenuItem.CircularForeColor = Color.Red
        radialMenuItem.CircularBackColor = Color.Red
        If iEnabled Then
            radialMenuItem.Tag = "SI"
        Else : radialMenuItem.Tag = "NO"
        End If
        Return radialMenuItem
    End Function
    Private Sub RadialMenuItemClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim radialMenuItem As DevComponents.DotNetBar.RadialMenuItem = TryCast(sender, DevComponents.DotNetBar.RadialMenuItem)
        If radialMenuItem Is Nothing OrElse String.IsNullOrEmpty(radialMenuItem.Text) Then
            Return
        End If

        ' Spacer items carry a single space, which trims to an empty string and matches no case;
        ' ANNULLA also matches none, so those clicks do nothing here.
        Select Case radialMenuItem.Text.Trim.ToUpper
            Case "CONSEGNA"
                ' A CONSEGNA item whose Tag is not "SI" is ignored without any message.
                If radialMenuItem.Tag = "SI" Then
                    MarcacomeConsegnato()
                End If
            Case "RICEVUTO"
                If radialMenuItem.Tag = "SI" Then
                    MarcaComeRicevuto()
                Else
                    ' The message shows the received date from the grid row that made the Tag
                    ' "NO".
                    MessageBox.Show("l'operazione di Ricevuto è gia stata effettuata in data " & Me.IGridPrenotazioni.SelectedRows(0).Cells("DATARICEVUTO").Value, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Only the caption and color change here; MarcacomeConsegnato reads Checked directly when
    ''' deciding whether to write the cash row.
    ''' </summary>
    Private Sub CkInCassa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkInCassa.CheckedChanged
        If Me.CkInCassa.Checked Then
            Me.CkInCassa.Text = "Incassa "
            Me.CkInCassa.TextColor = Color.Navy
        Else
            Me.CkInCassa.Text = "Non incassare (compreso in Caparra)"
            Me.CkInCassa.TextColor = Color.Red
        End If
    End Sub

End Class
