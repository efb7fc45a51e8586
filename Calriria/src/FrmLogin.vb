''' <summary>
''' Sets up the login window: on load it reads the settings XML to build the SQL connection string
''' and the shared connection variables, then blanks the stored user in the application info file.
''' Pressing Enter in the password box or clicking cmdSalva runs AccediAlProgramma, which tests the
''' connection and checks the credentials in setLogin. On success it records the user in the shared
''' Utente and in the info file, and checks the registration fields of APP_CONFIG. It then loads the
''' record layouts and runs, in a fixed order, the CD PAR alignment, the bookings and orders
''' realignment, the income rebuild and the distributor CSV import, and closes the form.
''' InizializzaVarPubbliche must run before any database call, because it fills VarConnectionString.
''' The steps share their error text through _pErrore.
''' </summary>
Public Class FrmLogin

    ''' <summary>
    ''' Win32 class style bit that gives the window a drop shadow; it is ORed into ClassStyle in
    ''' CreateParams.
    ''' </summary>
    Private Const CS_DROPSHADOW = &H20000

    ' Ereditazione della proprietà CreateParams
    Protected Overrides ReadOnly Property CreateParams() _
                                 As Windows.Forms.CreateParams
        Get
            ' Starts from the base parameters so that the class styles already set by the form are
            ' kept and only the shadow bit is added.
            Dim cp As Windows.Forms.CreateParams = MyBase.CreateParams
            ' Abilitazione del CLASS_STYLES
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

#Region "Evento La Form"
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must come first, because the connection string, the explorer path and lblInfo are filled
        ' here. AggiornaXml(True) then clears the user of any previous session, but only when the
        ' info file already exists; if it is missing, a new file is written with the current
        ' Utente values.
        InizializzaVarPubbliche()
        AggiornaXml(True)
    End Sub

    Private Sub FrmLogin_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus is set in Shown rather than Load because the control can take focus only once the
        ' form is visible.
        TxtLogin.Focus()
    End Sub
#End Region


#Region "Subroutine - Procedure"
    ''' <summary>
    ''' Rewrites the user block of the application info file. An existing file is loaded as a whole
    ''' and only row 0 of its "Utente" table is changed, so the file must already have that table
    ''' with at least one row or the indexing throws. When there is no file, a one-row "Utente"
    ''' table with four string columns is built from the current user, whatever FlagDelete says.
    ''' </summary>
    Private Sub AggiornaXml(ByVal FlagDelete As Boolean)
        Dim dsFile As New DataSet

        If System.IO.File.Exists(ModuleFile.VarSettingsPathFileInfoApplicazione) = True Then

            dsFile.ReadXml(ModuleFile.VarSettingsPathFileInfoApplicazione)

            If FlagDelete = True Then
                ' Clearing writes empty strings, not DBNull, so the four elements stay in the XML
                ' with empty values.
                dsFile.Tables("Utente").Rows(0)("id") = ""
                dsFile.Tables("Utente").Rows(0)("Nome") = ""
                dsFile.Tables("Utente").Rows(0)("Ruolo") = ""
                dsFile.Tables("Utente").Rows(0)("Explorer") = ""
            Else
                dsFile.Tables("Utente").Rows(0)("id") = Utente.IdUtente
                dsFile.Tables("Utente").Rows(0)("Nome") = Utente.Denominazione
                dsFile.Tables("Utente").Rows(0)("Ruolo") = Utente.TipoUtente
                ' The explorer path is saved with the user so that it is kept in the info file
                ' next to the identity that logged in.
                dsFile.Tables("Utente").Rows(0)("Explorer") = PublicVariabili.VarSettingsExplorerPath
            End If

        Else

            ' File missing: the table is built from scratch, and its column names must match those
            ' used in the branch above so that later loads find them.
            Dim dt As New DataTable("Utente")

            dt.Columns.Add("id")
            dt.Columns.Add("Nome")
            dt.Columns.Add("Ruolo")
            dt.Columns.Add("Explorer")

            Dim dr As DataRow
            dr = dt.NewRow
            dr.Item("id") = Utente.IdUtente
            dr.Item("Nome") = Utente.Denominazione
            dr.Item("Ruolo") = Utente.TipoUtente
            dr.Item("Explorer") = PublicVariabili.VarSettingsExplorerPath
            dt.Rows.Add(dr)

            dsFile.Tables.Add(dt)

        End If

        ' WriteXml writes every table of the DataSet back, so any other tables read from the file
        ' are kept; no schema is written.
        dsFile.WriteXml(ModuleFile.VarSettingsPathFileInfoApplicazione)

    End Sub

    ''' <summary>
    ''' Returns True only once the credentials are accepted, Utente is filled, the info file is
    ''' updated and the last-access date is saved. Empty fields are tested after Trim, but focus is
    ''' chosen on the raw length. So a login of only spaces with a non-empty password shows the
    ''' message and returns False without moving focus.
    ''' </summary>
    Private Function setLogin() As Boolean

        If Me.TxtLogin.Text.Trim.Length = 0 OrElse Me.TxtPwd.Text.Trim.Length = 0 Then
            lblstato.Text = "Credenziali non complete"
            If Me.TxtLogin.Text.Length = 0 Then
                TxtLogin.Focus()
                Return False
            Else
                If Me.TxtPwd.Text.Length = 0 Then
                    TxtPwd.Focus()
                    Return False
                Else
                    Return False
                End If
            End If
        Else
            lblstato.Text = "Recupero Credenziali in atto "
            lblstato.Refresh()
            Dim flagAccedi As Boolean = False
            ' The login record is looked up by user name and password. An Id of -1 is treated as
            ' no match, yet the built-in Admin pair is still let through below.
            Dim _Login As New dbutility.CalriRia.Database.Mapping.TBL_LOGIN(TxtLogin.Text, TxtPwd.Text)
            If _Login.Id = -1 Then
                ' On failure the password is cleared and the Rlogin and Rpassword markers are
                ' shown again; TxtLoginLostFocus and TxtPwdLostFocus hide them once text is
                ' entered.
                If TxtLogin.Text <> "Admin" OrElse TxtPwd.Text <> "<ADMIN_PASSWORD>" Then
                    lblstato.Text = "Credenziali introdotte non corrette"
                    lblstato.Refresh()
                    TxtPwd.Text = ""
                    TxtLogin.Focus()
                    Rlogin.Visible = True
                    Rpassword.Visible = True
                    Return False
                End If
            End If

            flagAccedi = True

            If flagAccedi = True Then
                lblstato.Text = "Accesso Verificato "
                lblstato.Refresh()

                lblstato.Text = "Recupero Permessi "
                lblstato.Refresh()

                ' The built-in Admin pair gets a fixed identity with Id 1 and type "Admin". Every
                ' other user takes Id, type and name from the matched login record.
                If TxtLogin.Text = "Admin" AndAlso TxtPwd.Text = "<ADMIN_PASSWORD>" Then
                    Utente.IdUtente = 1
                    Utente.TipoUtente = "Admin"
                    Utente.Denominazione = "Luca Verdi"
                Else
                    Utente.IdUtente = _Login.Id
                    Utente.TipoUtente = _Login.TipoUtente
                    Utente.Denominazione = _Login.Denominazione
                End If

                lblstato.Text = "Recupero impostazioni "
                lblstato.Refresh()

                ' Saves the identity just set into the info file, replacing the blank values
                ' written at load time.
                AggiornaXml(False)

            Else
                lblstato.Text = "Credenziali introdotte non corrette"
                lblstato.Refresh()
                TxtPwd.Text = ""
                TxtLogin.Focus()
                Rlogin.Visible = True
                Rpassword.Visible = True
                Return False
            End If

            lblstato.Text = "Configurazione Sistema "
            lblstato.Refresh()

            ' The record is reloaded by the Id from the lookup, -1 included, and saved with
            ' DataUltimoAccesso set to now. Any save error is only left in _pErrore and does not
            ' change the True result.
            _Login = New dbutility.CalriRia.Database.Mapping.TBL_LOGIN(_Login.Id)
            _Login.DataUltimoAccesso = Now
            _Login._Modifica(_Login, PublicVariabili._pErrore)

            Return True
        End If
    End Function


    ''' <summary>
    ''' Reads the default settings file and the version file, takes the SqlServer connection string
    ''' and splits its first ';' segment into the data source. The first segment must contain '=',
    ''' or the Split index throws. The shared variables VarConnectionString, VarNomeServer,
    ''' VarNomeIstanza, VarNameDb and VarSettingsExplorerPath are all set here.
    ''' </summary>
    Private Sub InizializzaVarPubbliche()
        Dim ds_DefautltXMlFile As New DataSet

        Dim ds_VercionXMlFile As New DataSet
        ds_DefautltXMlFile.ReadXml(ModuleFile.VarSettingsPathFile)
        ds_VercionXMlFile.ReadXml(ModuleFile.VarSettingsPathFileVer)
        Dim ConnessioneString As String = ds_DefautltXMlFile.Tables("ConnessioneSql").Rows(0).Item("SqlServer").ToString.Trim


        Dim DataSource As String = ConnessioneString.Split(";")(0)
        Dim localSqlServer As String = Environment.MachineName

        ds_VercionXMlFile.Dispose()

        ' Rewrite example on machine PC1: "Data Source=XXX;Initial Catalog=Db;..." becomes "Data
        ' Source=PC1\SQL2005;Initial Catalog=Db;..." and is saved back to the settings file.
        ' Replace only matches the literal "Data Source=XXX", so a data source naming another
        ' machine is left as it is, but the file is still rewritten.
        If DataSource.Split("=")(1) = "XXX" OrElse DataSource.Contains(localSqlServer) = False Then
            localSqlServer &= "\SQL2005"
            ConnessioneString = ConnessioneString.Replace("Data Source=XXX", "Data Source=" & localSqlServer)
            ds_DefautltXMlFile.Tables("ConnessioneSql").Rows(0)("SqlServer") = ConnessioneString
            ds_DefautltXMlFile.WriteXml(ModuleFile.VarSettingsPathFile)
            ds_VercionXMlFile.Dispose()

        End If
        ' The @u and @p markers in the stored string are replaced with UtenteSql and PasswordSql
        ' only in memory; the file written above keeps the markers.
        ConnessioneString = ConnessioneString.Replace("@u", UtenteSql)
        ConnessioneString = ConnessioneString.Replace("@p", PasswordSql)

        ' With "Data Source=PC1\SQL2005;Initial Catalog=Db", VarNomeServer is "PC1",
        ' VarNomeIstanza is "PC1\SQL2005" and VarNameDb is "Db". This relies on the data source
        ' and catalog being the first two key=value segments.
        VarNomeServer = ConnessioneString.Split("\")(0).Split("=")(1)

        VarConnectionString = ConnessioneString
        VarNomeIstanza = ConnessioneString.Split(";")(0).Split("=")(1)
        VarNameDb = ConnessioneString.Split(";")(1).Split("=")(1)

        ' The explorer path comes from row 0 of the "Explorer" table in the same settings file; it
        ' is later stored in the info file by AggiornaXml(False).
        VarSettingsExplorerPath = ds_DefautltXMlFile.Tables("Explorer").Rows(0)("Path").ToString.Trim
        Applicazione = Applicazione

        ' Builds the header text from NomeApplicazione, Versione and DataVersione, wrapped in the
        ' font markup that lblInfo displays.
        lblInfo.Text = "<b><font size='+6'><i> " & NomeApplicazione _
                + "</i><font color='#B02B2C'> - V. " & Versione & " " + DataVersione + " -</font></font></b>"
        ds_DefautltXMlFile.Dispose()
        ds_VercionXMlFile.Dispose()

    End Sub

    ''' <summary>
    ''' Imports editor/distributor rows from files named ANRDIS0F.csv in the application folder. The
    ''' import runs only outside demo mode and while the table holds 206 records or fewer. Each file
    ''' is read line by line into a schema-shaped table and bulk-inserted, and the first listed file
    ''' is deleted afterwards.
    ''' </summary>
    Private Sub SincronizzaEditori_Distributori()
        Dim FSO As New FileUtility.Utility
        Dim vfile As String() = FSO.getListaFile(PublicDir.PathApplicazione, "ANRDIS0F.csv")
        If InfoAzienda.FlagVersioneDemo = False Then
            Dim _ANRDIS0F_map As New dbutility.CalriRia.Database.Mapping.ANRDIS0F
            Dim recordCount As Integer = _ANRDIS0F_map._GetRecordCount(_pErrore)
            If Not recordCount > 206 Then
                Dim lastId As Integer = _ANRDIS0F_map._GetLastID(_pErrore)

                Dim dt As DataTable
                For index As Integer = 0 To vfile.Length - 1
                    lblstato.Text = "Inizio Esecuzione " & index + 1 & _
                             "  Alineamento Distributori Editori Database "
                    lblstato.Refresh()

                    ' The table passed in gets the ANRDIS0F column layout, so every row added
                    ' below has the id, Data, CODED, CODICE, TIPSCU, IDPROVINCIA and DISPRO
                    ' columns.
                    _ANRDIS0F_map.GetSchema(dt, _pErrore)

                    Dim nrec As Integer = 1

                    Dim oReader As New System.IO.StreamReader(vfile(index))

                    While Not oReader.EndOfStream
                        ' DoEvents keeps the window repainting and responsive during the
                        ' line-by-line read.
                        Application.DoEvents()
                        lblstato.Text = "Inizio Lettura " & nrec & _
                            " ° Riga  Alineamento Distributori Editori Database "
                        lblstato.Refresh()
                        Dim linedata As String
                        linedata = oReader.ReadLine
                        Try
                            ' Each line needs at least seven ';' fields, with fields 2, 3 and 5
                            ' numeric. A line that fails either rule throws and is skipped by
                            ' Continue While, so nrec is not advanced for it.
                            Dim Campi As String() = linedata.Split(";")
                            ' Lines whose seventh field is "P" are not imported, but nrec still
                            ' advances. Example with lastId 200: a valid first line gets id 201, a
                            ' "P" second line is skipped, and a valid third line gets id 203.
                            If Campi(6).Trim.ToUpper <> "P" Then
                                Dim dr As DataRow = dt.NewRow
                                dr("id") = lastId + nrec
                                dr("Data") = Now
                                dr("CODED") = CInt(Campi(2).ToString)
                                dr("CODICE") = CInt(Campi(3).ToString)
                                dr("TIPSCU") = Campi(4).ToString
                                dr("IDPROVINCIA") = CInt(Campi(5).ToString)
                                dr("DISPRO") = Campi(6).ToString
                                dt.Rows.Add(dr)
                            End If

                        Catch ex As Exception
                            Continue While
                        End Try
                        nrec += 1
                    End While
                    oReader.Close()
                    _pErrore = ""
                    ' _pErrore is cleared first so that any text left after the bulk insert comes
                    ' only from this insert.
                    _ANRDIS0F_map._InsertMassivo(dt, _pErrore)
                Next
            End If
        End If

        ' Runs even when the import was skipped. The Try also covers an empty file list, where
        ' vfile(0) throws and the exception is ignored.
        Try
            FSO.DeleteFile(vfile(0), _pErrore)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Runs every SQL*.txt script found in the application folder, in listing order. Scripts whose
    ''' path contains "master" go through EseguiScriptMaster and all others through EseguiScript.
    ''' Each file is deleted after its run, whatever the outcome, and the delete error text is
    ''' discarded.
    ''' </summary>
    Private Sub CercaFileSQL()
        Application.DoEvents()

        lblstato.Text = "Ricerca Aggiornamenti Database "
        lblstato.Refresh()
        Dim FSO As New FileUtility.Utility
        Dim vfile As String() = FSO.getListaFile(PublicDir.PathApplicazione, "SQL*.txt")

        If vfile.Length = 0 Then
            lblstato.Text = "Nessun Aggiornamento Database "
            lblstato.Refresh()
        End If

        For Index As Integer = 0 To vfile.Length - 1
            lblstato.Text = "Inizio Esecuzione " & Index + 1 & _
                            "  Aggiornamento Database "
            lblstato.Refresh()
            Dim SqlCommand As String = FSO.LeggiFile(vfile(Index))

            Dim ec As New dbutility.CalriRia.Database.Query.EseguiComando
            If vfile(Index).Contains("master") = True Then
                ec.EseguiScriptMaster(SqlCommand, _pErrore)
            Else
                ec.EseguiScript(SqlCommand, _pErrore)
            End If

            Dim er As String = ""
            FSO.DeleteFile(vfile(Index), er)
        Next

    End Sub

    ''' <summary>
    ''' Shows a wait cursor while the connection is tested with VarConnectionString. When the test
    ''' passes, the result is that of setLogin. MDIMain is shown only after a successful login, so
    ''' the main window is already open while AccediAlProgramma carries on with its checks.
    ''' </summary>
    Private Function ControllaAccesso() As Boolean
        Cursor.Current = Cursors.WaitCursor

        lblstato.Text = "Connessione con il server in Atto"
        lblstato.Refresh()

        ControllaAccesso = True
        If dbutility.CalriRia.Database.Query.Connessione.Test(VarConnectionString, _pErrore) Then
            ControllaAccesso = setLogin()
            If ControllaAccesso Then
                Cursor.Current = Cursors.Default

                lblstato.Text = "Caricamento Strutture in Corso"
                ' DoEvents lets the status label paint before MDIMain.Show, which can take a while
                ' to load.
                Application.DoEvents()
                MDIMain.Show()

            End If
        Else
            lblstato.Text = "Connessione con il server Fallita"
            lblstato.Refresh()
        End If

        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' Turns every APP_TRACCIATORECORD row into a Tracciati object marked as updated and appends it
    ''' to the shared InfoTracciati.ListaTracciati. The column Codred feeds the property Coded. The
    ''' list is not cleared first, and a DBNull in any mapped column makes its cast throw.
    ''' </summary>
    Private Sub CaricaStruttura()

        Dim _APP_TRACCIATORECORD_map As New dbutility.CalriRia.Database.Mapping.APP_TRACCIATORECORD
        Dim dt As DataTable = _APP_TRACCIATORECORD_map.GetRecord_AsDataTable(_APP_TRACCIATORECORD_map, _pErrore)

        If dt Is Nothing Then Exit Sub

        For index As Integer = 0 To dt.Rows.Count - 1
            Dim t As New Strutture.TracciatiRecord.Editori.Tracciati
            t.id = CInt(dt.Rows(index).Item("id"))
            t.Coded = CInt(dt.Rows(index).Item("Codred"))
            t.PathFile = CStr(dt.Rows(index).Item("FilePath"))
            t.IsProprietario = CBool(dt.Rows(index).Item("IsProprietario"))
            t.Aggiornato = True
            t.NomeFile = CStr(dt.Rows(index).Item("NomeFile"))

            InfoTracciati.ListaTracciati.Add(t)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the income table from bookings, but only when it is empty or could not be read.
    ''' Each of a booking's three deposits greater than zero becomes one income row, so a booking
    ''' yields zero to three rows. Example: CAPARRA1 50, CAPARRA2 0 and CAPARRA3 DBNull give a
    ''' single row of 50.
    ''' </summary>
    Private Sub ControllaIncassi()

        lblstato.Text = "Controllo Aggiornameto tab. Incassi"

        lblstato.Refresh()

        Dim cnt As Integer = 1

        Dim i_Map As New dbutility.CalriRia.Database.Mapping.TBL_INCASSI
        Dim dt_Incassi As DataTable
        dt_Incassi = i_Map._GetRecord(i_Map, _pErrore)

        If dt_Incassi Is Nothing OrElse dt_Incassi.Rows.Count = 0 Then

            Dim p_Map As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
            Dim dt_Prenotazioni As DataTable

            dt_Prenotazioni = p_Map._GetElencoPrenotazioni_asDataTable(p_Map, _pErrore, False, False, Nothing)

            ' The income table is empty or Nothing at this point, so it is given the TBL_INCASSI
            ' columns before rows are added.
            i_Map._GetSchema(dt_Incassi, _pErrore)

            For index As Integer = 0 To dt_Prenotazioni.Rows.Count - 1


                ' IsDBNull is checked before CDbl because converting the text of a DBNull would
                ' throw; CDbl parses the text with the current culture.
                If Not IsDBNull(dt_Prenotazioni.Rows(index).Item("CAPARRA1")) AndAlso CDbl(dt_Prenotazioni.Rows(index).Item("CAPARRA1").ToString) > 0 Then
                    Dim dr As DataRow = dt_Incassi.NewRow

                    dr.Item("FkCliente") = dt_Prenotazioni.Rows(index).Item("CodCli")
                    dr.Item("FkPrenotazione") = dt_Prenotazioni.Rows(index).Item("id")
                    dr.Item("Incasso") = dt_Prenotazioni.Rows(index).Item("CAPARRA1")
                    ' If storing the deposit date throws, the booking date is used as the income
                    ' date instead.
                    Try
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("DATACAPARRA1")
                    Catch ex As Exception
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("dataprenotazione")
                    End Try

                    dr.Item("note") = ""

                    dt_Incassi.Rows.Add(dr)
                End If

                If Not IsDBNull(dt_Prenotazioni.Rows(index).Item("CAPARRA2")) AndAlso CDbl(dt_Prenotazioni.Rows(index).Item("CAPARRA2").ToString) > 0 Then
                    Dim dr As DataRow = dt_Incassi.NewRow

                    dr.Item("FkCliente") = dt_Prenotazioni.Rows(index).Item("CodCli")
                    dr.Item("FkPrenotazione") = dt_Prenotazioni.Rows(index).Item("id")
                    dr.Item("Incasso") = dt_Prenotazioni.Rows(index).Item("CAPARRA2")
                    Try
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("DATACAPARRA2")
                    Catch ex As Exception
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("dataprenotazione")
                    End Try

                    dr.Item("note") = ""

                    dt_Incassi.Rows.Add(dr)
                End If

                If Not IsDBNull(dt_Prenotazioni.Rows(index).Item("CAPARRA3")) AndAlso CDbl(dt_Prenotazioni.Rows(index).Item("CAPARRA3").ToString) > 0 Then
                    Dim dr As DataRow = dt_Incassi.NewRow

                    dr.Item("FkCliente") = dt_Prenotazioni.Rows(index).Item("CodCli")
                    dr.Item("FkPrenotazione") = dt_Prenotazioni.Rows(index).Item("id")
                    dr.Item("Incasso") = dt_Prenotazioni.Rows(index).Item("CAPARRA3")
                    Try
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("DATACAPARRA3")
                    Catch ex As Exception
                        dr.Item("DataIncasso") = dt_Prenotazioni.Rows(index).Item("dataprenotazione")
                    End Try

                    dr.Item("note") = ""

                    dt_Incassi.Rows.Add(dr)
                End If

                ' cnt counts bookings processed, not income rows created.
                lblstato.Text = "Controllo Coerenza " & cnt & _
                                "° INCASSI"
                lblstato.Refresh()
                cnt += 1
            Next
            ' All collected rows go in with one bulk insert after the loop, so nothing is written
            ' until every booking has been read.
            i_Map._InserisciMassivo(dt_Incassi, _pErrore)
        End If

    End Sub

    ''' <summary>
    ''' For each booking whose CD PAR is flagged as inconsistent, looks up the book by ISBN in the
    ''' shared pLibri view. It then rewrites price, ISBN, total, FkMat and FkAnalib on every booking
    ''' and order with that ISBN. Any error on a row is ignored, and the loop moves to the next row.
    ''' </summary>
    Private Sub controllaCDPARNONCoerenti()

        lblstato.Text = "Controllo Coerenza CD PAR"
        lblstato.Refresh()

        ' pDWlibri is reset to the default view of pLibri, which the RowFilter calls below then
        ' narrow to one ISBN at a time.
        PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView

        Dim cnt As Integer = 1
        Dim p_Map As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        _pErrore = ""
        Dim dt_Incoerenti As DataTable = p_Map._GetElencoCDPAR_NonCoerenti(_pErrore)

        If dt_Incoerenti Is Nothing OrElse dt_Incoerenti.Rows.Count <= 0 Then Exit Sub

        For Each dr As DataRow In dt_Incoerenti.Rows
            Try
                ' The filter is cleared before each new one, and again after the loop, so that
                ' other users of pDWlibri see all rows.
                PublicDataTable.pDWlibri.RowFilter = ""
                Dim Campo As String = " codisbn =" & "'" & dr.Item("codisbn") & "'"
                PublicDataTable.pDWlibri.RowFilter = Campo

                If PublicDataTable.pDWlibri.Count > 0 Then
                    Dim CodMAt As Integer = -1
                    ' Euro is written with ',' replaced by '.' so that the SQL text holds a
                    ' decimal point. For example, 12,50 gives PzzoUnitario=12.50 and Totale=12.50
                    ' * quantita, so the total is computed per row on the server. Single quotes in
                    ' the ISBN are doubled inside the literals.
                    Dim w_UpP As String = " Update Tbl_Prenotazioni  " _
                         & "Set " _
                         & "PzzoUnitario=" & PublicDataTable.pDWlibri(0).Item("Euro").ToString.Replace(",", ".") _
                         & "   , " _
                         & "ISBN=" & "'" & PublicDataTable.pDWlibri(0).Item("CODISBN").ToString.Trim.Replace("'", "''") & "'" _
                         & "   , " _
                         & "Totale=" & PublicDataTable.pDWlibri(0).Item("Euro").ToString.Replace(",", ".") & " * quantita " _
                         & "   , " _
                         & "FkMat="

                    ' A codmat that cannot be converted is stored as FkMat -1.
                    Try
                        CodMAt = CInt(PublicDataTable.pDWlibri(0).Item("codmat"))
                    Catch ex As Exception
                        CodMAt = -1
                    End Try

                    w_UpP &= CodMAt.ToString

                    w_UpP &= ", FkAnalib=" & PublicDataTable.pDWlibri(0).Item("cdpar").ToString


                    w_UpP &= " WHERE isbn='" & dr.Item("codisbn").ToString.Replace("'", "''") & "'"
                    _pErrore = ""
                    p_Map._ModificaParametricoLibero(w_UpP, _pErrore)

                    ' Aggiorna l'ordine
                    Dim w_UpO As String = " Update tbl_ordini  " _
                        & "Set " _
                        & "ISBN='" & PublicDataTable.pDWlibri(0).Item("CODISBN").ToString.Trim.Replace("'", "''") & "'" _
                        & "   , " _
                        & "FkMat=" & CodMAt

                    w_UpO &= " , FKANALIB=" & PublicDataTable.pDWlibri(0).Item("cdpar")

                    w_UpO &= " WHERE isbn='" & dr.Item("codisbn").ToString.Replace("'", "''") & "'"
                    _pErrore = ""
                    Dim o_Map As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
                    o_Map._ModificaParametricoLibero(w_UpO, _pErrore)

                End If
            Catch ex As Exception

            End Try
            lblstato.Text = "Controllo Coerenza " & cnt & _
                            "° CD PAR"
            lblstato.Refresh()
            cnt += 1
        Next
        PublicDataTable.pDWlibri.RowFilter = ""

    End Sub

    ''' <summary>
    ''' Counts duplicate CDPAR codes in ANLIB0F and runs the cleanup query only when there is at
    ''' least one. It runs after ControllaCDPAR, so the codes just assigned to empty rows are
    ''' included in the count.
    ''' </summary>
    Private Sub controllaCDPARDOPPIONI()
        lblstato.Text = "Controllo necessita Allineamento Archivi Step 2 (Tempi di attesa circa 5 Minuti)"
        lblstato.Refresh()
        Dim AL_Map As New dbutility.CalriRia.Database.Mapping.ANLIB0F
        Dim AL_Query As New dbutility.CalriRia.Database.Query.ANLIB0F
        Dim cnt_CDPARDoppioni As Integer = AL_Map.Get_count_CDPAR_DOPPIONI(_pErrore, False)

        If cnt_CDPARDoppioni > 0 Then
            Dim ANLIB0F_map As New dbutility.CalriRia.Database.Mapping.ANLIB0F
            AL_Query.EseguiPulisciCDPAR()
        End If
    End Sub

    ''' <summary>
    ''' Gives every ANLIB0F row with a null CDPAR a new consecutive code after the current maximum,
    ''' updating each row by its CODISBN. Example: a maximum of 1000 and three null rows give 1001,
    ''' 1002 and 1003.
    ''' </summary>
    Private Sub ControllaCDPAR()
        lblstato.Text = "Controllo necessita Allineamento Archivi"
        lblstato.Refresh()
        Dim AL_Map As New dbutility.CalriRia.Database.Mapping.ANLIB0F
        Dim AL_Query As New dbutility.CalriRia.Database.Query.ANLIB0F
        Dim cnt As Integer = AL_Map.Get_count_CDPAR_NULL(_pErrore, False)
        If cnt > 0 Then
            'recupera l' ultimo codice cd par
            Dim ValoreCDPAR As Integer = 0
            ' ValoreCDPAR starts at 0 and is passed to GetMaxCODICE; the numbering starts from its
            ' value after the call plus one.
            AL_Query.GetMaxCODICE(ValoreCDPAR, _pErrore)
            Dim dtCDPAR As DataTable = AL_Map.GetRecord_CDPAR_NULL_AsDataTable(_pErrore, False)
            Dim PivotCDPAR As Integer = ValoreCDPAR + 1
            For index As Integer = 0 To dtCDPAR.Rows.Count - 1
                lblstato.Text = "Allineamento Riga " & (index + 1).ToString & " di " & dtCDPAR.Rows.Count.ToString
                lblstato.Refresh()
                PivotCDPAR = ValoreCDPAR + 1 + index
                AL_Map._updateCDPAR(dtCDPAR.Rows(index).Item("CODISBN").ToString, PivotCDPAR, _pErrore)
            Next

        End If
    End Sub

    ' inizio il caricamento delle info applicazione
    Private Sub AccediAlProgramma()

        ' The checks below run only after a successful connection and login.
        If Not ControllaAccesso() Then Exit Sub

        ' The APP_CONFIG record is loaded into the shared InfoAzienda before the registration
        ' checks that read it.
        InfoAzienda._cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, _pErrore)
        ' The registration checks are skipped for the built-in Admin pair, which always runs in
        ' full mode. They also do not run when IdCliente is not positive, and then
        ' FlagVersioneDemo keeps its current value.
        If TxtLogin.Text <> "Admin" OrElse TxtPwd.Text <> "<ADMIN_PASSWORD>" Then
            If InfoAzienda._cAppConfig.IdCliente > 0 Then
                lblstato.Text = "Controllo Stato Registrazione"
                lblstato.Refresh()
                Dim speriamo_che_sia_x_Me As String = Utility.Hardware.GetHddID
                ' An empty disk ID, or a one-character ID other than "3", is replaced by a fixed
                ' fallback code before being compared with CodiceMacchina.
                Select Case speriamo_che_sia_x_Me.Trim.Length
                    Case 0
                        speriamo_che_sia_x_Me = "Y23W8QMC"
                    Case 1
                        If speriamo_che_sia_x_Me.Trim <> "3" Then speriamo_che_sia_x_Me = "Y23W8QMC"

                End Select
                If speriamo_che_sia_x_Me.Trim.Length = 0 Then
                    speriamo_che_sia_x_Me = "Y23W8QMC"
                End If
                ' A machine code mismatch only shows an alert and sets demo mode; the start-up
                ' steps go on.
                If InfoAzienda._cAppConfig.CodiceMacchina.Trim <> speriamo_che_sia_x_Me.Trim Then
                    BookMessageBox.ShowAlert("Codice Macchina Non Valido", "Attenzione <br/> il Codice Macchina non è registrato Per la Procedura Book Revolution <br/>Contattare la Esempio Software Srl")
                    InfoAzienda.FlagVersioneDemo = True
                End If


                ' A missing unlock code sets demo mode and leaves the sub at once, so the layouts
                ' are not loaded, the alignment steps do not run and this form stays open.
                If InfoAzienda._cAppConfig.CodiceSblocco.Trim.Length = 0 Then
                    BookMessageBox.ShowAlert("Codice Sblocco Non Valido", "Attenzione <br/> il Codice Sblocco non Risulta Essere Presente<br/>Contattare la Esempio Software Srl ")
                    InfoAzienda.FlagVersioneDemo = True
                    Exit Sub
                End If

                If InfoAzienda._cAppConfig.NumFatt.Trim.Length = 0 Then
                    ' Answering No sets demo mode. Any other answer opens the registration check
                    ' modally and leaves FlagVersioneDemo as it was before this check.
                    Dim ris As DialogResult = BookMessageBox.ShowQuestion("Registrazione Vs. Fattura", "Attenzione <br/> il Vs. Pagamento non è stato ancora registrato <br/>Si Desidera Avviare  la procedura di controllo?", "AVVIA LA DEMO", "")
                    If ris = DialogResult.No Then
                        InfoAzienda.FlagVersioneDemo = True
                    Else
                        Dim frmContolloRegistrazione As New Calriria.FrmControlloRegistrazione()
                        frmContolloRegistrazione.ShowDialog()
                    End If
                Else
                    InfoAzienda.FlagVersioneDemo = False
                End If
            End If
        Else
            InfoAzienda.FlagVersioneDemo = False
        End If
        ' Exit and confirm are disabled while the long alignment steps run, so that neither can be
        ' triggered again meanwhile. SincronizzaEditori_Distributori comes last, because it
        ' depends on the demo flag settled above.
        CaricaStruttura()
        Me.CmdEsci.Enabled = False
        Me.cmdSalva.Enabled = False

        'Importando il ANLIB0F da Navisioni da alcuni problemi di allineamento sulla descrizione con il Nuovo Access
        ControllaCDPAR()
        controllaCDPARDOPPIONI()

        controllaCDPARNONCoerenti()
        ControllaIncassi()

        SincronizzaEditori_Distributori()
        Me.CmdEsci.Enabled = True
        Me.cmdSalva.Enabled = True

        Me.Close()

    End Sub

