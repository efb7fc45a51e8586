''' <summary>
''' Refreshes local archives from a remote book service, with one step per archive: download it as a
''' DataTable, try a second set of license credentials when the first call returns Nothing, delete
''' the local rows and bulk-insert the download. AvviaAggiornamento runs AggiornaAnagraficaLibri
''' through AggiornaGruppiEditoriali in a fixed order, then shows the outcome and closes the form.
''' It starts either on Shown, when the constructor flag is set, or from CmdArchivioLibri. Each call
''' reports into _pErrore, and RegistraErrore moves that text into _sErroriAggiornamento, which
''' MostraEsito shows once per run. Application.DoEvents is called throughout to repaint progress,
''' so clicks can arrive mid-run, and _bAggiornamentoInCorso makes the full-run and exit buttons
''' ignore them.
''' </summary>
Public Class FrmAggiornaWeb


    ''' <summary>
    ''' Set once in the constructor and read only by the school download in CmdScuole_Click.
    ''' </summary>
    Dim _idProvincia As Integer
    ''' <summary>
    ''' When True, the Shown handler starts the full update without waiting for a click.
    ''' </summary>
    Dim _FlagAutoAvvio As Boolean = False
    ''' <summary>
    ''' Holds one line per error collected across steps. An empty string means success to
    ''' MostraEsito. AvviaAggiornamento and CmdArchivioGruppiEditoriali_Click reset it at their
    ''' start, and CmdScuole_Click resets it just before deleting.
    ''' </summary>
    Dim _sErroriAggiornamento As String = ""
    ''' <summary>
    ''' True for the whole of AvviaAggiornamento. Each step re-enables CmdArchivioLibri and cmdEsci
    ''' when it finishes, and DoEvents lets their clicks run, so their handlers check this flag to
    ''' ignore clicks until all six steps are done.
    ''' </summary>
    Dim _bAggiornamentoInCorso As Boolean = False
    ''' <summary>
    ''' The province comes from the first row of PublicDataTable.pFiltriComuniLavoro. That table
    ''' must hold at least one row with a numeric IdProvincia before the form is built: an empty
    ''' table or a DBNull value makes this constructor throw.
    ''' </summary>
    Public Sub New(ByVal iFlagAutoAvvio As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _idProvincia = CInt(PublicDataTable.pFiltriComuniLavoro.Rows(0)("IdProvincia"))
        _FlagAutoAvvio = iFlagAutoAvvio
    End Sub

    ''' <summary>
    ''' Shown fires after the form is first displayed, so the progress controls are on screen while
    ''' the update runs. With the auto flag, this handler also ends by closing and disposing the
    ''' form.
    ''' </summary>
    Private Sub FrmAggiornaWeb_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If _FlagAutoAvvio Then
            AvviaAggiornamento()

        End If
    End Sub

    ''' <summary>
    ''' Each step handles its own download failure by logging it and returning early, so one archive
    ''' missing from the server does not stop the later steps. The errors of all six steps are
    ''' collected and shown together.
    ''' </summary>
    Private Sub AvviaAggiornamento()

        _bAggiornamentoInCorso = True
        _sErroriAggiornamento = ""
        AggiornaAnagraficaLibri()
        AggiornaAnagraficheEditori()
        AggiornaAnagraficheAbbinamento()
        AggiornaAnagraficheDistributori()
        AggiornaSpecializzazioni()
        AggiornaGruppiEditoriali()

        ' The outcome box is modal, so the form closes only after the user dismisses it. After
        ' Dispose the instance cannot be shown again, whichever path started the run.
        MostraEsito()
        _bAggiornamentoInCorso = False
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Moves the current _pErrore into the log and always leaves _pErrore empty, so the next call
    ''' starts clean. Example: log "A" + CRLF and _pErrore "B" become log "A" CRLF "B" CRLF and
    ''' _pErrore "". An empty _pErrore adds nothing.
    ''' </summary>
    Private Sub RegistraErrore()
        If _pErrore <> "" Then _sErroriAggiornamento &= _pErrore & vbCrLf
        _pErrore = ""
    End Sub

    ''' <summary>
    ''' Any collected text, even from a single step, shows the error box instead of the success
    ''' message. The log is not cleared here; callers reset it when they start.
    ''' </summary>
    Private Sub MostraEsito()
        If _sErroriAggiornamento <> "" Then
            MessageBox.Show(_sErroriAggiornamento, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("operazione Conclusa con successo", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Returns False at once for any non-null table, including one with zero rows. In that case the
    ''' caller still deletes its local rows and inserts none. On Nothing, it logs the archive name
    ''' and re-enables only CmdArchivioLibri and cmdEsci; CmdScuole and CmdArchivioGruppiEditoriali
    ''' stay disabled. It returns True so the caller exits.
    ''' </summary>
    Private Function DatiNonRicevuti(ByVal Tbl As DataTable, ByVal sArchivio As String) As Boolean
        If Not Tbl Is Nothing Then Return False
        _sErroriAggiornamento &= sArchivio & " non ricevuto dal server" & vbCrLf
        CmdArchivioLibri.Enabled = True
        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Return True
    End Function

    ''' <summary>
    ''' Downloads the Archivio Libri table and publishes it as PublicDataTable.pLibri. Then, in this
    ''' order, it deletes local rows through _CancellaTuttiNonPersonali, bulk-inserts, calls
    ''' _CancellaTutti_ISBN_Doppioni and _UpdateCDParWithRank, and finally realigns reservations and
    ''' orders through controllaCDPARNONCoerenti.
    ''' </summary>
    Private Sub AggiornaAnagraficaLibri()
        Label_Messaggistica.Text = "... Procedura Avviata ..."
        imgallarme.Visible = True

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        ' Everything runs on the UI thread. DoEvents lets the label, image and progress bar
        ' repaint before the blocking service call.
        Application.DoEvents()


        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""
        ' The first attempt identifies the client only by the machine code in CodiceKey. A Nothing
        ' result triggers the second attempt below.
        Dim TblLibri As DataTable = objBOOK.BOOKREV_GetLibri_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina Secondo tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        ' The second attempt uses a fresh license object without CodiceKey. It carries the client
        ' id, the previous calendar year (Now.Year - 1), the invoice number and the unlock code
        ' from InfoAzienda._cAppConfig. _pErrore is emptied first, so only the second attempt's
        ' error text is logged.
        If TblLibri Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco

            Application.DoEvents()
            _pErrore = ""
            TblLibri = objBOOK.BOOKREV_GetLibri_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        End If
        RegistraErrore()
        If DatiNonRicevuti(TblLibri, "Archivio Libri") Then Exit Sub
        ' pLibri is replaced only after a successful download. On failure the Exit Sub above
        ' leaves the earlier table and view in place.
        PublicDataTable.pLibri = TblLibri
        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."
        Application.DoEvents()

        _pErrore = ""

        Dim objAn As New dbutility.CalriRia.Database.Mapping.ANLIB0F

        ' The delete runs before the insert so the download replaces rows instead of adding to
        ' them. A delete error is logged but does not stop the insert.
        objAn._CancellaTuttiNonPersonali(_pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""
        objAn._InsertMassivo(PublicDataTable.pLibri, _pErrore)
        RegistraErrore()


        Label_Messaggistica.Text = "Controllo Coerenza 1° Livello  in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()

        ' Runs after the bulk insert, so it also acts on the freshly downloaded rows.
        objAn._CancellaTutti_ISBN_Doppioni(_pErrore)
        RegistraErrore()


        Label_Messaggistica.Text = "Allineamento CD PAR  in Corso ... "
        lblTitolo.Refresh()

        Application.DoEvents()
        _pErrore = ""

        ' This updates the database. The reconciliation that follows reads cdpar, Euro and codmat
        ' from the in-memory pLibri as downloaded, not from the rows this call changes.
        objAn._UpdateCDParWithRank(_pErrore)
        RegistraErrore()

        controllaCDPARNONCoerenti()

        Label_Messaggistica.Text = "Salvataggio Libri Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        ' DefaultView returns the same view object that controllaCDPARNONCoerenti filtered. That
        ' routine ends by clearing the filter, so pDWlibri starts unfiltered.
        PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


    End Sub



    ''' <summary>
    ''' Same download and retry pattern for Archivio Editori. Local rows are removed through
    ''' _Cancella_RercordArezzo before the insert, and after the insert each code reported by
    ''' GetCodDuplicati gets a follow-up deletion.
    ''' </summary>
    Private Sub AggiornaAnagraficheEditori()


        Label_Messaggistica.Text = "... Inizio Procedura Portin Anagrafiche Editori ..."

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()


        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""
        Dim TblEditori As DataTable = objBOOK.BOOKREV_GetEditori_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        If TblEditori Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco

            Application.DoEvents()
            _pErrore = ""
            TblEditori = objBOOK.BOOKREV_GetEditori_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        End If
        RegistraErrore()
        If DatiNonRicevuti(TblEditori, "Archivio Editori") Then Exit Sub



        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."

        Application.DoEvents()


        _pErrore = ""
        Dim objEditR As New dbutility.CalriRia.Database.Mapping.ANEDI0F

        objEditR._Cancella_RercordArezzo(_pErrore)
        RegistraErrore()



        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""
        objEditR._InsertMassivo(TblEditori, _pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio Editori Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()
        _pErrore = ""

        Label_Messaggistica.Text = "avvio coerenza Procdedura dati  Editori  ... "
        lblTitolo.Refresh()
        Application.DoEvents()

        ' Read after the insert, so the downloaded rows are included. Nothing or zero rows skip
        ' the loop. Otherwise each row's CodEd goes to _Cancella_ByCodedNoModificato on a fresh
        ' ANEDI0F: three rows give three calls. Each call's error is logged on its own and the
        ' loop goes on.
        Dim dt As DataTable = objEditR.GetCodDuplicati(_pErrore)

        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For Each drRowErr As DataRow In dt.Rows
                Dim ANEDI0FDel As New dbutility.CalriRia.Database.Mapping.ANEDI0F
                _pErrore = ""
                ANEDI0FDel._Cancella_ByCodedNoModificato(drRowErr("CodEd").ToString, _pErrore)
                RegistraErrore()
            Next
        End If


        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Same download and retry pattern for Archivio Abbinamenti, followed by a full replace of the
    ''' local ANRDIS0F rows.
    ''' </summary>
    Private Sub AggiornaAnagraficheAbbinamento()

        Label_Messaggistica.Text = "... Inizio Procedura Portin Anagrafiche Abbinamenti..."

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()


        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""

        Dim TblAbbinamenti As DataTable = objBOOK.BOOKREV_GetAbbinamenti_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        If TblAbbinamenti Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco

            Application.DoEvents()
            _pErrore = ""
            TblAbbinamenti = objBOOK.BOOKREV_GetAbbinamenti_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)
        End If
        RegistraErrore()
        If DatiNonRicevuti(TblAbbinamenti, "Archivio Abbinamenti") Then Exit Sub

        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."

        Application.DoEvents()


        _pErrore = ""

        Dim ANABBI As New dbutility.CalriRia.Database.Mapping.ANRDIS0F
        ' The condition 1=1 is true for every row, so the filter matches the whole table before
        ' the bulk insert.
        ANABBI._CancellaParametrico("1=1", _pErrore)
        RegistraErrore()


        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""
        ANABBI._InsertMassivo(TblAbbinamenti, _pErrore)
        RegistraErrore()


        Label_Messaggistica.Text = "Salvataggio Abbinamenti Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Same download and retry pattern for Archivio Distributori. Local rows are removed through
    ''' _Cancella_Arezzo rather than with a condition, then the download is bulk-inserted.
    ''' </summary>
    Private Sub AggiornaAnagraficheDistributori()

        Label_Messaggistica.Text = "... Inizio Procedura Porting Anagrafiche Distributori..."

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()

        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""
        Dim TblDistributori As DataTable = objBOOK.BOOKREV_GetDistributori_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        If TblDistributori Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco


            Application.DoEvents()
            _pErrore = ""
            TblDistributori = objBOOK.BOOKREV_GetDistributori_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        End If
        RegistraErrore()
        If DatiNonRicevuti(TblDistributori, "Archivio Distributori") Then Exit Sub


        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."
        Application.DoEvents()


        _pErrore = ""
        Dim objAnaDis As New dbutility.CalriRia.Database.Mapping.ANADIS0F

        objAnaDis._Cancella_Arezzo(_pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""

        objAnaDis._InsertMassivo(TblDistributori, _pErrore)
        RegistraErrore()


        Label_Messaggistica.Text = "Salvataggio Distributori Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' Same download and retry pattern for Archivio Specializzazioni. Between the delete and the
    ''' insert, the table's identity counter is reseeded.
    ''' </summary>
    Private Sub AggiornaSpecializzazioni()
        Label_Messaggistica.Text = "... Inizio Procedura Porting Specializzazioni..."

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()


        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""

        Dim TblSpecializzazioni As DataTable = objBOOK.BOOKREV_GetSpecializzazioni_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        If TblSpecializzazioni Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco

            Application.DoEvents()
            _pErrore = ""
            TblSpecializzazioni = objBOOK.BOOKREV_GetSpecializzazioni_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)
        End If
        RegistraErrore()
        If DatiNonRicevuti(TblSpecializzazioni, "Archivio Specializzazioni") Then Exit Sub

        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."

        Application.DoEvents()


        _pErrore = ""


        Dim objAn As New dbutility.CalriRia.Database.Mapping.ANASPEOF

        objAn._CancellaAll(_pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()

        Dim objDb As New dbutility.CalriRia.Database.Query.EseguiComando

        ' This SQL Server command sets the identity's current value to 0. It runs after the delete
        ' and before the insert: with an increment of 1, the first inserted row then gets identity
        ' 1 rather than continuing from the old highest value.
        Dim strsql As String = "DBCC CHECKIDENT (ANASPE0F, RESEED, 0)"

        _pErrore = ""
        objDb.EseguiScript(strsql, _pErrore)
        RegistraErrore()

        _pErrore = ""
        objAn._InsertMassivo(TblSpecializzazioni, _pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio Specializzazioni Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Same download and retry pattern for Archivio Gruppi Editoriali. Unlike the other steps, only
    ''' part of the local table is deleted before the insert. CmdArchivioGruppiEditoriali_Click also
    ''' calls this step alone.
    ''' </summary>
    Private Sub AggiornaGruppiEditoriali()
        Label_Messaggistica.Text = "... Inizio Procedura Porting Gruppi Editoriali..."

        Label_Messaggistica.Visible = True
        Label_Messaggistica.Refresh()
        ProgressBar_Caricamento.Visible = True
        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()


        Label_Messaggistica.Text = "... Inizio Connessione Con il server in Corso ..."
        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Label_Messaggistica.Text = "... Connessione stabilita Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        _pErrore = ""

        Dim TblGruppiEditoriali As DataTable = objBOOK.BOOKREV_GetGruppiEditoriali_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."

        Application.DoEvents()

        If TblGruppiEditoriali Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco

            Application.DoEvents()
            _pErrore = ""
            TblGruppiEditoriali = objBOOK.BOOKREV_GetGruppiEditoriali_Trasformata("YOUR_SERVICE_KEY", oLic, _pErrore)
        End If
        RegistraErrore()
        If DatiNonRicevuti(TblGruppiEditoriali, "Archivio Gruppi Editoriali") Then Exit Sub

        Label_Messaggistica.Text = "... i dati dal server sono stati letti ... sto allineando gli archivi ..."

        Application.DoEvents()


        _pErrore = ""


        Dim objAn As New dbutility.CalriRia.Database.Mapping.ANREDI0F

        ' Deletes only rows whose CODRED is above 100000: 100001 is removed, 100000 is kept.
        ' Inserted rows that collide with kept rows are reported through _pErrore, if the insert
        ' reports them there.
        objAn._CancellaParametrico(" CODRED>100000", _pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""
        objAn._InsertMassivo(TblGruppiEditoriali, _pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio Gruppi Editoriali Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdArchivioLibri.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Takes each reservation row returned by _GetElencoCDPAR_NonCoerenti and looks up its codisbn
    ''' in pLibri. From the first matching book it rewrites price, ISBN, FkMat and FkAnalib in
    ''' Tbl_Prenotazioni, then ISBN, FkMat and FKANALIB in tbl_ordini. It must run after pLibri is
    ''' assigned.
    ''' </summary>
    Private Sub controllaCDPARNONCoerenti()

        '... Controllo Coerenza dei CDPAR Prenotazioni e riallineo 
        Label_Messaggistica.Text = "Controllo Coerenza prenotazioni ed Ordini"
        Label_Messaggistica.Refresh()
        Application.DoEvents()
        Dim iIDxCount As Integer = 1
        Dim ObjPren As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        _pErrore = ""

        ' When the result is Nothing or has zero rows, the whole block is skipped, including the
        ' filter reset.
        Dim dtPrenota As DataTable = ObjPren._GetElencoCDPAR_NonCoerenti(_pErrore)

        If Not dtPrenota Is Nothing AndAlso dtPrenota.Rows.Count > 0 Then

            Dim view1 As DataView
            ' This is pLibri's own DefaultView, so the RowFilter assigned in the loop is cleared
            ' once the loop ends.
            view1 = PublicDataTable.pLibri.DefaultView
            For Each drPrenota As DataRow In dtPrenota.Rows
                Dim iFkMat As Integer
                ' A VB local declared inside a loop keeps its value between iterations, so this
                ' reset stops a codmat from the previous row from carrying over.
                iFkMat = -1

                Try

                    ' Single quotes are doubled for the filter syntax: an ISBN 88'1 becomes
                    ' '88''1'. The match is exact, so surrounding spaces must agree. Only
                    ' view1(0), the first matching book, is used below.
                    view1.RowFilter = " codisbn ='" & drPrenota("codisbn").ToString.Replace("'", "''") & "'"

                    ' A reservation ISBN missing from pLibri is skipped without any update or
                    ' error.
                    If view1.Count > 0 Then

                        ' Invariant culture always gives a dot as the decimal separator: 12.5
                        ' becomes "12.5", not "12,5", which would split the SQL value list. A
                        ' DBNull Euro or cdpar throws here and is caught below.
                        Dim sEuro As String = Convert.ToDecimal(view1(0)("Euro")).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        Dim sCdPar As String = Convert.ToInt64(view1(0)("cdpar")).ToString(System.Globalization.CultureInfo.InvariantCulture)

                        ' Totale is computed by the database for each reservation row as the price
                        ' times its own quantita: 12.5 * 3 gives 37.5.
                        Dim _sqlString As String = " Update Tbl_Prenotazioni  Set PzzoUnitario=" & sEuro & "   , ISBN='" & view1(0)("CODISBN").ToString.Trim.Replace("'", "''") & "'   , Totale=" & sEuro & " * quantita    , FkMat="
                        Try
                            ' A DBNull or non-numeric codmat makes CInt throw, so FkMat is written
                            ' as -1.
                            iFkMat = CInt(view1(0)("codmat"))
                        Catch ex As Exception
                            iFkMat = -1
                        End Try
                        _sqlString = _sqlString & iFkMat.ToString

                        _sqlString = _sqlString & ", FkAnalib=" & sCdPar


                        ' The WHERE clause uses the reservation's untrimmed codisbn, while SET
                        ' writes the book's trimmed CODISBN. Rows matched with padding therefore
                        ' end up with the trimmed value.
                        _sqlString += " WHERE isbn='" & drPrenota("codisbn").ToString.Replace("'", "''") & "'"

                        _pErrore = ""

                        ObjPren._ModificaParametricoLibero(_sqlString, _pErrore)
                        RegistraErrore()

                        ' iFkMat keeps the value set for the reservation update, so orders receive
                        ' the same FkMat, including -1.
                        _sqlString = " Update tbl_ordini  Set ISBN='" & view1(0)("CODISBN").ToString.Trim.Replace("'", "''") & "'   , FkMat=" & iFkMat
                        _sqlString += " , FKANALIB=" & sCdPar

                        _sqlString += " WHERE isbn='" & drPrenota("codisbn").ToString.Replace("'", "''") & "'"

                        _pErrore = ""

                        Dim objOrd As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI

                        ' Runs only after the reservation update returns. If this one fails, the
                        ' reservation changes already made stay in place.
                        objOrd._ModificaParametricoLibero(_sqlString, _pErrore)
                        RegistraErrore()


                    End If
                Catch ex As Exception
                    ' Any failure for one row is logged with its exception message and the loop
                    ' moves on to the next row. This covers a bad filter, a conversion or a thrown
                    ' update.
                    _sErroriAggiornamento &= ex.Message & vbCrLf
                End Try


                ' The label is updated for every row, skipped ones included; with five rows it
                ' reads "Analisi Coerenza 2° Riga di 5" on the second. Refresh repaints only the
                ' label.
                Label_Messaggistica.Text = "Analisi Coerenza " & iIDxCount & "° Riga di " & dtPrenota.Rows.Count
                Label_Messaggistica.Refresh()

                iIDxCount = iIDxCount + 1

            Next
            view1.RowFilter = ""

        End If



    End Sub


    ''' <summary>
    ''' Replaces the local school table with the schools the service returns for _idProvincia. The
    ''' new rows are built in memory before anything is deleted. This handler shows its own outcome
    ''' and leaves the form open.
    ''' </summary>
    Private Sub CmdScuole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdScuole.Click

        ' Only a No answer stops here; any other result goes on.
        If BookMessageBox.ShowQuestion("ATTENZIONE", _
                                       "Attenzione <br/> " & _
                                       "Qualora fossero presenti dati <b> Adozionali</b> questi verranno cancellati." & _
                                       "<br/> Si intende procedere con la procedura Importa Anagrafica Scuole?", "", "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        CmdScuole.Enabled = False
        CmdArchivioLibri.Enabled = False
        CmdArchivioGruppiEditoriali.Enabled = False
        cmdEsci.Enabled = False
        Timer_Avanzamento.Enabled = True
        Application.DoEvents()


        Application.DoEvents()
        Dim oLic As New WS_BOOK1.LicenzeSblocco_Book
        oLic.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        Dim objBOOK As New WS_BOOK1.Service

        Application.DoEvents()

        _pErrore = ""
        Dim _Tabella As DataTable = objBOOK.BOOKREV_GetScuole("YOUR_SERVICE_KEY", oLic, _idProvincia, _pErrore)

        Label_Messaggistica.Text = "... Errore Codice Macchina II° tentativo  Con il server ... Lettura dati in corso ..."
        Application.DoEvents()

        If _Tabella Is Nothing Then
            oLic = New WS_BOOK1.LicenzeSblocco_Book
            oLic.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
            oLic.Anno = Now.Year - 1
            oLic.NumFat = InfoAzienda._cAppConfig.NumFatt
            oLic.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco


            Application.DoEvents()
            _pErrore = ""
            _Tabella = objBOOK.BOOKREV_GetScuole("YOUR_SERVICE_KEY", oLic, _idProvincia, _pErrore)

        End If
        ' After both attempts fail, all four buttons are restored and the error is shown at once,
        ' with the second attempt's _pErrore. Nothing is logged and no local row is touched.
        If _Tabella Is Nothing Then
            CmdScuole.Enabled = True
            CmdArchivioLibri.Enabled = True
            CmdArchivioGruppiEditoriali.Enabled = True
            cmdEsci.Enabled = True
            Timer_Avanzamento.Enabled = False
            MessageBox.Show("Anagrafica Scuole non ricevuta dal server " & _pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        _pErrore = ""


        Dim dtScuole As New DataTable("SCuola")
        Dim objAnaScu As New dbutility.CalriRia.Database.Mapping.ANSCU0F

        ' GetSchema gives dtScuole the columns of ANSCU0F. Every column name assigned in the loop
        ' must exist there, or the assignment throws.
        objAnaScu.GetSchema(dtScuole, _pErrore)


        ' Every row is mapped before the local delete, so a bad column name throws while the
        ' existing schools are still intact.
        For i As Integer = 0 To _Tabella.Rows.Count - 1

            Dim yourNewRow As DataRow = dtScuole.NewRow()

            ' Fields the service does not supply get fixed defaults: empty strings, zero codes and
            ' a DBNull date.
            yourNewRow("Utente") = ""
            yourNewRow("Data") = DBNull.Value
            yourNewRow("Ann") = ""
            yourNewRow("CodScu") = 0
            yourNewRow("CodMeccanografico") = _Tabella.Rows(i)("CodSCuola").ToString.Trim
            yourNewRow("Scuola") = _Tabella.Rows(i)("NomeScuola").ToString.Trim
            yourNewRow("INDI") = _Tabella.Rows(i)("Indirizzo").ToString.Trim
            yourNewRow("CAP") = _Tabella.Rows(i)("Cap").ToString.Trim
            ' The two ids are copied as raw objects, with no Trim or conversion, so a DBNull from
            ' the service passes through unchanged.
            yourNewRow("IdComune") = _Tabella.Rows(i)("IdComune")
            yourNewRow("IdProvincia") = _Tabella.Rows(i)("IdProvincia")
            yourNewRow("Tel") = _Tabella.Rows(i)("Telefono").ToString.Trim
            yourNewRow("Tel2") = ""
            yourNewRow("Fax") = _Tabella.Rows(i)("Fax").ToString.Trim
            yourNewRow("Email") = _Tabella.Rows(i)("EMail").ToString.Trim
            yourNewRow("Internet") = _Tabella.Rows(i)("Sito").ToString.Trim
            yourNewRow("TipoIstituto") = _Tabella.Rows(i)("TipoIstituto").ToString.Trim

            yourNewRow("AdozioniPersonali") = 0

            yourNewRow("Dis") = _Tabella.Rows(i)("Distretto").ToString.Trim


            yourNewRow("Zona") = ""
            yourNewRow("ZonaAdo") = ""
            yourNewRow("AdoPer") = ""
            yourNewRow("Codagg") = 0


            dtScuole.Rows.Add(yourNewRow)

        Next


        Label_Messaggistica.Text = "Cancellazione Preventiva Scuole in corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""
        ' Clearing the log here means the outcome box reports only the delete and insert below.
        _sErroriAggiornamento = ""

        ' All school rows are deleted before the bulk insert, so a failed insert can leave the
        ' table empty. Its error then appears in the outcome box.
        objAnaScu._CancellaTutti(_pErrore)
        RegistraErrore()

        Label_Messaggistica.Text = "Salvataggio in Corso ... "
        lblTitolo.Refresh()
        Application.DoEvents()
        _pErrore = ""

        objAnaScu._InsertMassivo(dtScuole, _pErrore)
        RegistraErrore()
        Label_Messaggistica.Text = "Salvataggio Scuole Terminato ... "
        lblTitolo.Refresh()

        Application.DoEvents()

        CmdScuole.Enabled = True
        CmdArchivioLibri.Enabled = True
        CmdArchivioGruppiEditoriali.Enabled = True

        cmdEsci.Enabled = True
        Timer_Avanzamento.Enabled = False
        Application.DoEvents()


        MostraEsito()


    End Sub


    ''' <summary>
    ''' Ignored while a run is in progress. Otherwise it starts the full sequence, which closes and
    ''' disposes the form when it ends.
    ''' </summary>
    Private Sub CmdArchivioLibri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdArchivioLibri.Click
        If _bAggiornamentoInCorso Then Exit Sub
        AvviaAggiornamento()

    End Sub

    ''' <summary>
    ''' Runs only the publishing-group step with a fresh log. Afterwards it restores all four
    ''' buttons and hides the progress controls, which a failed download in that step leaves partly
    ''' disabled. The form stays open.
    ''' </summary>
    Private Sub CmdArchivioGruppiEditoriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdArchivioGruppiEditoriali.Click

        _sErroriAggiornamento = ""
        AggiornaGruppiEditoriali()
        CmdArchivioLibri.Enabled = True

        CmdArchivioGruppiEditoriali.Enabled = True
        CmdScuole.Enabled = True

        cmdEsci.Enabled = True
        ProgressBar_Caricamento.Visible = False
        Label_Messaggistica.Visible = False
        MostraEsito()

    End Sub

    ''' <summary>
    ''' Exit is ignored while the full update runs, even though each step re-enables this button
    ''' when it finishes.
    ''' </summary>
    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        If _bAggiornamentoInCorso Then Exit Sub
        Me.Close()
        Me.Dispose()
    End Sub
End Class
