' Marks the copies of one book that have arrived as received against that book's open
' reservations, and records what follows from that. The constructor takes the book's details and
' the ordered quantity and prepares ISBN-filtered query objects. Load checks the SMTP settings,
' and Shown fills the grid with the reservations plus two added check columns, loads the customers
' for the email lookup, lays out the columns and applies the default selection. The selection
' handlers add or subtract each row's quantity as rows are ticked and mirror the total into
' iAssegnata and iRicevuta. On OK, Salvataggio walks the ticked rows to write stock, split
' reservations, update orders and send mails, then leaves the collected errors in
' PublicVariabili._pErrore for CmdOK_Click to report.
Imports book.Strutture
Imports dbUtility.CalriRia.Database.Mapping

Imports System.Net.Mail

Public Class FrmRicevutoPrenotazione

#Region "Dichirazioni Variabili Globali"

    Private _FkLibro As Integer = -1
    Private _iSBN As String = ""
    Private _DtRisulatato As DataTable
    ''' <summary>
    ''' Query object carrying the ISBN as its criterion; InizializzaForm passes it to the
    ''' reservation list query.
    ''' </summary>
    Private _Cprenotazioni As dbUtility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
    Private _cOrdini As TBL_ORDINI
    Private _cClienti As ANACLI0F
    ''' <summary>
    ''' Running total of the quantities on the ticked rows. Every selection handler updates it and
    ''' copies it into iAssegnata and iRicevuta.
    ''' </summary>
    Private _QtaAssegnata As Integer = 0
    ''' <summary>
    ''' Ordered quantity from the caller, used as the maximum of both quantity inputs.
    ''' </summary>
    Private _QtaOrdinata As Integer = 0

    Private _DtClienti As DataTable
    ''' <summary>
    ''' Shared customer view. SettaTuttiiCheckLibri and Salvataggio both overwrite its RowFilter to
    ''' look up one customer, so no filter survives between calls.
    ''' </summary>
    Private _DwClienti As DataView
    ''' <summary>
    ''' Set in Load and read by LayOutGriglia, SettaTuttiiCheckLibri and Salvataggio. Load runs
    ''' before Shown, so the flag is settled before the grid is built.
    ''' </summary>
    Private _FlagSettaggiMail As Boolean = False

#End Region

#Region "COSTRUTTORE"
    ''' <summary>
    ''' iPrezzo must convert with CDbl, or the constructor throws before the form exists. The price
    ''' is shown with two decimals and group separators, so 1234.5 displays as "1,234.50" under a
    ''' culture that uses those separators.
    ''' </summary>
    Public Sub New(ByVal iAutore As String, ByVal iEditore As String, ByVal iTitolo As String, ByVal iIsbn As String, ByVal iPrezzo As String, ByVal iQtaOrdinata As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()


        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent()
        TxtAutore.Text = iAutore
        TxtEditore.Text = iEditore
        TxtTitolo.Text = iTitolo
        LBLprezzo.Text = CDbl(iPrezzo).ToString("#,##0.00")

        _iSBN = iIsbn
        ' The order and reservation objects get the ISBN here. Later queries built from them are
        ' then limited to this book.
        _cOrdini = New dbUtility.CalriRia.Database.Mapping.TBL_ORDINI()
        _cOrdini.Isbn = iIsbn
        _cClienti = New dbUtility.CalriRia.Database.Mapping.ANACLI0F()

        _Cprenotazioni = New dbUtility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI()
        _Cprenotazioni.Isbn = iIsbn
        _QtaOrdinata = iQtaOrdinata

    End Sub
#End Region

#Region "ROUTINE & FUNZIONI"
    Private Sub FrmRicevutoPrenotazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '09/09/2021   serve per verificare il settaggio del Mail e per abilitare la InvioMail in automatico
        '**************************************************************
        If Not InfoAzienda._cAppConfig.ServerSmtp.Trim.Length = 0 AndAlso Not InfoAzienda._cAppConfig.UserSmtp.Length = 0 AndAlso Not InfoAzienda._cAppConfig.PwdSmtp.Trim.Length = 0 Then
            LabelINFOmail.Text = " I dati del server Per l'invio dell'email Sono Configurati ! "
            LabelINFOmail.ForeColor = Color.Navy
            _FlagSettaggiMail = True
        Else
            LabelINFOmail.Text = " I dati del server Per l'invio dell'email <b> NON </b> Sono Configurati ! "
            LabelINFOmail.ForeColor = Color.Red
            _FlagSettaggiMail = False
        End If

    End Sub

    Private Sub FrmRicevutoPrenotazione_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The progress bar and the wait label are shown, and DoEvents paints them, before the slow
        ' load in InizializzaForm blocks the UI thread.
        CP_Caricamento.Visible = True
        CP_Caricamento.Value = 0
        LabelXWait.Visible = True
        Application.DoEvents()

        Call InizializzaForm()
        ' When rows exist, the first row's cell is selected, the cursor moves one cell right and
        ' editing starts there, so the user can type without clicking.
        IGridRisultato.Focus()
        If IGridRisultato.SelectedRows.Count > 0 Then
            IGridRisultato.Cells(0, 0).Selected = True
            IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.MoveCellRight)
            IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.EditBeginKeyPress)
        End If
        CP_Caricamento.Visible = False
        CP_Caricamento.Value = 0
        LabelXWait.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub InizializzaForm()
        CP_Caricamento.Value += 2
        Application.DoEvents()

        ' Two integer criteria are passed to the reservation query as its find list. Their meaning
        ' belongs to the query, not to this form.
        Dim _pFind(-1) As Integer
        Array.Resize(_pFind, 2)
        _pFind(0) = 100
        _pFind(1) = 110


        '... Caricamento del dataTable 
        CP_Caricamento.Value += 2
        Application.DoEvents()
        _DtRisulatato = _Cprenotazioni._GetElencoPrenotazioni_asDataTable(_Cprenotazioni, PublicVariabili._pErrore, False, False, _pFind)

        ' ad'agiunta Colonna Selezione check da Mostrare
        CP_Caricamento.Value += 2
        Application.DoEvents()
        ' The SEL and INVIA columns are added to the table before FillWithData, so the grid
        ' creates matching columns that LayOutGriglia and the handlers can address by key.
        _DtRisulatato.Columns.Add("SEL", Type.GetType("System.Boolean"))
        _DtRisulatato.Columns.Add("INVIA", Type.GetType("System.Boolean"))
        _DtRisulatato.AcceptChanges()

        CP_Caricamento.Value += 2
        Application.DoEvents()
        If Not _DtRisulatato Is Nothing AndAlso _DtRisulatato.Rows.Count > 0 Then
            TxtISBN.Text = _DtRisulatato.Rows(0).Item("ISBN").ToString.Trim
        End If

        ' Capping both inputs at the ordered quantity stops the received or assigned value from
        ' exceeding what was ordered.
        iRicevuta.MaxValue = _QtaOrdinata
        iAssegnata.MaxValue = _QtaOrdinata
        iOrdinata.Value = _QtaOrdinata

        CP_Caricamento.Value += 2
        Application.DoEvents()

        ' The grid is filled before LayOutGriglia, because the layout works on the columns the
        ' fill creates.
        IGridRisultato.FillWithData(_DtRisulatato)

        CP_Caricamento.Value += 2
        Application.DoEvents()

        ' The full customer table is loaded once. Each later email lookup filters this copy
        ' through _DwClienti instead of querying again.
        _DtClienti = _cClienti.GetRecord_AsDataTable(_cClienti, PublicVariabili._pErrore, False)

        CP_Caricamento.Value += 2
        Application.DoEvents()

        _DwClienti = _DtClienti.DefaultView

        CP_Caricamento.Value += 2
        Application.DoEvents()

        Call LayOutGriglia()
        CP_Caricamento.Value += 2
        Application.DoEvents()

        ' Runs last, because it needs both the filled grid and _DwClienti. With several rows it
        ' starts with nothing ticked; with a single row it ticks that row.
        Call SettaTuttiiCheckLibri(False)
        CP_Caricamento.Value += 2
        Application.DoEvents()

        IGridRisultato.ReadOnly = False
    End Sub

    ''' <summary>
    ''' With exactly one row, the row is forced ticked whatever iFlagSett says, and the bulk buttons
    ''' are disabled. With more rows, every SEL is set to iFlagSett and the quantities are summed
    ''' only when ticking. Example: rows of 2 and 3 ticked give 5 in iAssegnata and iRicevuta.
    ''' </summary>
    Private Sub SettaTuttiiCheckLibri(ByVal iFlagSett As Boolean)
        Dim _index As Integer = 0
        Dim _nRighe As Integer = IGridRisultato.Rows.Count
        _QtaAssegnata = 0
        Select Case _nRighe
            Case 1
                iFlagSett = True
                IGridRisultato.Rows(0).Cells("sel").Value = True
                _QtaAssegnata += IGridRisultato.Rows(0).Cells("Quantita").Value
                CmdDesel.Enabled = False
                cmdInverti.Enabled = False
                cmdSel.Enabled = False


            Case Else
                For _index = 0 To IGridRisultato.Rows.Count - 1
                    IGridRisultato.Rows(_index).Cells("sel").Value = iFlagSett
                    If _FlagSettaggiMail Then
                        _DwClienti.RowFilter = ""
                        ' The customer is matched on CODCLI as a numeric filter, and only an exact
                        ' single match counts. A missing or duplicated code falls to the grey,
                        ' unticked branch.
                        _DwClienti.RowFilter = " CODCLI=" & IGridRisultato.Rows(_index).Cells("CodCLi").Value
                        If _DwClienti.Count = 1 Then
                            ' While rows are being unticked, a customer with an email gets INVIA
                            ' left unset and coloured green. Any other case gets INVIA False and
                            ' grey.
                            If Not iFlagSett AndAlso _DwClienti(0)("EMAIL").ToString.Trim.Length > 0 Then
                                IGridRisultato.Rows(_index).Cells("invia").Value = TenTec.Windows.iGridLib.iGBool.NotSet
                                IGridRisultato.Rows(_index).Cells("invia").BackColor = Color.Green
                            Else
                                IGridRisultato.Rows(_index).Cells("invia").Value = False
                                IGridRisultato.Rows(_index).Cells("invia").BackColor = Color.Silver
                            End If
                        Else
                            IGridRisultato.Rows(_index).Cells("invia").Value = False
                            IGridRisultato.Rows(_index).Cells("invia").BackColor = Color.Silver
                        End If
                    End If
                    If iFlagSett Then
                        _QtaAssegnata += IGridRisultato.Rows(_index).Cells("Quantita").Value
                    End If
                Next

        End Select


        ' Unticking everything in the multi-row branch zeroes the total. The single-row branch has
        ' already forced iFlagSett to True, so its row quantity is kept.
        If Not iFlagSett Then _QtaAssegnata = 0
        iAssegnata.Value = _QtaAssegnata
        iRicevuta.Value = _QtaAssegnata


    End Sub

    ''' <summary>
    ''' Flips each row's SEL and moves the total by that row's quantity. Example: total 3 with rows
    ''' of 3 (ticked) and 4 (unticked) becomes 3 − 3 + 4 = 4. OK is enabled only if at least one row
    ''' changed from unticked to ticked.
    ''' </summary>
    Private Sub InvertiSelezione()

        Cursor = Cursors.WaitCursor
        ' The form is disabled during the loop, so grid clicks cannot change the rows while the
        ' total is being recomputed.
        Enabled = False
        Dim _flagSeleziona As Boolean = False
        Dim _index As Integer = 0

        For _index = 0 To IGridRisultato.Rows.Count - 1
            Select Case IGridRisultato.Rows(_index).Cells("sel").Value
                Case False
                    IGridRisultato.Rows(_index).Cells("sel").Value = True
                    _QtaAssegnata += IGridRisultato.Rows(_index).Cells("Quantita").Value
                    _flagSeleziona = True

                Case True
                    IGridRisultato.Rows(_index).Cells("sel").Value = False
                    _QtaAssegnata -= IGridRisultato.Rows(_index).Cells("Quantita").Value
            End Select
        Next

        If _flagSeleziona Then
            CmdOK.Enabled = True
        Else
            CmdOK.Enabled = False
        End If
        Cursor = Cursors.Arrow
        Enabled = True

        iAssegnata.Value = _QtaAssegnata
        iRicevuta.Value = _QtaAssegnata

    End Sub

    Private Sub Salvataggio()
        CP_Caricamento.Value = 0

        CP_Caricamento.Visible = True
        LabelXWait.Visible = True
        LabelXWait.Text = "Praparazione al Salvataggio in corso"

        Application.DoEvents()

        ' Template id 1 supplies the mail subject and body with the placeholders replaced further
        ' down.
        Dim iIDMailTemplate As Integer = 1

        PublicVariabili._pErrore = ""
        Dim _cTemplate As New TBL_TEMPLATE_MAIL(iIDMailTemplate, PublicVariabili._pErrore)
        ' I messaggi delle scritture fallite, resi al chiamante alla fine
        Dim uErrore As String = ""

        ' Customer code 9999 is loaded. When the load leaves CODCLI negative, the record is
        ' created from the company's own configuration. Reservations under this code are closed as
        ' delivered below and never mailed.
        Dim _cACC As New ANACLI0F(9999)
        If _cACC.CODCLI < 0 Then
            _cACC.CODCLI = 9999
            _cACC.TIPO = CStr(0)
            _cACC.NOME = InfoAzienda._cAppConfig.RagSoc
            ' The Try lets a missing office phone leave TEL unset instead of stopping the save.
            Try
                _cACC.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception
            End Try
            _cACC.TEL2 = ""
            _cACC.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            If Not CBool(_cACC._Inserisci(_cACC, PublicVariabili._pErrore)) Then uErrore &= PublicVariabili._pErrore
        End If

        CP_Caricamento.Value += 1
        Application.DoEvents()

        Cursor = Cursors.WaitCursor
        Enabled = False
        Dim _index As Integer = 0
        Dim uLoadtbl_Carico As New TBL_CARICO()
        Dim DTCarico As New DataTable("Magazzino")
        ' Gets the stock table's schema. One row per ticked reservation is collected here and
        ' written in a single bulk insert after the loop, so the stock is written after every
        ' reservation and order update.
        uLoadtbl_Carico._GetSchema(DTCarico, PublicVariabili._pErrore)


        CP_Caricamento.Value += 1
        Application.DoEvents()

        For _index = 0 To IGridRisultato.Rows.Count - 1

            CP_Caricamento.Value += 1
            LabelXWait.Text = "Salvataggio in corso" & _index + 1 & " di " & IGridRisultato.Rows.Count
            Application.DoEvents()
            LabelXWait.Visible = True

            ' Unticked rows are skipped completely: no stock row, no state change and no mail.
            If IGridRisultato.Rows(_index).Cells("SEL").Value = True Then
                '... Aggiornamento Ordine inserendo la Quantita Ricevuta con lo Stato Ricevuto

                Dim uRow_TblCarico As DataRow = DTCarico.NewRow

                ' Hidden columns such as ID, FkANALIB and CODCLI are still read from the grid
                ' here. LayOutGriglia hides them but does not remove them.
                Dim uIdPrenotazione As Integer = IGridRisultato.Rows(_index).Cells("ID").Value
                Dim QtaRicevuto As Integer = IGridRisultato.Rows(_index).Cells("QUANTITA").Value
                Dim FkAnalib As Integer = IGridRisultato.Rows(_index).Cells("FkANALIB").Value
                Dim CodCli As Integer = IGridRisultato.Rows(_index).Cells("CODCLI").Value

                ' The reservation is reloaded from the database by id. Its stored Quantita, not
                ' the grid value, decides whether a split is needed.
                Dim uPrenotazione As New dbUtility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI(uIdPrenotazione)
                ' ** gestione Libri 
                uRow_TblCarico("QTA_NUOVO") = QtaRicevuto
                uRow_TblCarico("QTA_USATO") = 0
                uRow_TblCarico("QTA_SAGGIO") = 0
                uRow_TblCarico("DataIns") = Now
                uRow_TblCarico("NDOC") = ""
                uRow_TblCarico("FK_ANALIB") = FkAnalib
                uRow_TblCarico("ISBN") = IGridRisultato.Rows(_index).Cells("isbn").Value.ToString
                Dim uLibro As New ANLIB0F((IGridRisultato.Rows(_index).Cells("isbn").Value).ToString)
                ' The stock price comes from the book record looked up by ISBN, not from the
                ' reservation's unit price.
                uRow_TblCarico("PREZZO") = uLibro.EURO
                uRow_TblCarico("idutente") = Utente.IdUtente
                uRow_TblCarico("PROVENIENZA") = "RICEVUTO DA PRENOTAZIONE"
                uRow_TblCarico("FKDISTRIB") = -1
                uRow_TblCarico("ANNO") = Now.Year
                uRow_TblCarico("TIPO_OPERAZIONE") = "CAR"

                uRow_TblCarico("FK_CODCLI") = CodCli
                DTCarico.Rows.Add(uRow_TblCarico)


                ' Unserved quantity is the reservation's own quantity minus the row's quantity. Example:
                ' reservation of 5 with 3 received leaves 2, which become a new reservation below.
                ' A negative result is clamped to 0, so no split happens.
                Dim _QtaNonEvasa As Integer = ( _
                                                  uPrenotazione.Quantita - QtaRicevuto _
                                              )

                If _QtaNonEvasa < 0 Then _QtaNonEvasa = 0

                If _QtaNonEvasa > 0 Then
                    ' The remainder becomes a new reservation inserted through a one-row bulk
                    ' insert with ID 0. It copies the customer, the book, the subject, the price,
                    ' the deposits and the state of the original.
                    Dim _DTInserisciPerNonEvasi As New DataTable("NPREN")
                    uPrenotazione._GetSchema(_DTInserisciPerNonEvasi, PublicVariabili._pErrore)
                    Dim _newRowPreno As DataRow = _DTInserisciPerNonEvasi.NewRow
                    _newRowPreno("ID") = 0
                    _newRowPreno("codcli") = uPrenotazione.CodCli
                    _newRowPreno("Denominazione") = uPrenotazione.Denominazione
                    _newRowPreno("Isbn") = uPrenotazione.Isbn
                    _newRowPreno("FkAnalib") = uPrenotazione.FkANALIB
                    If uPrenotazione.FkMat > 0 Then
                        _newRowPreno("fkmat") = uPrenotazione.FkMat
                        Dim uanmat0f As New ANMAT0F(uPrenotazione.FkMat)
                        _newRowPreno("Materia") = uanmat0f.DESCRI
                    Else
                        _newRowPreno("fkmat") = -1
                        _newRowPreno("Materia") = ""
                    End If

                    _newRowPreno("Quantita") = _QtaNonEvasa
                    _newRowPreno("PzzoUnitario") = uPrenotazione.PzzoUnitario
                    _newRowPreno("Sconto") = uPrenotazione.Sconto
                    ' The total is quantity times unit price, with Sconto copied but not applied.
                    ' Example: 2 unserved at 12.50 gives 25.00.
                    _newRowPreno("Totale") = _QtaNonEvasa * uPrenotazione.PzzoUnitario
                    _newRowPreno("DataPrenotazione") = uPrenotazione.DataPrenotazione
                    ' Dates whose year is 2011 or earlier are written as database null in the new
                    ' reservation; later dates are copied.
                    If uPrenotazione.DataOrdine.Year > 2011 Then
                        _newRowPreno("DataOrdine") = uPrenotazione.DataOrdine
                    Else
                        _newRowPreno("DataOrdine") = DBNull.Value
                    End If
                    If uPrenotazione.DataRicevuto.Year > 2011 Then
                        _newRowPreno("DataRicevuto") = uPrenotazione.DataRicevuto
                    Else
                        _newRowPreno("DataRicevuto") = DBNull.Value
                    End If
                    If uPrenotazione.DataConsegna.Year > 2011 Then
                        _newRowPreno("DataConsegna") = uPrenotazione.DataConsegna
                    Else
                        _newRowPreno("DataConsegna") = DBNull.Value
                    End If
                    _newRowPreno("Caparra1") = uPrenotazione.Caparra1
                    _newRowPreno("Caparra2") = uPrenotazione.Caparra2
                    _newRowPreno("Caparra3") = uPrenotazione.Caparra3
                    If uPrenotazione.DataCaparra1.Year > 2011 Then
                        _newRowPreno("DataCaparra1") = uPrenotazione.DataCaparra1
                    Else
                        _newRowPreno("DataCaparra1") = DBNull.Value
                    End If
                    If uPrenotazione.DataCaparra2.Year > 2011 Then
                        _newRowPreno("DataCaparra2") = uPrenotazione.DataCaparra2
                    Else
                        _newRowPreno("DataCaparra2") = DBNull.Value
                    End If
                    If uPrenotazione.DataCaparra3.Year > 2011 Then
                        _newRowPreno("DataCaparra3") = uPrenotazione.DataCaparra3
                    Else
                        _newRowPreno("DataCaparra3") = DBNull.Value
                    End If
                    _newRowPreno("FkStato") = uPrenotazione.FkStato
                    _newRowPreno("Stato") = uPrenotazione.Stato

                    PublicVariabili._pErrore = ""
                    _DTInserisciPerNonEvasi.Rows.Add(_newRowPreno)
                    If Not uPrenotazione._InserisciMassivo(_DTInserisciPerNonEvasi, PublicVariabili._pErrore) Then uErrore &= PublicVariabili._pErrore
                End If

                'Totale QUANTITA RICEVUTA ' **** torna in giacenza 
                Select Case uPrenotazione.CodCli
                    ' Reservations under the company's own code 9999 are closed as delivered with
                    ' today's delivery date. All others become Ricevuto, waiting for the customer.
                    Case 9999
                        uPrenotazione.FkStato = Strutture.Prenotazioni.Stato.EVASO
                        uPrenotazione.Stato = "Prenotazione Evasa"
                        uPrenotazione.DataConsegna = Now


                    Case Else
                        uPrenotazione.FkStato = Strutture.Prenotazioni.Stato.RICEVUTO
                        uPrenotazione.Stato = "Ricevuto"

                End Select
                ' On a split, the original keeps only the received quantity. The remainder now
                ' lives in the new reservation, so together they still add up to the original
                ' amount.
                If _QtaNonEvasa > 0 Then uPrenotazione.Quantita = QtaRicevuto
                uPrenotazione.DataRicevuto = Now()

                CP_Caricamento.Value += 1
                LabelXWait.Text = " Modifica stato prenotazione "
                Application.DoEvents()

                ' A failed write is appended to uErrore and the loop continues, so the other rows
                ' are still processed.
                If Not uPrenotazione._Modifica(uPrenotazione, PublicVariabili._pErrore) Then uErrore &= PublicVariabili._pErrore

                ' The order is addressed through its reservation id. The Ricevuto state with code
                ' 600 is set only when nothing is left unserved; on a split only the received
                ' quantity and dates change.
                Dim uOrd As New TBL_ORDINI()
                uOrd.FkPrenotazine = uIdPrenotazione
                If _QtaNonEvasa = 0 Then
                    uOrd.STATO = "Ricevuto"
                    uOrd.FK_STATO = 600
                End If
                uOrd.QtaRic = QtaRicevuto

                uOrd.FkAnalib = FkAnalib
                uOrd.CodiceCliente = CodCli

                uOrd.DATARIC = Now
                uOrd.DATAMOD = Now

                CP_Caricamento.Value += 1
                LabelXWait.Text = " Modifica stato Ordine "
                Application.DoEvents()

                PublicVariabili._pErrore = ""
                If Not CBool(uOrd._ModificaByPrenotazione(uOrd, PublicVariabili._pErrore)) Then uErrore &= PublicVariabili._pErrore


                '*************************************** SEZIONE NVIO MAIL 09/09/2021

                ' A send-mail box left unticked (False) skips the mail; one never set (a single row, a
                ' row ticked with Enter) still sends it.
                If _FlagSettaggiMail AndAlso Not False.Equals(IGridRisultato.Rows(_index).Cells("INVIA").Value) AndAlso Not uPrenotazione.CodCli = 9999 Then
                    _DwClienti.RowFilter = ""
                    _DwClienti.RowFilter = " Codcli=" & uPrenotazione.CodCli
                    ' Mail goes out only when the customer filter finds exactly one row with a
                    ' non-blank email. Otherwise the label just reports that no mail was sent.
                    If _DwClienti.Count = 1 AndAlso _DwClienti(0)("EMAIL").ToString.Trim.Length > 0 Then
                        CP_Caricamento.Value += 1
                        LabelXWait.Text = "Invio mail per " & _DwClienti(0)("NOME")
                        Application.DoEvents()

                        Dim uOggetto As String = _cTemplate.Oggetto
                        Dim uText As String = _cTemplate.MailContent


                        ' Each placeholder is replaced in both the subject and the body. Today's
                        ' date uses day/month/year, so the ninth of March renders as 09/03
                        ' followed by the year.
                        uOggetto = uOggetto.Replace("[CLIENTE.NOME]", _DwClienti(0)("NOME"))
                        uText = uText.Replace("[CLIENTE.NOME]", _DwClienti(0)("NOME"))

                        uOggetto = uOggetto.Replace("[CLIENTE.TEL]", _DwClienti(0)("TEL"))
                        uText = uText.Replace("[CLIENTE.TEL]", _DwClienti(0)("TEL"))

                        uOggetto = uOggetto.Replace("[CLIENTE.EMAIL]", _DwClienti(0)("EMAIL"))
                        uText = uText.Replace("[CLIENTE.EMAIL]", _DwClienti(0)("EMAIL"))

                        uOggetto = uOggetto.Replace("[DATAOGGI]", Now.ToString("dd/MM/yyyy"))
                        uText = uText.Replace("[DATAOGGI]", Now.ToString("dd/MM/yyyy"))

                        ' ****** GESTIONE LIBRI 
                        uOggetto = uOggetto.Replace("[LIBRO.ISBN]", uPrenotazione.Isbn)
                        uText = uText.Replace("[LIBRO.ISBN]", uPrenotazione.Isbn)
                        uOggetto = uOggetto.Replace("[LIBRO.PREZZO]", uPrenotazione.PzzoUnitario)
                        uText = uText.Replace("[LIBRO.PREZZO]", uPrenotazione.PzzoUnitario)
                        ' The publisher placeholder is always replaced with an empty string.
                        uOggetto = uOggetto.Replace("[LIBRO.EDITORE]", "")
                        uText = uText.Replace("[LIBRO.EDITORE]", "")
                        ' The shared book view is filtered only when the template uses the author
                        ' or the title. If the ISBN doesn't match exactly one book, those
                        ' placeholders stay in the text.
                        If uOggetto.Contains("[LIBRO.AUTORE]") OrElse uText.Contains("[LIBRO.AUTORE]") _
                                OrElse uOggetto.Contains("[LIBRO.TITOLO]") OrElse uText.Contains("[LIBRO.TITOLO]") Then

                            PublicDataTable.pDWlibri.RowFilter = ""
                            PublicDataTable.pDWlibri.RowFilter = "CODISBN='" & uPrenotazione.Isbn & "'"
                            If PublicDataTable.pDWlibri.Count = 1 Then
                                uOggetto = uOggetto.Replace("[LIBRO.AUTORE]", PublicDataTable.pDWlibri(0)("AUTORE").ToString.Trim)
                                uText = uText.Replace("[LIBRO.AUTORE]", PublicDataTable.pDWlibri(0)("AUTORE").ToString.Trim)
                                uOggetto = uOggetto.Replace("[LIBRO.TITOLO]", PublicDataTable.pDWlibri(0)("TITOLO").ToString.Trim)
                                uText = uText.Replace("[LIBRO.TITOLO]", PublicDataTable.pDWlibri(0)("TITOLO").ToString.Trim)
                            End If
                        End If


                        Dim uMail As New SendMail(_DwClienti(0)("EMAIL"), uOggetto, uText, MailPriority.High)
                        PublicVariabili._pErrore = ""

                        ' A failed send shows a warning and the loop continues. The message is not
                        ' added to uErrore, so it does not turn the save into an error.
                        If Not uMail.Invia(False, InfoAzienda._cAppConfig.ServerSmtp, InfoAzienda._cAppConfig.UserSmtp, InfoAzienda._cAppConfig.PwdSmtp, InfoAzienda._cAppConfig.PortSmtp, InfoAzienda._cAppConfig.RagSoc, PublicVariabili._pErrore) Then
                            MessageBox.Show("invio Mail non Riuscito al cliente " & _DwClienti(0)("NOME") & vbCrLf & "Errore : " & PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If

                    Else
                        CP_Caricamento.Value += 1
                        LabelXWait.Text = "NO Invio  mail per " & uPrenotazione.Denominazione
                        Application.DoEvents()

                    End If
                Else
                    CP_Caricamento.Value += 1
                    LabelXWait.Text = "NO Invio  mail per " & uPrenotazione.Denominazione
                    Application.DoEvents()

                End If
                '*************************************** fine SEZIONE NVIO MAIL 09/09/2021

            End If

        Next

        ' CmdOK_Click judges success from _pErrore after Salvataggio returns. The messages left
        ' inside the loop are cleared here, a failed mail's included; the failed writes, kept in
        ' uErrore, reach the caller with the bulk stock insert's result.
        PublicVariabili._pErrore = ""
        If Not DTCarico Is Nothing AndAlso DTCarico.Rows.Count > 0 Then
            uLoadtbl_Carico._InserisciMassivo(DTCarico, PublicVariabili._pErrore)
        End If
        PublicVariabili._pErrore = uErrore & PublicVariabili._pErrore

        Cursor = Cursors.Arrow
        Enabled = True

    End Sub

    ''' <summary>
    ''' Columns are matched on their header text in upper case and then renamed, so the matching
    ''' works only on the headers FillWithData creates. The listed columns are shown and titled;
    ''' every other column is hidden.
    ''' </summary>
    Private Sub LayOutGriglia()
        IGridRisultato.BeginUpdate()

        For i As Integer = 0 To IGridRisultato.Cols.Count - 1
            Select Case (IGridRisultato.Cols(i).Text).ToString.ToUpper
                Case "SEL"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Selezionato"
                    IGridRisultato.Cols(i).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                    IGridRisultato.Cols(i).AutoWidth()
                    ' SEL is read-only in the grid, so the tick changes only through double click,
                    ' Enter and the bulk commands, which also keep _QtaAssegnata in step.
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True

                Case "INVIA"
                    ' The send-mail column can be edited only when mail is configured; otherwise
                    ' it is hidden and Salvataggio sends nothing.
                    If _FlagSettaggiMail Then
                        IGridRisultato.Cols(i).Visible = True
                        IGridRisultato.Cols(i).Text = "Invia Mail"
                        IGridRisultato.Cols(i).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                        IGridRisultato.Cols(i).AutoWidth()
                        IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                    Else
                        IGridRisultato.Cols(i).Visible = False
                    End If


                Case "CODCLI"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Cod. Cliente"
                    IGridRisultato.Cols(i).AutoWidth()
                    IGridRisultato.Cols(i).CellStyle.ForeColor = Color.Blue
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "DENOMINAZIONE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Cliente"
                    IGridRisultato.Cols(i).Width = 140
                    IGridRisultato.Cols(i).CellStyle.TextFormatFlags = 4096
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "COPERTINALIBRI"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Copertina"
                    IGridRisultato.Cols(i).Width = 60
                    IGridRisultato.Cols(i).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "QUANTITA"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Q.ta"
                    IGridRisultato.Cols(i).AutoWidth()
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "DATAPRENOTAZIONE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Data Pren."
                    IGridRisultato.Cols(i).AutoWidth()
                    IGridRisultato.Cols(i).CellStyle.ValueType = Type.GetType("System.DateTime")
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "DATAORDINE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Data Ord."
                    IGridRisultato.Cols(i).AutoWidth()
                    IGridRisultato.Cols(i).CellStyle.ValueType = Type.GetType("System.DateTime")
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "STATO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Tipo"
                    IGridRisultato.Cols(i).AutoWidth()
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case Else
                    IGridRisultato.Cols(i).Visible = False
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

            End Select
        Next
        IGridRisultato.EndUpdate()
    End Sub

#End Region

#Region "EVENTI"
    ''' <summary>
    ''' The menu commands change the ticks but leave CmdOK as it is, unlike the matching buttons
    ''' below.
    ''' </summary>
    Private Sub T_LibriDeselezionaALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_LibriDeselezionaALL.Click
        SettaTuttiiCheckLibri(False)
    End Sub

    Private Sub T_LibriSelezionaALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_LibriSelezionaALL.Click
        SettaTuttiiCheckLibri(True)
    End Sub

    Private Sub T_InvertiSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_InvertiSel.Click
        InvertiSelezione()
    End Sub

    Private Sub CmdDesel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDesel.Click
        Call SettaTuttiiCheckLibri(False)
        ' Unticking everything disables OK, since nothing would be saved.
        CmdOK.Enabled = False
    End Sub

    Private Sub cmdSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSel.Click
        Call SettaTuttiiCheckLibri(True)
        CmdOK.Enabled = True
    End Sub

    Private Sub cmdInverti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInverti.Click
        InvertiSelezione()
    End Sub

    ''' <summary>
    ''' Salvataggio leaves the collected write errors in _pErrore. Only an empty result closes the
    ''' form; otherwise the error is shown and the form stays open with the same ticks, while the
    ''' writes already made remain.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        PublicVariabili._pErrore = ""
        Call Salvataggio()

        If PublicVariabili._pErrore.Trim.Length = 0 Then
            MessageBox.Show("operazione terminata con successo", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
            Dispose()

        Else
            MessageBox.Show("Errore !!! " & PublicVariabili._pErrore, "Errore : Sistema", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub iRicevuta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iRicevuta.ValueChanged
        ' A positive received value enables OK. A zero value leaves OK as it was.
        If iRicevuta.Value > 0 Then CmdOK.Enabled = True
    End Sub
    
    ''' <summary>
    ''' iAssegnata can be typed into while iRicevuta is read-only. A typed value turns iRicevuta red
    ''' when it differs from _QtaAssegnata.
    ''' </summary>
    Private Sub iAssegnata_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iAssegnata.ValueChanged
        ' The selection handlers set iAssegnata just before iRicevuta, so this handler also runs
        ' for them. iRicevuta then receives the total twice and stays navy.
        iRicevuta.Value = iAssegnata.Value
        If iRicevuta.Value <> _QtaAssegnata Then
            iRicevuta.ForeColor = Color.Red
        Else
            iRicevuta.ForeColor = Color.Navy
        End If
    End Sub

    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Close()
        Dispose()
    End Sub

#Region "GRIGLIA"
    Private Sub IGridRisultato_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridRisultato.AfterCommitEdit

        Try
            ' Late-bound access through sender. Any exception, including a wrong column key, is
            ' swallowed by the Catch, and the totals stay unchanged.
            Dim colChiave As String = sender.curcell.Colkey.ToString.Trim.ToUpper
            Select Case colChiave
                Case "SEL"
                    If IGridRisultato.CurRow.Cells("SEL").Value = True Then
                        ' Each toggle here, on double click and on Enter moves the total by the
                        ' row's quantity, as the bulk selection sums it.
                        _QtaAssegnata += IGridRisultato.CurRow.Cells("Quantita").Value

                    Else
                        _QtaAssegnata -= IGridRisultato.CurRow.Cells("Quantita").Value
                    End If
            End Select
            '****
            If _QtaAssegnata = 0 Then
                CmdOK.Enabled = False
            Else
                CmdOK.Enabled = True
            End If
            iAssegnata.Value = _QtaAssegnata
            iRicevuta.Value = _QtaAssegnata

        Catch ex As Exception
        End Try

    End Sub

    Private Sub IGridRisultato_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.DoubleClick
        Dim _Index As Integer = 0
        ' Returns without a toggle when no row is current or selected, so the total cannot move
        ' for a click outside the rows.
        If IGridRisultato.CurRow Is Nothing Then Exit Sub
        If IGridRisultato.SelectedRows.Count = 0 Then Exit Sub
        _Index = IGridRisultato.CurRow.Index
        If IGridRisultato.Rows(_Index).Cells("sel").Value = True Then
            IGridRisultato.Rows(_Index).Cells("sel").Value = False
            ' A double click sets INVIA together with SEL. A double-clicked row therefore sends
            ' its mail when ticked and is skipped when unticked, whatever was in INVIA before.
            IGridRisultato.Rows(_Index).Cells("INVIA").Value = False
            _QtaAssegnata -= IGridRisultato.Rows(_Index).Cells("Quantita").Value

        Else
            _QtaAssegnata += IGridRisultato.Rows(_Index).Cells("Quantita").Value
            IGridRisultato.Rows(_Index).Cells("sel").Value = True
            IGridRisultato.Rows(_Index).Cells("INVIA").Value = True
        End If
        ' OK is enabled when the row becomes ticked. Unticking does not disable it, even if the
        ' total drops to zero.
        If IGridRisultato.Rows(_Index).Cells("sel").Value = True AndAlso Not CmdOK.Enabled Then
            CmdOK.Enabled = True
        End If
        iAssegnata.Value = _QtaAssegnata
        iRicevuta.Value = _QtaAssegnata
    End Sub

    Private Sub IGridRisultato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IGridRisultato.KeyPress

        ' Enter toggles SEL like a double click but leaves INVIA untouched, so the row's earlier
        ' mail choice still applies in Salvataggio.
        If e.KeyChar = ControlChars.Cr Then

            If IGridRisultato.SelectedRows.Count = 0 Then
                MessageBox.Show("selezionare una riga ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim _Index As Integer = 0
            ' The current row is used, not the selected one; the SelectedRows check above only
            ' makes sure something is selected.
            _Index = IGridRisultato.CurRow.Index
            If IGridRisultato.Rows(_Index).Cells("sel").Value = True Then
                IGridRisultato.Rows(_Index).Cells("sel").Value = False
                _QtaAssegnata -= IGridRisultato.Rows(_Index).Cells("Quantita").Value
            Else
                _QtaAssegnata += IGridRisultato.Rows(_Index).Cells("Quantita").Value
                IGridRisultato.Rows(_Index).Cells("sel").Value = True
            End If

            If IGridRisultato.Rows(_Index).Cells("sel").Value = True Then
                If Not CmdOK.Enabled Then CmdOK.Enabled = True
            End If
            iAssegnata.Value = _QtaAssegnata
            iRicevuta.Value = _QtaAssegnata

        End If

    End Sub
#End Region

#End Region

End Class
