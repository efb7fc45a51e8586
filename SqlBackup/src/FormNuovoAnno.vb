' Runs a year-end rollover on the database held by SqlManage: a full backup, a restore of that
' backup as a copy named after the previous year, then deletion of data from a list of tables. The
' work runs on BackgroundWorkerMain, started when the form is shown; DoWork chains RunBackup,
' RunRestoreClone and RunClearTabelle, and each reports errors through a ByRef message and stops
' the chain on failure. ProgressChanged turns step codes 0 to 2 into wait-label text, and
' RunWorkerCompleted stores the outcome in Esito and Result before closing the form.
Imports DevComponents.DotNetBar


Public Class FormNuovoAnno

    ' ''' <summary>
    ' ''' Valore restituito dalla procedura. 
    ' ''' </summary>
    Dim m_bEsito As Boolean = False


    ' ''' <summary>
    ' ''' Messaggio di errore di ritorno (se presente). 
    ' ''' </summary>
    Dim m_sResult As String


    ''' <summary>
    ''' Set only by the parameterized constructor; with the parameterless one it stays Nothing, and
    ''' the first step in DoWork then throws, which arrives as e.Error in RunWorkerCompleted.
    ''' </summary>
    Private m_SqlManage As SqlManage
    ''' <summary>
    ''' Cutoff text set in Load and used as the exclusive upper bound by the Delete_* functions that
    ''' filter by date; it stays empty if Load has not run.
    ''' </summary>
    Dim m_DataDelete As String = String.Empty


    ''' <summary>
    ''' Names of the tables RunClearTabelle empties or trims; Nothing or an empty array means no
    ''' table is touched.
    ''' </summary>
    Private ArrayTabelleDaCancellare As String()

    ''' <summary>
    ''' Indica l'esito dell'operazione
    ''' </summary>
    Public ReadOnly Property Esito() As Boolean
        Get
            Return m_bEsito
        End Get
    End Property

    ''' <summary>
    ''' Restituisce l'eventuale messaggio di uscita dalla procedura
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Return m_sResult
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' The table array is stored by reference, so changes the caller makes to it before the worker
    ''' reaches RunClearTabelle are seen there.
    ''' </summary>
    Public Sub New(objSqlManage As SqlManage, iArrayTabellaDaCancellare As String())

        ' This call is required by the designer.
        InitializeComponent()

        Me.m_SqlManage = objSqlManage
        ArrayTabelleDaCancellare = iArrayTabellaDaCancellare

    End Sub


    ''' <summary>
    ''' Routine di caricamento della Form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormNuovoAnno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If String.IsNullOrEmpty(PublicVariabili.VarDataDelete) Then
            ' Fallback when no cutoff is configured: the text "01/10/" followed by last year's
            ' four digits; how the server reads the day and month depends on its date settings.
            m_DataDelete = "01/10/" + Now.AddYears(-1).ToString("yyyy")
        Else
            m_DataDelete = PublicVariabili.VarDataDelete
        End If


    End Sub
    Private Sub FormNuovoAnno_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    ''' <summary>
    ''' Inizio dell'esecuzione del backgroundWorker
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormNuovoAnno_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim sErr As String = String.Empty


        Me.Focus()

        ' Starting in Shown rather than Load means the form and its wait label are already on
        ' screen when progress messages arrive.
        Me.BackgroundWorkerMain.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' The order is required: the restore reads the file the backup just wrote, and clearing comes
    ''' last so both the backup and the clone still hold the full data. On any failure e.Cancel
    ''' makes RunWorkerCompleted see Cancelled, and m_sResult keeps the step's message.
    ''' </summary>
    Private Sub BackgroundWorkerMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerMain.DoWork

        Dim sErr As String = String.Empty
        Dim sFileBackup As String = String.Empty

        ' The value passed to ReportProgress is a step code for ProgressChanged, not a percentage.
        Me.BackgroundWorkerMain.ReportProgress(0)

        If Not Me.RunBackup(sFileBackup, sErr) Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If

        Me.BackgroundWorkerMain.ReportProgress(1)


        If Not Me.RunRestoreClone(sFileBackup, sErr) Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If

        Me.BackgroundWorkerMain.ReportProgress(2)

        If Not RunClearTabelle(sErr) Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If

        ' An empty Result together with Esito True marks a complete run.
        Me.m_sResult = ""

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can update labelXWait directly; codes other than 0, 1 and 2
    ''' leave the label unchanged.
    ''' </summary>
    Private Sub BackgroundWorkerMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerMain.ProgressChanged

        Select Case e.ProgressPercentage

            Case 0
                Me.labelXWait.Text = "Procedura di backup in corso..."
                Me.labelXWait.Refresh()
            Case 1
                Me.labelXWait.Text = "Procedura di ripristino copia clone in corso..."
                Me.labelXWait.Refresh()
            Case 2
                Me.labelXWait.Text = "Procedura di inizializzazione database in corso..."
                Me.labelXWait.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Cancelled covers a step that returned False, with the message already in m_sResult; Error
    ''' covers an exception thrown inside DoWork, whose message replaces it. The caller can read
    ''' Esito and Result after the form closes.
    ''' </summary>
    Private Sub BackgroundWorkerMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerMain.RunWorkerCompleted

        Dim retValue As Boolean = True


        If e.Cancelled = True Then
            retValue = False
        End If

        If e.Error IsNot Nothing Then
            retValue = False
            m_sResult = e.Error.Message
        End If

        m_bEsito = retValue
        Me.Close()

    End Sub

    ''' <summary>
    ''' The file name has no folder, so SQL Server resolves it against its own default backup
    ''' location. The same bare name is later used by RESTORE, so both commands find the same file.
    ''' The timestamp down to the second gives each run a new file.
    ''' </summary>
    Private Function RunBackup(ByRef sFileBackup As String, ByRef sErr As String) As Boolean

        Dim Dataset As New DataSet
        Dim sBackupFile As String = String.Empty


        ' creazione nome file backup
        sBackupFile = "BCK_" & Me.m_SqlManage.Database & "_" & Now.ToString("ddMMyyyy_HHmmss") & ".bak"

        ' Inside brackets a "]" is escaped as "]]", and inside string literals a quote is doubled,
        ' so names containing these characters stay part of the identifier or literal.
        Dim strBackupQuery As String = "BACKUP DATABASE [" & Replace(Me.m_SqlManage.Database, "]", "]]") & "] "
        strBackupQuery += "TO DISK = '" & Replace(sBackupFile, "'", "''") & "' "
        ' NOINIT appends to the file instead of overwriting it, STATS = 10 emits a progress
        ' message every 10 percent, and CHECKSUM verifies pages as they are written.
        strBackupQuery += "WITH NOFORMAT, NOINIT,  NAME = N'" & Replace(Me.m_SqlManage.Database, "'", "''") & "-Full Database Backup', "
        strBackupQuery += "SKIP, NOREWIND, NOUNLOAD,  STATS = 10, CHECKSUM "

        If Not Me.m_SqlManage.ExecQuery(strBackupQuery, Dataset, "BackupQuery", sErr) Then
            Return False
        End If

        ' Procedura terminata. 
        sFileBackup = sBackupFile
        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' RESTORE FILELISTONLY returns one row per file in the backup with LogicalName and
    ''' PhysicalName columns. The code takes row 0 as the data file and row 1 as the log file.
    ''' </summary>
    Private Function GetRestoreDetails(ByVal sFileBackup As String, ByRef sLogicalNameDb As String, ByRef sPhysicalNameDb As String, ByRef sLogicalNameLog As String, ByRef sPhysicalNameLog As String, ByRef sErr As String) As Boolean

        Dim Dataset As New DataSet
        Dim objRowDb As DataRow
        Dim objRowLog As DataRow


        ' Determinazione Numero e path del file di LOG e DB.
        Dim sQuery As String = "RESTORE FILELISTONLY "
        sQuery += "FROM DISK = '" & Replace(sFileBackup, "'", "''") & "' "

        If Not Me.m_SqlManage.ExecQuery(sQuery, Dataset, "GetRestoreDetails", sErr) Then
            Return False
        End If

        ' If the result has no such row, objRowDb stays Nothing; reading it below then throws, and
        ' that Try turns it into the matching error message and a False return.
        Try

            ' Recupero i nomi logici ed fisici del DB 
            objRowDb = Dataset.Tables("GetRestoreDetails").Rows(0)
        Catch ex As Exception

        End Try

        ' DB
        sLogicalNameDb = ""
        Try
            sLogicalNameDb = objRowDb.Item("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Db"
            Return False
        End Try
        sPhysicalNameDb = ""
        Try
            sPhysicalNameDb = objRowDb.Item("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Db"
            Return False
        End Try

        Try
            ' Recupero i nomi logici ed fisici del LOG
            objRowLog = Dataset.Tables("GetRestoreDetails").Rows(1)
        Catch ex As Exception

        End Try

        ' LOG
        sLogicalNameLog = ""
        Try
            sLogicalNameLog = objRowLog.Item("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Log"
            Return False
        End Try
        sPhysicalNameLog = ""
        Try
            sPhysicalNameLog = objRowLog.Item("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Log"
            Return False
        End Try

        sErr = ""
        Return True

    End Function

    ''' <summary>
    ''' Both the copy and its files are named with a suffix for the previous year, so the restore
    ''' creates a second database beside the live one instead of overwriting it.
    ''' </summary>
    Private Function RunRestoreClone(ByVal sFileBackup As String, ByRef sErr As String) As Boolean

        Dim Dataset As New DataSet


        ' Guards against being called without a backup having produced a file name.
        If String.IsNullOrEmpty(sFileBackup) Then
            sErr = "Nessun file di backup specificato. Impossibile procedere con il restore."
            Return False
        End If

        Dim sLogicalNameDb As String = String.Empty
        Dim sPhysicalNameDb As String = String.Empty
        Dim sLogicalNameLog As String = String.Empty
        Dim sPhysicalNameLog As String = String.Empty

        If Not Me.GetRestoreDetails(sFileBackup, sLogicalNameDb, sPhysicalNameDb, sLogicalNameLog, sPhysicalNameLog, sErr) Then
            Return False
        End If


        ' creazione nomi database e file della copia
        Dim sAnnoPrecedente As String = (DateTime.Now.Year - 1).ToString("0000")

        Dim sDatabasePrecedente As String = Me.m_SqlManage.Database & "_" & sAnnoPrecedente

        ' Substring drops the last four characters, the ".mdf" or ".ldf" extension, before adding
        ' "_" plus the year and a fixed extension. A physical name shorter than four characters
        ' throws here, and the exception surfaces as e.Error.
        Dim sPhysicalPrecedenteDb As String = sPhysicalNameDb.Substring(0, sPhysicalNameDb.Length - 4) & "_" & sAnnoPrecedente & ".mdf"
        Dim sPhysicalPrecedenteLog As String = sPhysicalNameLog.Substring(0, sPhysicalNameLog.Length - 4) & "_" & sAnnoPrecedente & ".ldf"

        ' The MOVE clauses are required because the copy's files must not collide with the live
        ' database's files, which still hold the original physical names.
        Dim sQuery As String = "RESTORE DATABASE [" & Replace(sDatabasePrecedente, "]", "]]") & "] "
        sQuery += "FROM DISK = '" & Replace(sFileBackup, "'", "''") & "' "
        sQuery += "WITH MOVE '" & Replace(sLogicalNameDb, "'", "''") & "' TO '" & Replace(sPhysicalPrecedenteDb, "'", "''") & "', "
        sQuery += "MOVE '" & Replace(sLogicalNameLog, "'", "''") & "' TO '" & Replace(sPhysicalPrecedenteLog, "'", "''") & "' "

        ' Effettua il restore dal file di backup al database precedente
        If Not Me.m_SqlManage.ExecQuery(sQuery, Dataset, "RestoreCloneQuery", sErr) Then
            Return False
        End If

        ' Procedura terminata. 
        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Returns True at once for a missing or empty list, which also skips the customer reset at the
    ''' end. Otherwise every listed table is processed in order, and the first failing DELETE stops
    ''' the loop.
    ''' </summary>
    Private Function RunClearTabelle(ByRef sErr As String) As Boolean

        Dim bClientiSvuotati As Boolean = False

        If ArrayTabelleDaCancellare Is Nothing Then
            Return True
        End If

        If ArrayTabelleDaCancellare.Length = 0 Then
            Return True
        End If


        For i As Integer = 0 To ArrayTabelleDaCancellare.Length - 1

            Dim sQuery As String = "DELETE FROM [" & Replace(ArrayTabelleDaCancellare(i), "]", "]]") & "]"
            Dim bSvuotata As Boolean = False

            ' Listed tables keep rows dated after the end of last year. For them the filter
            ' appends the previous year followed by "1231", a yyyyMMdd literal for 31 December of
            ' that year; the year is computed before concatenation because & binds looser than -.
            ' Any other table loses all its rows.
            Select Case ArrayTabelleDaCancellare(i).ToUpper

                Case "TBL_PRENOTAZIONI"
                    sQuery += " WHERE DataPrenotazione<='" & Now.Year - 1 & "1231'"
                Case "TBL_ORDINI"
                    sQuery += " WHERE DataIns<='" & Now.Year - 1 & "1231'"
                Case "TBL_CASSAGIORNALIERA"
                    sQuery += " WHERE DataCassa<='" & Now.Year - 1 & "1231'"
                Case "TBL_CARICO"
                    sQuery += " WHERE DataIns<='" & Now.Year - 1 & "1231'"
                Case "TBL_INCASSI"
                    sQuery += " WHERE DataIncasso<='" & Now.Year - 1 & "1231'"
                Case "TBL_FATTURAZIONE"
                    sQuery += " WHERE Datains<='" & Now.Year - 1 & "1231'"
                Case Else
                    bSvuotata = True
            End Select

            Dim ds As New DataSet
            If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_" & ArrayTabelleDaCancellare(i) & "_Query", sErr) Then
                Return False
            End If

            ' Clears the message from the successful DELETE so a stale text is not carried into
            ' the next table.
            sErr = ""

            ' RESEED 0 makes the next identity value 1 on a table that has had rows, so it is
            ' applied only to tables emptied completely. Its error is not a failure: the archives
            ' the program empties (ANACLI0F, ANADO0F, ...) have no identity column.
            If bSvuotata Then
                sQuery = "DBCC CHECKIDENT ('" & Replace(ArrayTabelleDaCancellare(i), "'", "''") & "', RESEED, 0)"
                Me.m_SqlManage.ExecQuery(sQuery, ds, "CHECKIDENT_" & ArrayTabelleDaCancellare(i) & "_Query", sErr)
            End If

            ' The match trims spaces and ignores case, so " anacli0f " also counts as the customer
            ' archive being emptied.
            Select Case ArrayTabelleDaCancellare(i).Trim.ToUpper

                Case "ANACLI0F"
                    bClientiSvuotati = True


            End Select

        Next

        ' The customer flags are reset only when ANACLI0F stayed in place. For a list such as
        ' {"TBL_ORDINI"} the UPDATE runs; for {"ANACLI0F"} it is skipped because the table is
        ' already empty.
        If bClientiSvuotati = False Then
            If Not UPDATE_TABELLA_CLIENTI(sErr) Then
                Return False
            End If
        End If
        Return True
    End Function



    ''' <summary>
    ''' The sys.objects check with type U drops only an existing user table, so a repeated call
    ''' finds nothing and still returns True.
    ''' </summary>
    Private Function Drop_Tbl_BorderouStored(ByRef sErr As String) As Boolean

        Dim sQuery As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[Tbl_BorderouStored]') AND type in (N'U')) "
        sQuery += "DROP TABLE [dbo].[Tbl_BorderouStored] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Drop_Tbl_BorderouStored_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Same existence check as Drop_Tbl_BorderouStored, applied to Tbl_NoCert_Storic.
    ''' </summary>
    Private Function Drop_Tbl_NoCert_Storic(ByRef sErr As String) As Boolean

        Dim sQuery As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[Tbl_NoCert_Storic]') AND type in (N'U')) "
        sQuery += "DROP TABLE [dbo].[Tbl_NoCert_Storic] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Drop_Tbl_NoCert_Storic_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' No WHERE clause: every customer row has its deposit and the three flags set to 0.
    ''' </summary>
    Private Function UPDATE_TABELLA_CLIENTI(ByRef sErr As String) As Boolean

        Dim sQuery As String = "UPDATE ANACLI0F    SET CAPARRA=0       ,RicevutoCedola1=0      ,RicevutoCedola2=0      ,CopertinaLibri=0"

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "UPDATE_ANACLI0F_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Removes every row of Tbl_Messaggi without any date filter.
    ''' </summary>
    Private Function Delete_Tbl_Messaggi(ByRef sErr As String) As Boolean
        Dim sQuery As String = "DELETE FROM [Tbl_Messaggi] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_Messaggi_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Keeps only rows whose dataaffidamentoda is on or after the cutoff in m_DataDelete; the
    ''' comparison is strict, so rows dated exactly on the cutoff stay.
    ''' </summary>
    Private Function Delete_Tbl_TlistaLettere(ByRef sErr As String) As Boolean
        Dim sQuery As String = "DELETE FROM [Tbl_TlistaLettere] "
        sQuery += "WHERE dataaffidamentoda < '" & Replace(m_DataDelete, "'", "''") & "' "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_TlistaLettere_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Same cutoff rule as Delete_Tbl_TlistaLettere, applied to the Datains column.
    ''' </summary>
    Private Function Delete_tbl_rlistalettere(ByRef sErr As String) As Boolean

        Dim sQuery As String = "DELETE FROM [tbl_rlistalettere] "
        sQuery += "WHERE Datains < '" & Replace(m_DataDelete, "'", "''") & "' "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_tbl_rlistalettere_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Same cutoff rule, applied to the data column of Tbl_StoriadelCodice.
    ''' </summary>
    Private Function Delete_Tbl_StoriadelCodice(ByRef sErr As String) As Boolean

        Dim sQuery As String = "DELETE FROM [Tbl_StoriadelCodice] "
        sQuery += "WHERE data < '" & Replace(m_DataDelete, "'", "''") & "' "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_StoriadelCodice_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Unlike the TBL_FATTURAZIONE case in RunClearTabelle, this removes every row, with no year
    ''' filter.
    ''' </summary>
    Private Function Delete_Tbl_Fatturazione(ByRef sErr As String) As Boolean
        Dim sQuery As String = "DELETE FROM [Tbl_Fatturazione] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_Fatturazione_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Empties Tbl_TempExcel completely.
    ''' </summary>
    Private Function Delete_Tbl_TempExcel(ByRef sErr As String) As Boolean

        Dim sQuery As String = "DELETE FROM [Tbl_TempExcel] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_TempExcel_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Empties Tbl_Scadenziario completely, with no date filter.
    ''' </summary>
    Private Function Delete_Tbl_Scadenziario(ByRef sErr As String) As Boolean
        Dim sQuery As String = "DELETE FROM [Tbl_Scadenziario] "

        Dim ds As New DataSet
        If Not Me.m_SqlManage.ExecQuery(sQuery, ds, "Delete_Tbl_Scadenziario_Query", sErr) Then
            Return False
        End If

        sErr = ""
        Return True
    End Function

End Class
