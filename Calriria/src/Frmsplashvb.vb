Imports Calriria.Strutture
Imports dbutility.CalriRia.Mconservice.Query
Imports System.Windows.Forms
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.Query
Imports System.IO
''' <summary>
''' Form Gestione del caricamento iniziale del Programma
''' </summary>
''' <remarks>In questo Form avviene l'aggiornamento automatico del Sistema
'''          La cancellazione dei File temporanei 
'''          L'inizializzazione delle variabili 
''' Dopo Questa fase il Form che viene caricato assume il ruolo di MDIMain</remarks>
Public Class FrmSplashvb

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the program version and its release date on the splash label as soon as the form
    ''' loads, before any startup work runs.
    ''' </summary>
    Private Sub FrmSplashvb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lblVersione.Text = PublicVariabili.Versione & Microsoft.VisualBasic.ControlChars.CrLf & PublicVariabili.DataVersione

    End Sub

    ''' <summary>
    ''' Runs once the splash is visible: it first swaps in a pending configuration file, then starts
    ''' the timer that drives the real loading sequence.
    ''' </summary>
    Private Sub FrmSplashvb_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' A file with this ".zip" name is treated as a pending replacement for the application
        ' config; the old config is deleted first because File.Move throws when the destination
        ' already exists.
        If File.Exists("BookRevolution.exe.zip") Then
            If File.Exists("BookRevolution.exe.config") Then
                File.Delete("BookRevolution.exe.config")
            End If
            File.Move("BookRevolution.exe.zip", "BookRevolution.exe.config")
        End If

        ' Loading starts from the timer tick instead of here, so the Shown event returns and the
        ' splash has painted before the long blocking work begins.
        TimerClose.Enabled = True
    End Sub
#Region "Funzioni Avvio Programma"

    ''' <summary>
    ''' Runs the whole startup in a fixed order: settings and connection string, clearing the saved
    ''' user, database access and licence checks, the new-year check, then dictionary tables, and
    ''' finally MDIMain is shown while the splash is only hidden.
    ''' </summary>
    Private Sub AvviaCaricamento()

        ' The timer is switched off first so that a later tick cannot start the loading sequence a
        ' second time.
        Me.TimerClose.Enabled = False
        'Legge le variabili di base del Programma
        InizializzaVarPubbliche()

        Try
            ' Passing True blanks the stored user fields at each start; any error is ignored so a
            ' damaged info file cannot stop startup.
            AggiornaXml(True)
        Catch ex As Exception

        End Try

        ' AccediAlProgramma loads _cAppConfig, which ControllaPassagioNuovoAnno reads next, so
        ' these two calls must keep this order.
        AccediAlProgramma()
        ControllaPassagioNuovoAnno()
        ' If the splash was disposed during the earlier steps, the whole process ends here instead
        ' of opening the main window.
        If Me.IsDisposed Then End

        Me.LblMessagging.Text = "Caricamento Tabelle Dizionario.... "
        Utility.AutoCompletamento.TabellaComuni.Popola()
        ' The splash is hidden, not closed, after MDIMain is shown.
        MDIMain.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Reads the settings XML, fills a "XXX" server placeholder with this machine's SQL instance
    ''' and writes that back, then fills in the credentials and splits the connection string into
    ''' the public server, instance and database variables.
    ''' </summary>
    Private Sub InizializzaVarPubbliche()

        ' DoEvents lets the splash repaint before the file reads block the UI thread.
        System.Windows.Forms.Application.DoEvents()
        Me.LblMessagging.Text = "Caricamento Settaggi ..."

        Dim ds As New DataSet
        Dim dsVersione As New DataSet

        ds.ReadXml(ModuleFile.VarSettingsPathFile)
        dsVersione.ReadXml(ModuleFile.VarSettingsPathFileVer)
        ' Only the first row of the ConnessioneSql table is used; a missing table or row throws,
        ' and nothing in this method catches it.
        Dim strSql As String = ds.Tables("ConnessioneSql").Rows(0).Item("SqlServer").ToString.Trim


        ' The first ";" segment is expected to be "Data Source=...", so Split("=")(1) below is the
        ' server part.
        Dim sqlSource As String = strSql.Split(";")(0)
        Dim nomemacchina As String = System.Environment.MachineName
        dsVersione.Dispose()

        ' The rewrite block runs when the source is the literal placeholder or does not mention
        ' this machine's name.
        If sqlSource.Split("=")(1) = "XXX" OrElse sqlSource.Contains(nomemacchina) = False Then
            ' One fixed machine name gets a SQLEXPRESS instance suffix; every other machine gets
            ' SQL2005.
            If nomemacchina = "DEVSERVER2" Then
                nomemacchina = nomemacchina & "\SQLEXPRESS"
            Else
                nomemacchina = nomemacchina & "\SQL2005"
            End If

            ' Replace only changes the literal "Data Source=XXX", so a connection string that
            ' names a different host is written back unchanged.
            strSql = strSql.Replace("Data Source=XXX", "Data Source=" & nomemacchina)
            ds.Tables("ConnessioneSql").Rows(0).Item("SqlServer") = strSql
            ds.WriteXml(ModuleFile.VarSettingsPathFile)
            dsVersione.Dispose()
        End If


        ' Credentials are substituted after the settings file has been written, so the saved file
        ' keeps the "@u" and "@p" placeholders and only the in-memory string holds the real
        ' values.
        strSql = strSql.Replace("@u", UtenteSql)
        strSql = strSql.Replace("@p", PasswordSql)


        ' Example: "Data Source=HOST\INST;Initial Catalog=DB;..." gives VarNomeServer "HOST",
        ' VarNomeIstanza "HOST\INST" and VarNameDb "DB"; this depends on the source being first
        ' and the catalog second.
        VarNomeServer = strSql.Split("\")(0).Split("=")(1)
        VarConnectionString = strSql
        VarNomeIstanza = strSql.Split(";")(0).Split("=")(1)
        VarNameDb = strSql.Split(";")(1).Split("=")(1)

        ' The Explorer path is kept in a public variable and later written into the user info file
        ' by AggiornaXml(False).
        VarSettingsExplorerPath = ds.Tables("Explorer").Rows(0).Item("Path").ToString.Trim()

        PublicFtpServer.Applicazione = PublicFtpServer.Applicazione


        ds.Dispose()
        dsVersione.Dispose()


    End Sub

    ''' <summary>
    ''' Keeps the single "Utente" row of the application info XML: with FlagDelete True the four
    ''' fields are blanked, otherwise they take the current user and Explorer path.
    ''' </summary>
    Private Sub AggiornaXml(ByVal FlagDelete As Boolean)
        Dim ds As New DataSet

        ' When the file exists, it must already contain a "Utente" table with a row at index 0, or
        ' the assignments below throw to the caller.
        If File.Exists(VarSettingsPathFileInfoApplicazione) Then
            ds.ReadXml(VarSettingsPathFileInfoApplicazione)
            If FlagDelete Then
                ds.Tables("Utente").Rows(0).Item("id") = ""
                ds.Tables("Utente").Rows(0).Item("Nome") = ""
                ds.Tables("Utente").Rows(0).Item("Ruolo") = ""
                ds.Tables("Utente").Rows(0).Item("Explorer") = ""
            Else
                ds.Tables("Utente").Rows(0).Item("id") = Utente.IdUtente
                ds.Tables("Utente").Rows(0).Item("Nome") = Utente.Denominazione
                ds.Tables("Utente").Rows(0).Item("Ruolo") = Utente.TipoUtente
                ds.Tables("Utente").Rows(0).Item("Explorer") = VarSettingsExplorerPath
            End If

        Else
            ' With no file, a new table is built from the current Utente values even when
            ' FlagDelete is True, so the first run always writes the user's data.
            Dim dt As New DataTable("Utente")

            dt.Columns.Add("id")
            dt.Columns.Add("Nome")
            dt.Columns.Add("Ruolo")
            dt.Columns.Add("Explorer")

            Dim dr As DataRow = dt.NewRow
            dr.Item("id") = Utente.IdUtente
            dr.Item("Nome") = Utente.Denominazione
            dr.Item("Ruolo") = Utente.TipoUtente
            dr.Item("Explorer") = VarSettingsExplorerPath
            dt.Rows.Add(dr)
            ds.Tables.Add(dt)

        End If

        ' A write failure, for example a read-only folder, is ignored and the file simply stays as
        ' it was.
        Try
            ds.WriteXml(VarSettingsPathFileInfoApplicazione)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the database connection, applies pending SQL scripts, loads APP_CONFIG and its
    ''' registration state, then runs the remaining startup checks in order; a failed connection
    ''' ends the process.
    ''' </summary>
    Private Sub AccediAlProgramma()

        Me.LblMessagging.Text = "Controllo Accesso Alla base di dati ..."

        Application.DoEvents()
        ' Without a working connection nothing later can run, so the application ends right after
        ' the alert.
        If Not Connessione.Test(VarConnectionString, _pErrore) Then
            BookMessageBox.ShowAlert("Attenzione", "Accesso non riuscito alla base di dati !!!!")
            End
        End If

        Me.LblMessagging.Text = "Lettura Parametri Aziendali ..."

        Application.DoEvents()
        ' SQL update scripts run before APP_CONFIG is read, so a script can change the
        ' configuration table before its values are used.
        CercaFileSQL()
        _cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, _pErrore)
        ' The machine and registration checks run only for a configured customer id greater than
        ' zero; otherwise the code goes straight to the later steps.
        If _cAppConfig.IdCliente > 0 Then
            Me.LblMessagging.Text = "Controllo Stato Registrazione"
            System.Windows.Forms.Application.DoEvents()
            Dim codMac As String = Utility.Hardware.GetHddID()

            ' The hardware id falls back to a fixed code when it is empty, or when it is one
            ' character other than "3".
            Select Case codMac.Trim.Length
                Case 0
                    codMac = "Y23W8QMC"
                Case 1
                    If codMac.Trim <> "3" Then
                        codMac = "Y23W8QMC"
                    End If
            End Select

            If codMac.Trim.Length = 0 Then
                codMac = "Y23W8QMC"
            End If

            ' A machine code different from the registered one only switches on demo mode; startup
            ' goes on.
            If _cAppConfig.CodiceMacchina.Trim <> codMac.Trim Then
                BookMessageBox.ShowAlert("Codice Macchina Non Valido", "Attenzione <br/> il Codice Macchina non è registrato Per la Procedura Book Revolution <br/>Contattare la Servizi Editoriali")
                FlagVersioneDemo = True
            End If

            ' With no unlock code the method sets demo mode and leaves through Exit Sub, so the
            ' FTP, settings, CDPAR, incassi and sync steps below are all skipped for this start.
            If _cAppConfig.CodiceSblocco.Trim.Length = 0 Then
                BookMessageBox.ShowAlert("Codice Sblocco Non Valido", "Attenzione <br/> il Codice Sblocco non Risulta Essere Presente<br/>Contattare la Servizi Editoriali ")
                FlagVersioneDemo = True
                Exit Sub
            Else
                ' An empty invoice number asks the user either to start demo mode (No) or to open
                ' the registration-check dialog; a present invoice number clears demo mode.
                If _cAppConfig.NumFatt.Trim.Length = 0 Then

                    If BookMessageBox.ShowQuestion("Registrazione Vs. Fattura", "Attenzione <br/> il Vs. Pagamento non è stato ancora registrato <br/>Si Desidera Avviare  la procedura di controllo?", "AVVIA LA DEMO", "") = DialogResult.No Then

                        FlagVersioneDemo = True
                    Else
                        Dim frm As New FrmControlloRegistrazione()
                        frm.ShowDialog()
                    End If
                Else
                    FlagVersioneDemo = False
                End If
            End If

        End If

        ' The order matters: ApplicaSettaggiGlobali fills PublicDataTable.pLibri, which
        ' controllaCDPARNONCoerenti later filters, and the licence check may rewrite the
        ' registration fields in _cAppConfig.
        ConnettiFTP()
        ApplicaSettaggiGlobali()
        ControllaAbilitazioneAnnoCorrente()
        CaricaStruttura()
        ' Books without a CDPAR get new codes first, then duplicate codes are cleaned, and only
        ' then are bookings and orders realigned to the book archive.
        ControllaCDPAR()
        controllaCDPARDOPPIONI()
        controllaCDPARNONCoerenti()
        ControllaIncassi()
        ControllaCoerenzaTracciatoRecord()

        SincronizzaEditori_Distributori()

        Try
            ' When the barcode font is missing from the Windows font folder, it is copied there
            ' through executeCommand; any failure is ignored.
            If Not File.Exists("C:\Windows\Fonts\c39hrp48dhtt.ttf") Then
                Dim _localPath = PathApplicazione & "c39hrp48dhtt.ttf"
                Dim command As String = String.Format("copy /Y ""{0}"" ""%WINDIR%\Fonts\"" ", _localPath)
                executeCommand(command)
            End If
        Catch ex As Exception

        End Try


        Application.DoEvents()


        Me.LblMessagging.Text = "Apertura Ambiente di Lavoro in corso "
        Application.DoEvents()


        ' Bookings and orders are passed to NormalizzaISBN only when their _NumeroRecordNull count
        ' is above zero.
        Dim _Prenotazione As New Utility.Prenotazioni
        If _Prenotazione._NumeroRecordNull > 0 Then
            _Prenotazione.NormalizzaISBN()
        End If

        Dim _ordine As New Utility.Ordini
        If _ordine._NumeroRecordNull > 0 Then
            _ordine.NormalizzaISBN()
        End If


    End Sub

    ''' <summary>
    ''' Runs a shell command through "cmd.exe /c" in a hidden window; the call returns at once and
    ''' does not wait for the command or check its result.
    ''' </summary>
    Public Shared Sub executeCommand(ByVal Comando As String)
        Dim psi As New System.Diagnostics.ProcessStartInfo("cmd.exe")
        psi.Arguments = String.Format("/c {0}", Comando)
        psi.WindowStyle = ProcessWindowStyle.Hidden
        ' The "runas" verb asks Windows for elevation, which writing into the system font folder
        ' can need.
        psi.Verb = "runas"
        System.Diagnostics.Process.Start(psi)
    End Sub

    ''' <summary>
    ''' When the current year equals the second half of AnnoScolastico (the part after "/"), the
    ''' user is told a year change is due and the year-selection dialog is opened modally.
    ''' </summary>
    Private Sub ControllaPassagioNuovoAnno()

        ' AnnoScolastico must contain "/" followed by a number, or Split(...)(1) or CDbl throws.
        If Now.Year = CDbl(_cAppConfig.AnnoScolastico.Split("/")(1)) Then

            MessageBox.Show("Attenzione è necessario effettuare il passaggio a nuovo Anno " & vbCrLf & "La procedure potrebbe impiegare diversi minuti ", "Passaggio a Nuovo Anno ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim Frm As New FrmSceltaTabellaPassaggioAnno
            Frm.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Fills an empty incassi table once from the deposits stored on bookings; if the table already
    ''' has rows, nothing is done.
    ''' </summary>
    Private Sub ControllaIncassi()

        LblMessagging.Text = "Controllo Aggiornameto tab. Incassi"

        Application.DoEvents()
        Dim li As Integer = 1

        Dim _Incasso As New dbutility.CalriRia.Database.Mapping.TBL_INCASSI
        Dim dt As DataTable = _Incasso._GetRecord(_Incasso, _pErrore)

        If dt Is Nothing OrElse dt.Rows.Count = 0 Then

            Dim _Prenotazione As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI()
            _pErrore = ""
            ' Only bookings with at least one deposit above zero are read; isnull treats missing
            ' deposits as zero.
            Dim dtprenot As DataTable = _Prenotazione._GetParametrico(" * ", " isnull(caparra1,0)>0 or isnull(caparra2,0)>0 or isnull(caparra3,0)>0", _pErrore)

            If Not dtprenot Is Nothing AndAlso dtprenot.Rows.Count > 0 Then

                ' dt is handed to _GetSchema, which the loop relies on to give it the incassi
                ' columns before any rows are made.
                _Incasso._GetSchema(dt, _pErrore)

                ' Each booking can add up to three incasso rows, one for each deposit above zero;
                ' for example CAPARRA1=50, CAPARRA2=0, CAPARRA3=20 gives two rows.
                For i = 0 To dtprenot.Rows.Count - 1

                    If Not IsDBNull(dtprenot.Rows(i).Item("CAPARRA1")) AndAlso CDbl(dtprenot.Rows(i).Item("CAPARRA1").ToString) > 0 Then

                        Dim dr As DataRow = dt.NewRow
                        dr.Item("FkCliente") = dtprenot.Rows(i).Item("CodCli")
                        dr.Item("FkPrenotazione") = dtprenot.Rows(i).Item("id")
                        dr.Item("Incasso") = dtprenot.Rows(i).Item("CAPARRA1")
                        ' If the deposit date cannot be assigned, the booking date is used as the
                        ' DataIncasso.
                        Try
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("DATACAPARRA1")
                        Catch ex As Exception
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("dataprenotazione")
                        End Try
                        dr.Item("note") = ""
                        dt.Rows.Add(dr)

                    End If

                    If Not IsDBNull(dtprenot.Rows(i).Item("CAPARRA2")) AndAlso CDbl(dtprenot.Rows(i).Item("CAPARRA2").ToString) > 0 Then

                        Dim dr As DataRow = dt.NewRow
                        dr.Item("FkCliente") = dtprenot.Rows(i).Item("CodCli")
                        dr.Item("FkPrenotazione") = dtprenot.Rows(i).Item("id")
                        dr.Item("Incasso") = dtprenot.Rows(i).Item("CAPARRA2")
                        Try
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("DATACAPARRA2")
                        Catch ex As Exception
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("dataprenotazione")
                        End Try
                        dr.Item("note") = ""
                        dt.Rows.Add(dr)

                    End If

                    If Not IsDBNull(dtprenot.Rows(i).Item("CAPARRA3")) AndAlso CDbl(dtprenot.Rows(i).Item("CAPARRA3").ToString) > 0 Then

                        Dim dr As DataRow = dt.NewRow
                        dr.Item("FkCliente") = dtprenot.Rows(i).Item("CodCli")
                        dr.Item("FkPrenotazione") = dtprenot.Rows(i).Item("id")
                        dr.Item("Incasso") = dtprenot.Rows(i).Item("CAPARRA3")
                        Try
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("DATACAPARRA3")
                        Catch ex As Exception
                            dr.Item("DataIncasso") = dtprenot.Rows(i).Item("dataprenotazione")
                        End Try
                        dr.Item("note") = ""
                        dt.Rows.Add(dr)

                    End If

                    LblMessagging.Text = "Controllo Coerenza " & li & "° INCASSI"

                    Application.DoEvents()
                    li += 1
                Next

                ' All built rows go to the database in one bulk insert after the loop.
                _Incasso._InserisciMassivo(dt, _pErrore)
            End If

        End If



    End Sub

    ''' <summary>
    ''' Removes repeated record-layout rows: for each distinct code and path, it reads every id with
    ''' that code and deletes all but the first one returned.
    ''' </summary>
    Private Sub ControllaCoerenzaTracciatoRecord()

        LblMessagging.Text = "Controllo Coerenza tracciati record in corso ..."
        Application.DoEvents()

        Dim _tracciatorecord As New APP_TRACCIATORECORD
        _pErrore = ""
        Dim dt As DataTable = _tracciatorecord.GetRecord_Parametrico("distinct codred, filepath", "", _pErrore)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                ' The code value is concatenated into the filter unquoted, so this form of the
                ' filter works only for codes that are valid as bare SQL literals.
                Dim dt1 As DataTable = _tracciatorecord.GetRecord_Parametrico("id", "Codred=" & dt.Rows(i).Item("CodRed"), _pErrore)
                If Not dt1 Is Nothing AndAlso dt1.Rows.Count > 1 Then
                    ' Starting at j = 1 keeps row 0; with three matching ids, two are deleted.
                    For j = 1 To dt1.Rows.Count - 1
                        _pErrore = ""
                        _tracciatorecord._DeleteByID(dt1.Rows(j).Item("Id").ToString, _pErrore)
                    Next

                End If

            Next
        End If


    End Sub

    ''' <summary>
    ''' Imports distributor and publisher rows from ANRDIS0F.csv into ANRDIS0F when not in demo mode
    ''' and the table has 206 rows or fewer, then deletes the first file found.
    ''' </summary>
    Private Sub SincronizzaEditori_Distributori()

        Dim oUtilityFiles As New FileUtility.Utility
        Dim aList As String() = oUtilityFiles.getListaFile(PathApplicazione, "ANRDIS0F.csv")
        If FlagVersioneDemo = False Then
            Dim _anrDis As New dbutility.CalriRia.Database.Mapping.ANRDIS0F()
            Dim count As Integer = _anrDis._GetRecordCount(_pErrore)
            ' The import runs only while the record count is at most 206, so once the table has
            ' grown past that, later starts skip it.
            If Not count > 206 Then

                ' New ids continue from the current last id: with _lastID 100, the first imported
                ' line gets id 101.
                Dim _lastID As Integer = _anrDis._GetLastID(_pErrore)

                For n = 0 To aList.Length - 1
                    LblMessagging.Text = "Inizio Esecuzione " & n + 1 & "  Alineamento Distributori Editori Database "

                    System.Windows.Forms.Application.DoEvents()
                    Dim dt As DataTable
                    _anrDis.GetSchema(dt, _pErrore)
                    Dim i As Integer = 1
                    Dim sr As New StreamReader(aList(n))
                    Do While Not sr.EndOfStream
                        Application.DoEvents()
                        LblMessagging.Text = "Inizio Lettura " & i & " ° Riga  Alineamento Distributori Editori Database "
                        System.Windows.Forms.Application.DoEvents()
                        Dim riga As String = sr.ReadLine

                        Try

                            ' Fields 2 to 6 of each ";"-separated line are used; a line with fewer
                            ' than seven fields throws and is skipped by the Catch below.
                            Dim aRiga As String() = riga.Split(";")

                            ' Lines whose field 6 is "P" are not imported but still advance the
                            ' counter i, so the ids they would have had are left unused.
                            If aRiga(6).Trim.ToUpper <> "P" Then
                                Dim dr As DataRow = dt.NewRow()
                                dr.Item("id") = _lastID + i
                                dr.Item("Data") = Now
                                dr.Item("CODED") = aRiga(2).ToString
                                dr.Item("CODICE") = aRiga(3).ToString
                                dr.Item("TIPSCU") = aRiga(4).ToString
                                dr.Item("IDPROVINCIA") = aRiga(5).ToString
                                dr.Item("DISPRO") = aRiga(6).ToString
                                dt.Rows.Add(dr)
                            End If

                        Catch ex As Exception
                            ' Continue Do jumps past i += 1, so a bad line does not use up an id.
                            Continue Do
                        End Try
                        i += 1

                    Loop
                    sr.Close()
                    _pErrore = ""
                    ' Each file's rows are bulk inserted once, after the whole file has been read
                    ' and the reader closed.
                    _anrDis._InsertMassivo(dt, _pErrore)


                Next
            End If
        End If

        Try
            ' Only the first listed file is deleted, and this runs in demo mode too; with an empty
            ' list aList(0) throws and the error is ignored.
            oUtilityFiles.DeleteFile(aList(0), _pErrore)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Asks the licence web service whether this customer's current year has been paid; a positive
    ''' answer stores invoice and unlock data with key "R", otherwise key "I" or "N" decides which
    ''' message is shown.
    ''' </summary>
    Private Sub ControllaAbilitazioneAnnoCorrente()

        ' Key "R" marks a registered licence, so the web call is skipped completely.
        If _cAppConfig.Key = "R" Then
            Exit Sub
        End If

        LblMessagging.Text = "Connessione Con il Server In Corso ..."

        Application.DoEvents()
        Dim _LicenzaSblocco As New WS_BOOK1.LicenzeSblocco_Book
        _LicenzaSblocco.idAnagrafica = _cAppConfig.IdCliente

        _LicenzaSblocco.Anno = Now.Year

        _LicenzaSblocco.CodiceKey = _cAppConfig.CodiceMacchina
        ' An empty machine code is sent as "@@@".
        If _LicenzaSblocco.CodiceKey.Trim.Length = 0 Then
            _LicenzaSblocco.CodiceKey = "@@@"
        End If
        Dim webService As New WS_BOOK1.Service()
        LblMessagging.Text = "Connessione Con il Server Stabilita..."
        Application.DoEvents()

        _pErrore = ""
        LblMessagging.Text = "Recupero Informazioni In Corso ..."
        Application.DoEvents()
        Try
            Dim dt As DataTable = webService.BOOKREV_GetLicenzeSblocchi("<service-password>", _LicenzaSblocco, _pErrore)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' A non-empty NumFat in the first returned row is taken as proof of payment.
                Dim i As Integer = dt.Rows(0).Item("NumFat").ToString.Length
                If i > 0 Then
                    LblMessagging.Text = "Scrittura di Validazione In Corso ..."
                    Application.DoEvents()
                    _cAppConfig.NumFatt = dt.Rows(0).Item("NumFat")
                    _cAppConfig.DataFatt = dt.Rows(0).Item("dataFat")
                    _cAppConfig.CodiceSblocco = dt.Rows(0).Item("CodiceComunicato")
                    ' Setting Key to "R" and saving it through _AggiornaRegistrazione makes later
                    ' starts return at the top of this method.
                    _cAppConfig.Key = "R"
                    _cAppConfig._AggiornaRegistrazione(_cAppConfig, _pErrore)
                    ' FlaAbilitaScaricoArchivi is true only in this branch; every other path,
                    ' including a failed call, sets it False.
                    FlaAbilitaScaricoArchivi = True
                Else

                    FlaAbilitaScaricoArchivi = False

                    ' "I" means a renewal request is pending; "N" offers to buy the renewal
                    ' through FrmImviaRichiesta.
                    Select Case _cAppConfig.Key

                        Case "I"
                            BookMessageBox.ShowInformation("Attenzione", "La sua richiesta di Rinnovo Licenza per l'anno <b>" & _cAppConfig.AnnoScolastico & "</b><br/>è in corso di lavorazione ")

                        Case "N"
                            ' One fixed stored school year is moved to the current one; because +
                            ' binds tighter than &, the result is the current year, "/", and the
                            ' following year.
                            If _cAppConfig.AnnoScolastico = "2016/2017" Then
                                Dim newAnnoScolastico As String = Now.Year & "/" & Now.Year + 1
                                _cAppConfig.AnnoScolastico = newAnnoScolastico
                                _cAppConfig._AggiornaAnnoScolastico(newAnnoScolastico, _cAppConfig.Key, _pErrore)
                            End If

                            If BookMessageBox.ShowQuestion("Aggiornamento Archivi di Base", "Gentile Cliente, per poter usufruire dell'aggiornamento anagrafiche della Ns. Azienda occorre <b>rinnovare la licenza d'uso per l'anno " & _cAppConfig.AnnoScolastico & ".</b><br/>Desidera Acquistarla?<br/>Cliccare sul pulsante <b>SI</b> per procedere con l'acquisto <br/>Cliccare sul pulsante <font color='#C0504D'><b>NO</b></font> per continuare a lavorare con i vecchi archivi", "", "") = System.Windows.Forms.DialogResult.Yes Then
                                ' In this branch the purchase form is skipped for RagSoc "DEMO";
                                ' the branch for an empty web result opens it without that check.
                                If _cAppConfig.RagSoc <> "DEMO" Then
                                    Dim frm As New FrmImviaRichiesta()
                                    frm.ShowDialog()
                                End If


                            End If

                    End Select


                End If

            Else

                FlaAbilitaScaricoArchivi = False

                Select Case _cAppConfig.Key

                    Case "I"
                        BookMessageBox.ShowInformation("Attenzione", "La sua richiesta di Rinnovo Licenza per l'anno <b>" & _cAppConfig.AnnoScolastico & "</b><br/>è in corso di lavorazione ")

                    Case "N"
                        If _cAppConfig.AnnoScolastico = "2016/2017" Then
                            Dim newAnnoScolastico As String = Now.Year & "/" & Now.Year + 1
                            _cAppConfig.AnnoScolastico = newAnnoScolastico
                            _cAppConfig._AggiornaAnnoScolastico(newAnnoScolastico, _cAppConfig.Key, _pErrore)
                        End If

                        If BookMessageBox.ShowQuestion("Aggiornamento Archivi di Base", "Gentile Cliente, per poter usufruire dell'aggiornamento anagrafiche della Ns. Azienda occorre <b>rinnovare la licenza d'uso per l'anno " & _cAppConfig.AnnoScolastico & ".</b><br/>Desidera Acquistarla?<br/>Cliccare sul pulsante <b>SI</b> per procedere con l'acquisto <br/>Cliccare sul pulsante <font color='#C0504D'><b>NO</b></font> per continuare a lavorare con i vecchi archivi", "", "") = System.Windows.Forms.DialogResult.Yes Then
                            Dim frm As New FrmImviaRichiesta()
                            frm.ShowDialog()

                        End If

                End Select


            End If

        Catch ex As Exception
            ' Any exception from the web call, such as no connection, shows the key-specific
            ' message and leaves archive download disabled.
            FlaAbilitaScaricoArchivi = False
            Dim messaggio As String = ""
            Select Case _cAppConfig.Key

                Case "I"
                    messaggio = " Al momento la sua richiesta di Rinnovo <b>" & _cAppConfig.AnnoScolastico & "</b> risulta ancora in Lavorazione <br/>Controlli la sua Connessione internet per poter dare l'opportunita al software di verificare lo stato della sua richiesta."
                    BookMessageBox.ShowInformation("Attenzione", messaggio)
                Case "N"
                    BookMessageBox.ShowInformation("Aggiornamento Archivi di Base", "Gentile Cliente, per poter usufruire dell'aggiornamento anagrafiche della Ns. Azienda occorre <b>rinnovare la licenza d'uso per l'anno " & _cAppConfig.AnnoScolastico & ".</b><br/>Al momento risulta esserci un problema con la sua connessione <br/>Pertanto prima di procedere all'acquisto controlli il suo stato di connettività")

            End Select
        End Try

    End Sub

    ''' <summary>
    ''' Runs every "SQL*.txt" script in the application folder against the database and deletes each
    ''' script only when it ran without error, so a failed script runs again at the next start.
    ''' </summary>
    Private Sub CercaFileSQL()
        Application.DoEvents()
        LblMessagging.Text = "Ricerca Aggiornamenti Database "


        ' Refresh repaints only the label, which is enough to show progress while the scripts
        ' block the UI thread.
        Me.LblMessagging.Refresh()


        Dim oUtilityFiles As New FileUtility.Utility
        Dim aList As String() = oUtilityFiles.getListaFile(PublicDir.PathApplicazione, "SQL*.txt")

        If aList.Length = 0 Then
            LblMessagging.Text = "Nessun Aggiornamento Database "

            Me.LblMessagging.Refresh()

        Else

            For n = 0 To aList.Length - 1
                LblMessagging.Text = "Inizio Esecuzione " & n + 1 & "  Aggiornamento Database "

                Me.LblMessagging.Refresh()
                Dim riga As String = oUtilityFiles.LeggiFile(aList(n))
                Dim comando As New EseguiComando()
                _pErrore = ""
                ' A file name containing "master" goes to EseguiScriptMaster; every other file
                ' goes to EseguiScript.
                If aList(n).Contains("master") Then
                    comando.EseguiScriptMaster(riga, _pErrore)
                Else
                    comando.EseguiScript(riga, _pErrore)
                End If

                Dim erroreCancellazioneFile As String = ""

                ' _pErrore is cleared before each script, so an empty value here means this script
                ' reported no error.
                If String.IsNullOrEmpty(_pErrore) Then
                    oUtilityFiles.DeleteFile(aList(n), erroreCancellazioneFile)
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Makes sure the temp folder exists, installs the barcode font if it is missing, downloads the
    ''' remote version file and, when the version is newer and the user agrees, launches the updater
    ''' and ends the program.
    ''' </summary>
    Private Sub ConnettiFTP()
        Dim fileControllo As String = "/updates.example/BookRev/ver.xml"
        Dim Applicazione As String = PathApplicazione & PublicFtpServer.Applicazione & ".exe"
        Dim aggiornamento As String = PathApplicazione & PublicFtpServer.Aggiornamento & ".exe"

        Try

            If Not Directory.Exists(PathFileTemp) Then
                Directory.CreateDirectory(PathFileTemp)
            End If

            Try
                ' The font is copied only when it exists locally and is missing from the Windows
                ' font folder; a failure, for example from missing rights, is ignored.
                If File.Exists(PathApplicazione & FileFontCodicebarra) Then
                    If Not File.Exists("C:\Windows\Fonts\" & FileFontCodicebarra) Then
                        File.Copy(PathApplicazione & FileFontCodicebarra, "C:\Windows\Fonts\" & FileFontCodicebarra)
                    End If
                End If
            Catch ex As Exception

            End Try

            ' AutoUpdate saves the version file as "Ver.xml" under PathFileTemp, which is the same
            ' path read next.
            If Me.AutoUpdate(PublicFtpServer.remoteUrlHttp, PathFileTemp) = True Then
                Dim ds As New DataSet
                ds.ReadXml(PathFileTemp & "Ver.xml")

                Dim NuovaVersione As String = ds.Tables("Versione").Rows(0).Item("Ver").ToString.Trim
                ds.Dispose()


                If NuovaVersione <> PublicVariabili.Versione Then
                    'controllo che non sia una versione precendente 
                    Dim aOldversion As String() = PublicVariabili.Versione.Split(".")
                    Dim aNewVersion As String() = NuovaVersione.Split(".")

                    If CInt(aOldversion(0)) < CInt(aNewVersion(0)) OrElse (CInt(aOldversion(0)) = CInt(aNewVersion(0)) AndAlso (CInt(aOldversion(2)) < CInt(aNewVersion(2)) OrElse (CInt(aOldversion(2)) = CInt(aNewVersion(2)) AndAlso CInt(aOldversion.Last) < CInt(aNewVersion.Last)))) Then

                        Dim ut As New FileUtility.Utility
                        If MessageBox.Show("Esiste una nuova versione del progetto " & "(Versione " & NuovaVersione & ")" & vbCrLf & "Si desidera procedere con il download e conseguente aggiornamento ?", "Aggiornamento " & NuovaVersione, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                            Dim fileGen As New FileUtility.Generic
                            Try
                                ' The updater is started and the program always ends right after,
                                ' even if starting it threw, so the update can replace files that
                                ' are no longer in use.
                                fileGen.ApriFile(aggiornamento)
                            Catch ex As Exception

                            End Try
                            End
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in this method, download or parsing, only shows "Nessun Aggiornamento",
            ' and startup goes on.
            LblMessagging.Text = "Nessun Aggiornamento"

            Me.LblMessagging.Refresh()
        End Try


    End Sub

    ''' <summary>
    ''' Loads the working municipality filters into PublicDataTable, resolves any entry with a
    ''' negative IDCOMUNE by its name, builds the comma lists used to load district schools, then
    ''' caches the book and subject tables.
    ''' </summary>
    Private Sub ApplicaSettaggiGlobali()

        Application.DoEvents()
        LblMessagging.Text = "Recupero Settaggi Globali (Filtri Comuni)"

        Me.LblMessagging.Refresh()

        Dim oFiltriLavoro As New dbutility.CalriRia.Database.Mapping.App_FILTRICOMUNILAVORO()
        PublicDataTable.pFiltriComuniLavoro = oFiltriLavoro._GetAllRecord(_pErrore)

        If Not PublicDataTable.pFiltriComuniLavoro Is Nothing AndAlso PublicDataTable.pFiltriComuniLavoro.Rows.Count > 0 Then

            Dim flagultimo As Boolean = False
            For i = 0 To PublicDataTable.pFiltriComuniLavoro.Rows.Count - 1
                ' A negative IDCOMUNE marks an entry whose ids must be looked up in COMUNI by
                ' name; when the lookup finds nothing, the entry is left as it is.
                If PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("IDCOMUNE") < 0 Then
                    flagultimo = True
                    Dim _comune As New dbutility.CalriRia.Database.Mapping.COMUNI
                    _comune.COMUNE = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("COMUNE")
                    Dim dt As DataTable = _comune.GetRecord_AsDataTable(_comune, _pErrore, False)
                    If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                        PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("IDCOMUNE") = dt.Rows(0).Item("IDCOMUNE")
                        PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("IDPROVINCIA") = dt.Rows(0).Item("IDPROVINCIA")
                        ' The resolved entry is stored through _Cancella and then _Inserisci with
                        ' the looked-up ids.
                        oFiltriLavoro._Cancella(_pErrore)
                        oFiltriLavoro.Cap = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("CAP")
                        oFiltriLavoro.Provincia = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("Provincia")
                        oFiltriLavoro.IdProvincia = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("IdProvincia")
                        oFiltriLavoro.IdComune = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("IdComune")
                        oFiltriLavoro.Comune = PublicDataTable.pFiltriComuniLavoro.Rows(i).Item("COMUNE")
                        oFiltriLavoro._Inserisci(oFiltriLavoro, _pErrore)
                    End If
                End If
            Next
            ' When any entry was rewritten, the filter table is reloaded so the in-memory copy
            ' matches the database.
            If flagultimo Then
                PublicDataTable.pFiltriComuniLavoro = oFiltriLavoro._GetAllRecord(_pErrore)
            End If
        End If


        If Not PublicDataTable.pFiltriComuniLavoro Is Nothing AndAlso PublicDataTable.pFiltriComuniLavoro.Rows.Count > 0 Then

            LblMessagging.Text = "Recupero Settaggi Globali (Scuole Distrettuali)"

            Me.LblMessagging.Refresh()
            Dim filtroComuni As String = ""
            Dim filtroprovincia As String = ""

            ' For ids 12 and 34 this builds "12,34," and the Substring below removes the last
            ' comma, giving "12,34".
            For Each dr As DataRow In PublicDataTable.pFiltriComuniLavoro.Rows
                filtroComuni += dr("IdComune") & ","
                filtroprovincia += dr("IdProvincia") & ","
            Next

            If filtroComuni.Trim.Length > 0 Then
                filtroComuni = filtroComuni.Substring(0, filtroComuni.Length - 1)
                filtroprovincia = filtroprovincia.Substring(0, filtroprovincia.Length - 1)
                Dim oScuole As New dbutility.CalriRia.Database.Mapping.ANSCU0F()

                ' District schools are chosen by the province list only; the municipality list is
                ' just stored in InfoAzienda.
                PublicDataTable.pFiltriScuoleUtilizzate = oScuole.GetEleconByProvincia_AsDataTable(filtroprovincia, _pErrore)

            End If
            InfoAzienda.IdComuniLavoro = filtroComuni
            InfoAzienda.IdProvinciaLavoro = filtroprovincia
        End If

        System.Windows.Forms.Application.DoEvents()

        Me.LblMessagging.Text = "Inizializzazione Archivi Libri"

        Me.LblMessagging.Refresh()
        Dim _libri As New dbutility.CalriRia.Database.Mapping.ANLIB0F()
        PublicDataTable.pLibri = _libri.GetRecordJoinRicerca_AsDataTable(_libri, _pErrore, False)

        ' pDWlibri is the default view of pLibri, so filters set on it act on the same cached
        ' table.
        PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView

        System.Windows.Forms.Application.DoEvents()

        Me.LblMessagging.Text = "Inizializzazione Archivi Materie"

        Me.LblMessagging.Refresh()
        Dim _materie As New dbutility.CalriRia.Database.Mapping.ANMAT0F()
        PublicDataTable.pMaterie = _materie.GetRecord_AsDataTable(_materie, _pErrore, False)
        ' The autocomplete list is filled before the "Nessuna Selezione" row is added, so that
        ' placeholder never shows up as a suggestion.
        For Each dr As DataRow In PublicDataTable.pMaterie.Rows
            PublicDataTable.pAutocompletamentoMaterie.Add(dr.Item("DESCRI"))
        Next
        Dim riga As DataRow = PublicDataTable.pMaterie.NewRow()
        riga.Item("COD") = "0"
        riga.Item("DESCRI") = "Nessuna Selezione"
        ' The placeholder with COD "0" goes in at index 0 so it comes first in any list bound to
        ' pMaterie.
        PublicDataTable.pMaterie.Rows.InsertAt(riga, 0)

    End Sub

    ''' <summary>
    ''' Downloads the file at RemotePath into PathLocale as "Ver.xml" and returns True only when the
    ''' download completed; any exception returns False.
    ''' </summary>
    Public Function AutoUpdate(ByVal RemotePath As String, ByVal PathLocale As String) As Boolean

        Dim separatore As String = "&**#@!"
        Dim fileNameTemp As String = "Ver.xml"
        Dim nuovafile As String = RemotePath


        Dim flagDownload As Boolean = False

        Try
            ' PathLocale is joined directly to "Ver.xml", so it has to end with a path separator.
            Dim oWebClient As New System.Net.WebClient()

            LblMessagging.Text = "Inizio Download Versioning"

            Me.LblMessagging.Refresh()

            'To Download the file
            oWebClient.DownloadFile(RemotePath, PathLocale & "Ver.xml")
            System.Windows.Forms.Application.DoEvents()

            LblMessagging.Text = "Fine Download del file di versioning "

            Me.LblMessagging.Refresh()


            flagDownload = True
        Catch ex As Exception
            Return False
        End Try
        Return flagDownload


    End Function

    ''' <summary>
    ''' Copies every record-layout row into InfoTracciati.ListaTracciati, marking each entry as up
    ''' to date.
    ''' </summary>
    Private Sub CaricaStruttura()

        Dim oStrutturaTracciati As New APP_TRACCIATORECORD()
        Dim dt As DataTable = oStrutturaTracciati.GetRecord_AsDataTable(oStrutturaTracciati, _pErrore)
        ' A Nothing result from the query leaves the list untouched.
        If dt Is Nothing Then Exit Sub
        For i = 0 To dt.Rows.Count - 1
            Dim datiTracciati As New TracciatiRecord.Editori.Tracciati()
            datiTracciati.id = dt.Rows(i).Item("id")
            datiTracciati.Coded = dt.Rows(i).Item("Codred")
            datiTracciati.PathFile = dt.Rows(i).Item("FilePath")
            datiTracciati.IsProprietario = dt.Rows(i).Item("IsProprietario")
            datiTracciati.Aggiornato = True
            datiTracciati.NomeFile = dt.Rows(i).Item("NomeFile")
            InfoTracciati.ListaTracciati.Add(datiTracciati)
        Next

    End Sub

    ''' <summary>
    ''' Realigns bookings and orders whose ISBN does not match the book archive, taking price,
    ''' subject and CDPAR from the cached PublicDataTable.pLibri, so ApplicaSettaggiGlobali must run
    ''' before this.
    ''' </summary>
    Private Sub controllaCDPARNONCoerenti()
        LblMessagging.Text = "Controllo Coerenza CD PAR"

        Application.DoEvents()
        Dim li As Integer = 1

        Dim _prenotazione As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        _pErrore = ""
        Dim dt As DataTable = _prenotazione._GetElencoCDPAR_NonCoerenti(_pErrore)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            Dim Dv As DataView
            ' A separate DataView keeps this filter off pDWlibri, the shared default view.
            Dv = New DataView(PublicDataTable.pLibri)
            For Each Datarow As DataRow In dt.Rows
                Try
                    ' Single quotes in the ISBN are doubled so the value stays one string literal
                    ' inside the filter and SQL text.
                    Dim filtroRicerca As String = " codisbn ='" & Datarow.Item("codisbn").ToString.Replace("'", "''") & "'"


                    Dv.RowFilter = filtroRicerca
                    If Dv.Count > 0 Then
                        Dim codmat As Integer = -1

                        ' The price goes into SQL as a number literal, so a decimal comma becomes
                        ' a point: "12,50" turns into "12.50", and Totale is computed on the
                        ' server as price times quantita.
                        Dim strSQL As String = " Update Tbl_Prenotazioni  Set PzzoUnitario=" & Dv(0).Item("Euro").ToString.Replace(",", ".") & "   , ISBN='" & Dv(0).Item("CODISBN").ToString.Trim.Replace("'", "''") & "'" & _
                                          "   , Totale=" & Dv(0).Item("Euro").ToString.Replace(",", ".") & " * quantita   " & _
                                          " , FkMat="
                        ' When codmat cannot be converted, for example from DBNull, FkMat is
                        ' written as -1.
                        Try
                            codmat = Dv(0).Item("codmat")
                        Catch ex As Exception
                            codmat = -1
                        End Try


                        strSQL += codmat.ToString
                        strSQL += ", FkAnalib=" & Dv(0).Item("cdpar").ToString

                        strSQL += " WHERE isbn='" & Datarow.Item("codisbn").ToString.Replace("'", "''") & "'"
                        _pErrore = ""
                        _prenotazione._ModificaParametricoLibero(strSQL, _pErrore)

                        ' Orders get the same ISBN, subject and CDPAR but no price fields.
                        strSQL = " Update tbl_ordini  Set ISBN='" & Dv(0).Item("CODISBN").ToString.Trim.Replace("'", "''") & "'" & _
                                          "   , FkMat=" & codmat
                        strSQL += " , FKANALIB=" & Dv(0).Item("cdpar")

                        strSQL += " WHERE isbn='" & Datarow.Item("codisbn").ToString.Replace("'", "''") & "'"
                        _pErrore = ""
                        Dim _ORDINI As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI()

                        _ORDINI._ModificaParametricoLibero(strSQL, _pErrore)



                    End If
                Catch ex As Exception

                End Try

                LblMessagging.Text = "Controllo Coerenza " & li & "° CD PAR"

                Application.DoEvents()
                li += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Asks for the count of repeated CDPAR codes in the book archive and runs EseguiPulisciCDPAR
    ''' only when it is above zero.
    ''' </summary>
    Private Sub controllaCDPARDOPPIONI()
        LblMessagging.Text = "Controllo necessita Allineamento Archivi Step 2 (Tempi di attesa circa 5 Minuti)"

        Application.DoEvents()

        Dim _archivioLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F()
        Dim _archivioLibriQuery As New dbutility.CalriRia.Database.Query.ANLIB0F()
        Dim count As Integer = _archivioLibri.Get_count_CDPAR_DOPPIONI(_pErrore, False)
        If count > 0 Then

            Dim _archivioLibriNull As New dbutility.CalriRia.Database.Mapping.ANLIB0F()

            _archivioLibriQuery.EseguiPulisciCDPAR()

        End If

    End Sub

    ''' <summary>
    ''' Gives every book with no CDPAR a new code counting up from the current maximum code.
    ''' </summary>
    Private Sub ControllaCDPAR()

        LblMessagging.Text = "Controllo necessita Allineamento Archivi"

        Application.DoEvents()
        Dim _archivioLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F()
        Dim _archivioLibriQuery As New dbutility.CalriRia.Database.Query.ANLIB0F()
        Dim count As Integer = _archivioLibri.Get_count_CDPAR_NULL(_pErrore, False)
        If count > 0 Then

            Dim MaxCDPAR As Integer = 0

            ' GetMaxCODICE writes the current maximum into MaxCDPAR; if it fails, the value stays
            ' 0 and numbering starts at 1.
            _archivioLibriQuery.GetMaxCODICE(MaxCDPAR, _pErrore)

            Dim dt As DataTable = _archivioLibri.GetRecord_CDPAR_NULL_AsDataTable(_pErrore, False)


            Dim codice As Integer = MaxCDPAR + 1

            For i = 0 To dt.Rows.Count - 1
                LblMessagging.Text = "Allineamento Riga " & (i + 1).ToString & " di " & dt.Rows.Count

                Application.DoEvents()
                ' The code comes from the row index: with a maximum of 500 and three rows, the
                ' books get 501, 502 and 503.
                codice = MaxCDPAR + 1 + i

                _archivioLibri._updateCDPAR(dt.Rows(i).Item("CODISBN").ToString, codice, _pErrore)

            Next

        End If

    End Sub
    ''' <summary>
    ''' AvviaCaricamento turns the timer off as its first step, so this handler does its work on the
    ''' first tick only.
    ''' </summary>
    Private Sub TimerClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClose.Tick
        AvviaCaricamento()
    End Sub
#End Region

End Class
