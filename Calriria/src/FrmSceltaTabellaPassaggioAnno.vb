' Guides the user through the change to a new school year: the form shows which archives can be
' kept, and on confirmation it writes year-end balances and runs the year change. Avanti freezes
' the check boxes and describes the choice, Annulla unfreezes them, and Conferma does the work.
' Conferma first calls AggiornaSaldi, which builds one balance row per book from adoptions,
' reservations, orders and warehouse movements and bulk inserts them; an error left in the shared
' _pErrore stops everything there. Otherwise it adds the Tags of the unchecked boxes to the table
' list, marks the school year, connects through SqlBackup and runs EseguiNuovoAnno, putting back
' the stored year if either step fails.
Imports dbutility
Imports DevComponents.DotNetBar
Imports SupportManage
Imports DevComponents.AdvTree
Imports DevComponents.Editors
Public Class FrmSceltaTabellaPassaggioAnno

    ''' <summary>
    ''' Tables that are always handed to EseguiNuovoAnno. cmdConferma_Click appends the Tag of each
    ''' unchecked box after these six.
    ''' </summary>
    Dim ArrayTabella() As String = {"Tbl_Prenotazioni", "Tbl_Ordini", "Tbl_CassaGiornaliera", "TBL_CARICO", "Tbl_Incassi", "Tbl_Fatturazione"}
    ''' <summary>
    ''' Used as the count of filled slots in ArrayTabella, so it must start equal to that array's
    ''' length. With two boxes unchecked it becomes 8, and the Tags land at indexes 6 and 7.
    ''' </summary>
    Dim LunghezzaArray As Integer = 6
    Dim StringaPassaggioNuovoAnno As String = ""
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StringaPassaggioNuovoAnno = Now.Year & "/" & Now.Year + 1

    End Sub


    Private Sub FrmSceltaTabellaPassaggioAnno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The labels use DotNetBar text markup, so the HTML-like tags format the title and the
        ' year string rather than showing as text.
        RFL_PassaggioAnnoNuovo.Text = "<b><font size='+6'><i>Passaggio al nuovo Anno Scolastico</i><br/> <font color='#B02B2C'>" & StringaPassaggioNuovoAnno & "</font></font></b>"
        Label_INFO.Text = "Nel Pannello sinistro, sono riportati l'elenco degli achivi che è possibile <b>Conservare</b> nella gestionedegli archivi per l'anno scolastico <b>" & StringaPassaggioNuovoAnno & "</b>." & _
                                                                   "<br/>" & _
                                                                   "Nel caso si desideri <b>NON CONSERVARE </b> gli archivi deselezionare il relativo check.<br/>" & _
                                                                   " Una volta effettuata la scelta desiderata cliccare sul pulsante <b>AVANTI</b> "
    End Sub

    Private Sub cmdAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAvanti.Click
        ' Freezes the choices so the summary below stays true until Conferma or Annulla. Annulla
        ' is the only handler that turns the panel back on.
        Panel_Check.Enabled = False
        cmdConferma.Enabled = True
        cmdAnnulla.Enabled = True
        Dim check As Boolean = False
        Dim _StringaCancellazione As String = ""
        ' Each unchecked box adds its caption and a comma to the summary, so the text always ends
        ' with ", ". For example, Clienti and Enti unchecked give "Clienti-text, Enti-text, ".
        If Ck_Clienti.Checked = False Then
            check = True
            _StringaCancellazione += Ck_Clienti.Text & ", "
        End If
        If Ck_Enti.Checked = False Then
            check = True
            _StringaCancellazione += Ck_Enti.Text & ", "
        End If
        If Ck_Adozioni.Checked = False Then
            check = True
            _StringaCancellazione += Ck_Adozioni.Text & ", "
        End If
        If Ck_SConto.Checked = False Then
            check = True
            _StringaCancellazione += Ck_SConto.Text & ", "
        End If

        ' check is True when at least one archive is marked for clearing. With all four kept, the
        ' plain "keep" message is shown instead.
        If check = True Then
            LBL_scelta.Text = "Si è Scelto di Effettuare la <b>cancellazione</b> dei seguenti Archivi :<br/><b>" & _StringaCancellazione & "</b>. Per Continuare Cliccare sul tasto <b>Conferma</b>"
        Else
            LBL_scelta.Text = "Si è Scelto di <b>Conservare</b> gli archivi selezionati. Per Continuare Cliccare sul tasto <b>Conferma</b>"
        End If

        LBL_scelta.Visible = True
        R_Question.Visible = True
        ' Lets the form repaint the newly shown label and question before the handler returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Undoes cmdAvanti_Click: it hides the summary, disables both buttons and makes the check
    ''' boxes editable again.
    ''' </summary>
    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        cmdConferma.Enabled = False
        cmdAnnulla.Enabled = False

        LBL_scelta.Visible = False
        R_Question.Visible = False
        Panel_Check.Enabled = True
    End Sub

    Private Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        'ARCHIVIAZIONE E PASSAGGIO NUOVO ANNO

        cmdAnnulla.Enabled = False
        ' Both buttons are disabled before the long work so that a second click cannot start the
        ' procedure twice. The DoEvents below lets them repaint as disabled first.
        cmdConferma.Enabled = False
        Application.DoEvents()

        ' Balances are computed while every archive is still intact, before anything is sent to
        ' the backup routine.
        AggiornaSaldi()
        ' Balances that were not written stop the year change before any archive is cleared.
        If _pErrore.Length > 0 Then
            Me.Hide()
            BookMessageBox.ShowError("Saldi", _pErrore)
            Exit Sub
        End If

        'PER TUTTE LE TABELLE
        '100- marzo 2011inserita cancellazione e creazione nuove tabelle 
        If Ck_Clienti.Checked = False Then
            LunghezzaArray += 1
            ReDim Preserve ArrayTabella(LunghezzaArray - 1)
            ArrayTabella(LunghezzaArray - 1) = Ck_Clienti.Tag
        End If
        If Ck_Enti.Checked = False Then
            LunghezzaArray += 1
            ReDim Preserve ArrayTabella(LunghezzaArray - 1)
            ArrayTabella(LunghezzaArray - 1) = Ck_Enti.Tag
        End If
        If Ck_Adozioni.Checked = False Then
            LunghezzaArray += 1
            ReDim Preserve ArrayTabella(LunghezzaArray - 1)
            ArrayTabella(LunghezzaArray - 1) = Ck_Adozioni.Tag
        End If
        If Ck_SConto.Checked = False Then
            LunghezzaArray += 1
            ReDim Preserve ArrayTabella(LunghezzaArray - 1)
            ArrayTabella(LunghezzaArray - 1) = Ck_SConto.Tag
        End If

        ' Clears the balance result before the year-update calls, which report their own errors
        ' through the same variable.
        _pErrore = ""
        ' The year is set to the "XXX" marker before the backup starts. Both failure paths below
        ' write the stored AnnoScolastico back, and only success writes the new year string.
        InfoAzienda._cAppConfig._AggiornaAnnoScolastico("XXX", InfoAzienda._cAppConfig.Key, _pErrore)
        Dim _error As String = String.Empty
        Dim backup As New SqlBackup.Backup()


        Dim _share As String = VarNomeIstanza
        Dim _dbaz As String = VarNameDb
        ' User ID and password are parsed out of the current connection string, so the backup
        ' connects with the same credentials as the application.
        Dim _utenza As String = New SqlClient.SqlConnectionStringBuilder(VarConnectionString).UserID
        Dim _pwd As String = New SqlClient.SqlConnectionStringBuilder(VarConnectionString).Password
        ' The form is hidden from here on, so every message that follows appears on its own.
        Me.Hide()

        If Not backup.Connect(_share, _dbaz, _utenza, _pwd, _error) Then
            InfoAzienda._cAppConfig._AggiornaAnnoScolastico(InfoAzienda._cAppConfig.AnnoScolastico, InfoAzienda._cAppConfig.Key, _pErrore)
            BookMessageBox.ShowError("Connessione", _error)
            Exit Sub
        End If
        '''''''''''''''INSERIMENTO DI UNA TABELLA FACOLTATIVA DA BACKUPPARE ( ES. ANALCI0F )
        If Not backup.EseguiNuovoAnno(_error, ArrayTabella) Then
            InfoAzienda._cAppConfig._AggiornaAnnoScolastico(InfoAzienda._cAppConfig.AnnoScolastico, InfoAzienda._cAppConfig.Key, _pErrore)
            BookMessageBox.ShowError("Backup", _error)
            Exit Sub
        End If
        ' On success the year becomes the current-year/next-year string, and the key argument is
        ' passed empty.
        InfoAzienda._cAppConfig._AggiornaAnnoScolastico(Now.Year & "/" & Now.Year + 1, "", _pErrore)

        BookMessageBox.ShowInformation("Backup", "Procedura completata con successo!!!<br/>Si prega di rieffettuare l'accesso al programma ")

        ' The splash form and this form are both disposed, and the message above asks the user to
        ' log in again.
        FrmSplashvb.Dispose()
        FrmSplashvb.Close()
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Colors the caption green when the archive will be kept and red when it will be cleared. The
    ''' next three handlers do the same for their own boxes.
    ''' </summary>
    Private Sub Ck_Clienti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_Clienti.CheckedChanged
        If Ck_Clienti.Checked = True Then
            Ck_Clienti.TextColor = Color.Green
        Else
            Ck_Clienti.TextColor = Color.Red
        End If
    End Sub

    Private Sub Ck_Enti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_Enti.CheckedChanged
        If Ck_Enti.Checked = True Then
            Ck_Enti.TextColor = Color.Green
        Else
            Ck_Enti.TextColor = Color.Red
        End If
    End Sub

    Private Sub Ck_Adozioni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_Adozioni.CheckedChanged
        If Ck_Adozioni.Checked = True Then
            Ck_Adozioni.TextColor = Color.Green
        Else
            Ck_Adozioni.TextColor = Color.Red
        End If
    End Sub

    Private Sub Ck_SConto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_SConto.CheckedChanged
        If Ck_SConto.Checked = True Then
            Ck_SConto.TextColor = Color.Green
        Else
            Ck_SConto.TextColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Builds one row per book in pLibri using the TBL_SALDI schema, then writes all rows with a
    ''' single _InsertMassivo. Progress shows in lblISBN and lblArchiaviati against the total in
    ''' lblTot.
    ''' </summary>
    Private Sub AggiornaSaldi()


        Dim _Segnalibro As String = Now.ToString & " - "
        Dim codpar As Integer = -1


        Me.Height = 529


        Dim _DataView As New DataView

        _DataView = New DataView(pLibri)
        'recupero dataview maser monip filtrato

        lblTot.Text = _DataView.Count
        Application.DoEvents()
        '''''''''''''''''''''''''''''''''''''''''''''DA QUI POSSO CICLARE E GENERARE I SALDI============================================


        'CONTABILIZZAZIONEDELLE ADOZIONI E ORDINI E PRENOTAZIONI!!!!!!!!!!!


        'creo classe per aggiornare l'istanza del saldo da inserire 
        Dim tbl_saldi As New dbutility.CalriRia.Database.Mapping.TBL_SALDI
        Dim _t_carico As New dbutility.CalriRia.Database.Mapping.TBL_CARICO
        Dim anadoclass As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dim torder As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
        torder.DATAINS = CDate("01/01/1945")
        torder.DATAORD = CDate("01/01/1945")
        torder.DATAMOD = CDate("01/01/1945")
        torder.ANNO = -1
        Dim tprenotazioni As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI

        ' The adoption, order and warehouse tables are each loaded once here. Each book then only
        ' narrows their DataViews with RowFilter, and the database count methods are called only
        ' when that filter finds rows.
        Dim _dtADozioni As DataTable = anadoclass.GetRecord_AsDataTable(anadoclass, _pErrore)
        Dim dvadozioni As DataView = _dtADozioni.DefaultView

        Dim _dtOrd As DataTable = torder._GetRecord_AsDataTable(torder, _pErrore, False)
        Dim dvordini As DataView = _dtOrd.DefaultView
        Dim _dtMov As DataTable = _t_carico._GetMagazzino(_t_carico, _pErrore)
        Dim dvcarico As DataView = _dtMov.DefaultView
        ' Errors from the three loads above are cleared at this point and do not reach
        ' cmdConferma_Click.
        _pErrore = ""
        Dim dt As System.Data.DataTable

        ' dt has no value until GetSchema runs. Every NewRow in the loop relies on the table it
        ' supplies.
        tbl_saldi.GetSchema(dt, _pErrore)

        For indiceLibro As Integer = 0 To _DataView.Count - 1
            ' CDPAR must hold an integer, because CInt is applied to the trimmed text and the
            ' value is later used unquoted in the CODLIB filter.
            codpar = CInt(_DataView(indiceLibro).Item("CDPAR").ToString.Trim)
            lblISBN.Text = _DataView(indiceLibro).Item("CODISBN").ToString.Trim
            ' The reservation template takes the ISBN of this book, and it is counted with this
            ' template further down.
            tprenotazioni.Isbn = lblISBN.Text

            Dim row As DataRow = dt.NewRow
            Dim filterstring As String = ""

            ' The three adoption counts differ only in the municipality, province and flag
            ' arguments. When no adoption row exists for the book, all three are set to 0 without
            ' calling the database.
            dvadozioni.RowFilter = " CODLIB=" & codpar
            If dvadozioni.Count > 0 Then
                row("adozioniComuni") = anadoclass.GetCountAdozioni_2("", codpar, InfoAzienda.IdComuniLavoro, "", False, False, _pErrore)
                row("AdozioniProv") = anadoclass.GetCountAdozioni_2("", codpar, InfoAzienda.IdComuniLavoro, InfoAzienda.IdProvinciaLavoro, True, False, _pErrore)
                row("AdozioniPers") = anadoclass.GetCountAdozioni_2("", codpar, "", InfoAzienda.IdProvinciaLavoro, False, True, _pErrore)
            Else
                row("adozioniComuni") = 0
                row("AdozioniProv") = 0
                row("AdozioniPers") = 0
            End If
            ' Reservations are counted for every book. There is no in-memory filter first.
            row("InPrenotazione") = tprenotazioni._GetCountPrenotazioni_asDataTable(tprenotazioni, _pErrore, False)

            'GESTIONE DEGLI ORDINI:
            dvordini.RowFilter = filterstring
            dvordini.RowFilter = " ISBN='" & lblISBN.Text & "'"
            ' A book with no orders gets 0 in every order column and skips the four state checks.
            If dvordini.Count = 0 Then
                row("Ordinati") = 0
                row("Ricevutu") = 0
                row("Consegnati") = 0
                row("OrdiniDaPren") = 0
                row("OrdiniDaPren") = 0
                row("OrdiniDaRiass") = 0
            Else
                dvordini.RowFilter = filterstring
                ' State 50 orders are counted only for customer codes above 0 and not 9999. The
                ' 600 and 500 blocks below use the same customer rule with their own state.
                dvordini.RowFilter = " ISBN='" & lblISBN.Text & "' AND Fkstato= " & 50 & " AND CodiceCliente>0 and not codicecliente=9999"
                If dvordini.Count > 0 Then
                    row("Ordinati") = torder._GetCountOrdini(lblISBN.Text, 50, ">>", _pErrore)
                Else
                    row("Ordinati") = 0
                End If
                dvordini.RowFilter = filterstring
                dvordini.RowFilter = " ISBN='" & lblISBN.Text & "' AND Fkstato= " & 600 & " AND CodiceCliente>0 and not codicecliente=9999"
                If dvordini.Count > 0 Then
                    row("Ricevutu") = torder._GetCountOrdini(lblISBN.Text, 600, ">>", _pErrore)
                Else
                    row("Ricevutu") = 0
                End If
                dvordini.RowFilter = filterstring
                dvordini.RowFilter = " ISBN='" & lblISBN.Text & "' AND Fkstato= " & 500 & " AND CodiceCliente>0 and not codicecliente=9999"
                If dvordini.Count > 0 Then
                    row("Consegnati") = torder._GetCountOrdini(lblISBN.Text, 500, ">>", _pErrore)
                Else
                    row("Consegnati") = 0
                End If
                'deduco i quantitativi da prenotare e ordinare ancora

                dvordini.RowFilter = filterstring
                ' This filter has no state condition, and -1 is passed as the state, so
                ' OrdiniDaPren covers orders in any state for regular customers.
                dvordini.RowFilter = " ISBN='" & lblISBN.Text & "' AND CodiceCliente>0 and not codicecliente=9999"
                If dvordini.Count > 0 Then
                    row("OrdiniDaPren") = torder._GetCountOrdini(lblISBN.Text, -1, ">>", _pErrore)
                Else
                    row("OrdiniDaPren") = 0
                End If

                'CONTO GLI ORDINI PER RIASS
                dvordini.RowFilter = filterstring

                ' Orders under customer code 9999 are left out of the counts above and counted
                ' only here, with "9999" passed in place of ">>".
                dvordini.RowFilter = " ISBN='" & lblISBN.Text & "' AND  codicecliente=9999"

                If dvordini.Count > 0 Then
                    row("OrdiniDaRiass") = torder._GetCountOrdini(lblISBN.Text, -1, "9999", _pErrore)
                Else
                    row("OrdiniDaRiass") = 0
                End If
            End If
            '''''''''''''''RICLASSIFICAZIONE DEL magazzino''''''======================================================================================
            dvcarico.RowFilter = filterstring
            dvcarico.RowFilter = " ISBN='" & lblISBN.Text & "'"

            ' The branch depends on how many warehouse rows exist for the ISBN. None gives zeros.
            ' A single row whose qta1, qt2 and qt3 are all 0 also gives zeros, and any other case
            ' runs the two origin queries.
            Select Case dvcarico.Count
                Case 0 'è un libro che non ha carichi/scarichi 
                    row("Carico_1") = 0
                    row("Carico_2") = 0
                    row("Carico_3") = 0

                    row("Venduto_1") = 0
                    row("Venduto_2") = 0
                    row("Venduto_3") = 0
                Case 1 'o carico o non movimentato
                    If dvcarico.Item(0)("qta1") = 0 AndAlso dvcarico.Item(0)("qt2") = 0 AndAlso dvcarico.Item(0)("qt3") = 0 Then
                        row("Carico_1") = 0
                        row("Carico_2") = 0
                        row("Carico_3") = 0

                        row("Venduto_1") = 0
                        row("Venduto_2") = 0
                        row("Venduto_3") = 0
                    Else
                        ' The first list gives the origins counted as loaded. The second list
                        ' gives those counted as sold.
                        Dim ArrayIn_String As String = "'RIASSORTIMENTO','MAGAZZINO','BANCO','PRENOTAZIONE A CLIENTE','RICEVUTO DA PRENOTAZIONE'"
                        _t_carico.isbn = lblISBN.Text
                        _pErrore = ""
                        Dim _dtcarico As DataTable = _t_carico._GetConteggiProvenienzaIN(_t_carico, ArrayIn_String, "", _pErrore)
                        Dim ArrayIn_String_2 As String = "'CONSEGNA PRENOTAZIONE','VENDUTO AL BANCO'"

                        Dim _dtVenduto As DataTable = _t_carico._GetConteggiProvenienzaIN(_t_carico, ArrayIn_String_2, "", _pErrore)

                        ' Columns 0 to 2 of the first result row fill the three load columns, and
                        ' blank text becomes "0". A DBNull sum, for example, turns into "" through
                        ' ToString and is stored as "0". IIf evaluates both branches, which is
                        ' harmless here.
                        row("Carico_1") = IIf(_dtcarico.Rows(0).Item(0).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(0).ToString, "0")
                        row("Carico_2") = IIf(_dtcarico.Rows(0).Item(1).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(1).ToString, "0")
                        row("Carico_3") = IIf(_dtcarico.Rows(0).Item(2).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(2).ToString, "0")

                        row("Venduto_1") = IIf(_dtVenduto.Rows(0).Item(0).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(0).ToString, "0")
                        row("Venduto_2") = IIf(_dtVenduto.Rows(0).Item(1).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(1).ToString, "0")
                        row("Venduto_3") = IIf(_dtVenduto.Rows(0).Item(2).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(2).ToString, "0")
                    End If
                ' With more than one row the queries always run, even when every quantity is zero.
                ' The column mapping is the same as in Case 1.
                Case Else 'ok i calcoli devono essere fatti Carico di ENTRATA e di Uscita
                    Dim ArrayIn_String As String = "'RIASSORTIMENTO','MAGAZZINO','BANCO','PRENOTAZIONE A CLIENTE','RICEVUTO DA PRENOTAZIONE'"
                    _t_carico.isbn = lblISBN.Text
                    _pErrore = ""
                    Dim _dtcarico As DataTable = _t_carico._GetConteggiProvenienzaIN(_t_carico, ArrayIn_String, "", _pErrore)
                    Dim ArrayIn_String_2 As String = "'CONSEGNA PRENOTAZIONE','VENDUTO AL BANCO'"

                    Dim _dtVenduto As DataTable = _t_carico._GetConteggiProvenienzaIN(_t_carico, ArrayIn_String_2, "", _pErrore)

                    row("Carico_1") = IIf(_dtcarico.Rows(0).Item(0).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(0).ToString, "0")
                    row("Carico_2") = IIf(_dtcarico.Rows(0).Item(1).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(1).ToString, "0")
                    row("Carico_3") = IIf(_dtcarico.Rows(0).Item(2).ToString.Trim.Length > 0, _dtcarico.Rows(0).Item(2).ToString, "0")

                    row("Venduto_1") = IIf(_dtVenduto.Rows(0).Item(0).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(0).ToString, "0")
                    row("Venduto_2") = IIf(_dtVenduto.Rows(0).Item(1).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(1).ToString, "0")
                    row("Venduto_3") = IIf(_dtVenduto.Rows(0).Item(2).ToString.Trim.Length > 0, _dtVenduto.Rows(0).Item(2).ToString, "0")
            End Select
            ' Return columns are always written as zero in this procedure.
            row("Reso_1") = 0
            row("Reso_2") = 0
            row("Reso_3") = 0


            ' Balances are stamped with the year before the current clock year.
            row("Anno") = Now.Year - 1

            row("ISBN") = lblISBN.Text

            dt.Rows.Add(row)
            ' Counts processed books, so at the end it equals lblTot. DoEvents keeps the labels
            ' repainting during the loop.
            lblArchiaviati.Text = indiceLibro + 1
            Application.DoEvents()
        Next
        _Segnalibro += Now.ToString
        ' The whole year-end balance is written here in one bulk insert. Only its error is left in
        ' _pErrore, which cmdConferma_Click reads.
        _pErrore = ""
        tbl_saldi._InsertMassivo(dt, _pErrore)
    End Sub

End Class