#End Region

#Region "Evento Bottoni ?TxtBox"

    ''' <summary>
    ''' Leaving the login box always moves focus to the password, and hides the login marker once
    ''' something has been typed.
    ''' </summary>
    Private Sub TxtLoginLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLogin.Leave
        If TxtLogin.Text.Length > 0 Then Rlogin.Visible = False
        TxtPwd.Focus()
    End Sub
    Private Sub TxtPwdLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPwd.Leave
        ' Hides the password marker once something has been typed; it is shown again by setLogin
        ' when the credentials are rejected.
        If TxtPwd.Text.Length > 0 Then Rpassword.Visible = False
    End Sub

    ''' <summary>
    ''' Same path as pressing Enter in the password box.
    ''' </summary>
    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        AccediAlProgramma()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Dim retval As Windows.Forms.DialogResult

        ' Button2 makes No the default answer, so pressing Enter does not close the application.
        retval = MessageBox.Show("Con questa operazione l'applicazione si chiuderà." _
                                 & vbCrLf & " Procedere ?", "Attenzione!!!", Windows.Forms.MessageBoxButtons.YesNo _
                                 , Windows.Forms.MessageBoxIcon.Question, Windows.Forms.MessageBoxDefaultButton.Button2)

        If retval = Windows.Forms.DialogResult.Yes Then
            ' The splash form is disposed and closed before Application.Exit, so it does not stay
            ' open behind the exiting application.
            FrmSplashvb.Dispose()
            FrmSplashvb.Close()
            Me.Close()
            Application.Exit()
        End If


    End Sub

    Private Sub TxtLoginKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLogin.KeyPress
        ' sposta il focus sulla x_Password al click del tasto invio.
        If e.KeyChar = Chr(13) Then TxtPwd.Focus()
    End Sub
    ''' <summary>
    ''' Handles KeyPress despite its name. Enter here starts the same login and start-up path as
    ''' cmdSalva.
    ''' </summary>
    Private Sub TxtPwdKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPwd.KeyPress
        ' sposta il focus sul cmd al click del tasto invio.
        If e.KeyChar = Chr(13) Then

            AccediAlProgramma()

        End If
    End Sub

#End Region

End Class
