' Backs up a SQL Server database, compresses the backup and uploads it by FTP, inside a wizard
' dialog that shows each step in a grid. The first Finish press starts BackgroundWorkerMain, whose
' DoWork runs RunBackup, GetRestoreDetails (to find the server folder of the .bak), RunZip and
' EseguiFTP in that order, stopping at the first failure. The steps reach the UI only through
' ReportProgress codes, which ProgressChanged maps onto grid rows via m_iCurrentRow. They also set
' m_sResult, which RunWorkerCompleted shows on the failed row. Esito and Result expose the outcome
' to the caller after the form closes.
Imports System.IO.Compression
Imports System.Net
Imports System.IO

Public Class FormInviaDB

#Region "Variabili privati"

    ''' <summary>
    ''' True only after RunWorkerCompleted sees a run that neither failed nor was cancelled; stays
    ''' False if the form is closed before or during a run.
    ''' </summary>
    Public ReadOnly Property Esito() As Boolean
        Get
            Return m_bEsito
        End Get
    End Property

    ''' <summary>
    ''' Last error or cancellation text; empty after a successful run, since it is cleared when the
    ''' run page is entered and only failure paths set it.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Return m_sResult
        End Get
    End Property

    Private m_bEsito As Boolean = False
    ''' <summary>
    ''' Drives the Finish button: RUNSYNC before the worker starts, SYNCCOMPLETED once it has been
    ''' started; while it is empty Finish does nothing.
    ''' </summary>
    Private m_sCurrentOp As String = String.Empty
    Private m_sResult As String = String.Empty
    ''' <summary>
    ''' Supplies the database name and runs the queries for RunBackup and GetRestoreDetails; of the
    ''' constructors shown, only the parameterless one leaves it unset.
    ''' </summary>
    Private m_SqlManage As SqlManage
    Private m_sServer As String = String.Empty
    Private m_sDatabase As String = String.Empty
    Private m_sUsername As String = String.Empty
    Private m_sPassword As String = String.Empty
    Private m_objExportData As New DataSet()
    ''' <summary>
    ''' Index of the grid row that progress codes update: the worker resets it to 0 and
    ''' ProgressChanged advances it after each completed step, so on failure it still points at the
    ''' failed step's row.
    ''' </summary>
    Private m_iCurrentRow As Integer = -1
    ''' <summary>
    ''' Full local path of the .bak file, set in DoWork once the server's data folder is known.
    ''' </summary>
    Private m_sResultDb As String = String.Empty
    ''' <summary>
    ''' Path of the compressed file in the temp folder, recorded after RunZip succeeds.
    ''' </summary>
    Private m_sResultZip As String = String.Empty
    Private m_sFTPServer As String = String.Empty
    Private m_sFTPDirectory As String = String.Empty
    Private m_sFTPUser As String = String.Empty
    Private m_sFTPPassword As String = String.Empty
    ''' <summary>
    ''' Bytes written so far to the FTP request stream, shown against m_iTotalSize, the compressed
    ''' file's length.
    ''' </summary>
    Private m_iTotalSizeUploaded As Integer = 0
    Private m_iTotalSize As Integer = 0
    Private m_sNomeMaster As String = ""
    ''' <summary>
    ''' Goes into the backup file name built by RunBackup.
    ''' </summary>
    Private m_sNomeFiliale As String = ""
    ''' <summary>
    ''' Start of the run; the elapsed-time label is measured from it.
    ''' </summary>
    Private m_dateStart As Date
    ''' <summary>
    ''' Set when Cancel is pressed during a run, so that RunWorkerCompleted closes the form after
    ''' the worker stops.
    ''' </summary>
    Private m_bChiusuraRichiesta As Boolean = False

#End Region


#Region "Costruttori"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal objSqlManage As SqlManage)
        InitializeComponent()
        m_SqlManage = objSqlManage
        Return
    End Sub

    ''' <summary>
    ''' Takes the branch name used in the backup file name, plus the FTP server, directory and
    ''' credentials used by EseguiFTP.
    ''' </summary>
    Public Sub New(ByVal objSqlManage As SqlManage, _
                   ByVal sNomeMaster As String, ByVal sNomeFiliale As String, _
                   ByVal sFTPServer As String, ByVal sFTPDirectory As String, _
                   ByVal sFTPUser As String, ByVal sFTPPassword As String)
        InitializeComponent()
        m_sNomeMaster = sNomeMaster
        m_sNomeFiliale = sNomeFiliale
        m_sFTPServer = sFTPServer
        m_sFTPDirectory = sFTPDirectory
        m_sFTPUser = sFTPUser
        m_sFTPPassword = sFTPPassword
        m_SqlManage = objSqlManage
        Return
    End Sub

#End Region


    Private Sub FormInviaDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FormInviaDB_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub FormInviaDB_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim sInfo As String = String.Empty
        Me.Focus()
        Return
    End Sub

    Private Sub WizardMain_WizardPageChanging(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.WizardCancelPageChangeEventArgs) Handles WizardMain.WizardPageChanging

        '----------
        'Welcome
        '----------
        If e.OldPage.Name.ToUpper = "WIZARDPAGEWELCOME" AndAlso e.NewPage.Name.ToUpper = "WIZARDPAGERUN" Then

            ' Only the move from the welcome page to the run page resets state, so every run
            ' starts with a clean grid, no previous error and the Finish button relabelled to
            ' start the run.
            ClearGrid()
            m_sResult = String.Empty
            m_sCurrentOp = "RUNSYNC"
            PanelExError.Visible = False
            WizardPageRun.CancelButtonVisible = DevComponents.DotNetBar.eWizardButtonState.[True]
            WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.Auto
            WizardMain.FinishButtonText = "Avvia"

        End If

        Return
    End Sub

    Private Sub WizardMain_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardMain.FinishButtonClick

        ' Two-state flow: the first Finish press starts the worker, and a later one closes the
        ' form once the worker has finished.
        Select Case m_sCurrentOp.ToUpper
            Case "RUNSYNC"
                m_sCurrentOp = "SYNCCOMPLETED"
                ' The start time is set before the first label update so the display begins at
                ' zero; the timer then refreshes it while the worker runs.
                m_dateStart = Date.Now
                CalcolaTempoTrascorso()
                TimerWait.Enabled = True
                WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.[True]
                ' m_sCurrentOp is already SYNCCOMPLETED, so pressing Finish again while the worker
                ' runs falls into the next case and does nothing until IsBusy is False.
                BackgroundWorkerMain.RunWorkerAsync()

            Case "SYNCCOMPLETED"
                If Not BackgroundWorkerMain.IsBusy Then Me.Close()
            Case Else
                Return
        End Select

    End Sub

    Private Sub WizardMain_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardMain.CancelButtonClick
        If BackgroundWorkerMain.IsBusy Then
            ' The worker stops at its next step, and the form closes when it completes.
            m_bChiusuraRichiesta = True
            BackgroundWorkerMain.CancelAsync()
            Return
        End If
        ' With no run in progress the form closes at once, reporting failure with the cancellation
        ' text.
        m_bEsito = False
        m_sResult = "Procedua annullata dall'utente."
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the backup file with the program the system associates with it and waits for that
    ''' program to exit; an empty path and a missing file give the same error.
    ''' </summary>
    Private Sub PanelExOpenDb_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If String.IsNullOrEmpty(m_sResultDb) Then

            MessageBox.Show("File di pubblicazione errato o mancante.", "Pubblica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If FileIO.FileSystem.FileExists(m_sResultDb) = False Then

            MessageBox.Show("File di pubblicazione errato o mancante.", "Pubblica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return

        End If

        Dim process As New Process()
        process.StartInfo.FileName = m_sResultDb
        process.Start()
        process.WaitForExit()

        Return
    End Sub

    Private Sub PanelExReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelExReport.Click

    End Sub

    Private Sub PanelExError_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelExError.Click
        ' An empty m_sResult means no failure was recorded, so the success text is shown instead.
        If Not String.IsNullOrEmpty(m_sResult) Then
            MessageBox.Show(m_sResult, "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Pubblicazione completata con successo.", "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return
    End Sub

    Private Sub TimerWait_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerWait.Tick
        ' The timer is paused while the label is rebuilt and restarted afterwards.
        TimerWait.Enabled = False
        CalcolaTempoTrascorso()
        TimerWait.Enabled = True

        Return
    End Sub

    Private Sub CalcolaTempoTrascorso()

        ' Elapsed time is shown as days:hours:minutes:seconds, each padded to two digits; for
        ' example, 1 hour 2 minutes 5 seconds gives 00:01:02:05.
        Dim tDiff As TimeSpan = Date.Now.Subtract(m_dateStart)
        LabelXWait.Text = "Tempo trascorso: <b>"
        LabelXWait.Text &= tDiff.Days.ToString("00")
        LabelXWait.Text &= ":"
        LabelXWait.Text &= tDiff.Hours.ToString("00")
        LabelXWait.Text &= ":"
        LabelXWait.Text &= tDiff.Minutes.ToString("00")
        LabelXWait.Text &= ":"
        LabelXWait.Text &= tDiff.Seconds.ToString("00")
        LabelXWait.Text &= "</b>"

        Return
    End Sub

    Private Sub IGridMain_CellDoubleClick(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGCellDoubleClickEventArgs) Handles IGridMain.CellDoubleClick
        ' Double-clicking any grid cell shows the same result message as the error panel.
        PanelExError_Click(PanelExError, New EventArgs)
        Return
    End Sub

    Private Sub ClearGrid()
        Dim iRow As TenTec.Windows.iGridLib.iGRow
        For Each iRow In IGridMain.Rows
            ' Clears each row's icon and the text in cell 2, so a new run starts from blank rows.
            iRow.Cells(0).ImageIndex = -1
            iRow.Cells(2).Value = String.Empty
        Next
    End Sub

    Private Function AnnullamentoRichiesto(ByVal e As System.ComponentModel.DoWorkEventArgs) As Boolean
        ' Checked between steps, so a cancel takes effect only at step boundaries; setting
        ' e.Cancel makes RunWorkerCompleted see Cancelled and mark the current row as failed with
        ' this message.
        If Not BackgroundWorkerMain.CancellationPending Then Return False
        e.Cancel = True
        m_sResult = "Procedua annullata dall'utente."
        Return True
    End Function

    Private Sub BackgroundWorkerMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerMain.DoWork

        Dim sErr As String = String.Empty
        Dim sFileBackup As String = String.Empty
        Dim sFileBackupZip As String = String.Empty
        ' Every failure path below sets e.Cancel and m_sResult instead of throwing, so
        ' RunWorkerCompleted treats errors and user cancels alike. Codes 1, 3 and 5 mark the
        ' current row as running, 2 and 4 mark it done and advance, 7 reports upload bytes and 8
        ' turns Finish into a close button.
        m_iCurrentRow = 0
        BackgroundWorkerMain.ReportProgress(1)
        If RunBackup(sFileBackup, sErr) = False Then
            e.Cancel = True
            m_sResult = sErr
            Return
        End If

        If AnnullamentoRichiesto(e) Then Return

        Dim sLogicalNameDb As String = String.Empty
        Dim sPhysicalNameDb As String = String.Empty
        Dim sLogicalNameLog As String = String.Empty
        Dim sPhysicalNameLog As String = String.Empty
        ' Reads the .bak's file list only to learn where the server keeps its data file, which
        ' locates the backup folder below.
        If GetRestoreDetails(sFileBackup, sLogicalNameDb, sPhysicalNameDb, sLogicalNameLog, sPhysicalNameLog, sErr) = False Then
            e.Cancel = True
            m_sResult = sErr
            Return
        End If

        ' The backup was made with a bare file name, so its full path is rebuilt from the data
        ' file's folder, with \DATA swapped for \BACKUP. For example, ...\MSSQL\DATA\x.mdf becomes
        ' ...\MSSQL\BACKUP\ plus the .bak name. The path is uppercased, and RunZip checks it on
        ' this machine's file system (PercorsoLocale: where this machine keeps that Windows path).
        m_sResultDb = sPhysicalNameDb.Substring(0, sPhysicalNameDb.LastIndexOf("\")).ToUpper.Replace("\DATA", "\BACKUP")
        If m_sResultDb.EndsWith("\") = False Then m_sResultDb &= "\"
        m_sResultDb = PercorsoLocale(m_sResultDb & sFileBackup)

        ' Row 0 (backup) is done; row 1 (compression) starts right after.
        BackgroundWorkerMain.ReportProgress(2)

        BackgroundWorkerMain.ReportProgress(3)
        If RunZip(m_sResultDb, sFileBackupZip, sErr) = False Then
            e.Cancel = True
            m_sResult = sErr
            Return
        End If

        m_sResultZip = sFileBackupZip
        If AnnullamentoRichiesto(e) Then Return

        Try
            ' Once the compressed copy exists the .bak is removed; a failed delete is ignored, so
            ' the upload still goes ahead.
            FileIO.FileSystem.DeleteFile(m_sResultDb)
        Catch ex As Exception

        End Try


        BackgroundWorkerMain.ReportProgress(4)

        m_iTotalSizeUploaded = 0
        m_iTotalSize = 0
        Try
            ' The compressed length becomes the total shown during upload; a file that cannot be
            ' read stops the run with the exception text.
            m_iTotalSize = CInt(FileIO.FileSystem.GetFileInfo(sFileBackupZip).Length)
        Catch ex As Exception
            e.Cancel = True
            m_sResult = ex.Message
            Return
        End Try

        BackgroundWorkerMain.ReportProgress(5)

        If AnnullamentoRichiesto(e) Then Return

        ' Row 2 is the current row during the upload, and code 7 updates its text as chunks are
        ' sent.
        If EseguiFTP(sFileBackupZip, sErr) = False Then
            e.Cancel = True
            m_sResult = sErr
            Return
        End If

        ' Code 2 again marks the upload row done and advances to row 3; code 8 then turns Finish
        ' into Chiudi.
        BackgroundWorkerMain.ReportProgress(2)

        BackgroundWorkerMain.ReportProgress(8)

        Return
    End Sub

    Private Sub BackgroundWorkerMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerMain.ProgressChanged

        ' These codes mark the current row as running without moving on to the next one.
        If e.ProgressPercentage = 1 Or e.ProgressPercentage = 3 Or e.ProgressPercentage = 5 Then
            IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "In corso..."
            IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            IGridMain.Refresh()
        End If

        If e.ProgressPercentage = 2 Or e.ProgressPercentage = 4 Or e.ProgressPercentage = 6 Then
            IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 2
            IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Operazione completata."
            IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            IGridMain.Refresh()
            ' Advancing only after completion keeps m_iCurrentRow on the running step, which
            ' RunWorkerCompleted relies on to flag the failed row.
            m_iCurrentRow += 1
        End If

        If e.ProgressPercentage = 7 Then
            ' Byte counts come from UploadFile, shown as uploaded versus total.
            Dim sInfo As String = m_iTotalSizeUploaded.ToString & " su " & m_iTotalSize.ToString & " bytes"
            IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Scaricati " & sInfo
            IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            IGridMain.Refresh()
        End If

        If e.ProgressPercentage = 8 Then
            ' After the last step, Finish becomes a close button; pressed in the SYNCCOMPLETED
            ' state, it closes the form once the worker is idle.
            WizardPageRun.CancelButtonVisible = DevComponents.DotNetBar.eWizardButtonState.[True]
            WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.Auto
            WizardMain.FinishButtonText = "Chiudi"
        End If

        Return
    End Sub

    Private Sub BackgroundWorkerMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerMain.RunWorkerCompleted
        TimerWait.Enabled = False
        ' An unhandled exception from DoWork becomes the result text, so it is shown on the failed
        ' row like any reported error.
        If e.Error IsNot Nothing Then m_sResult = e.Error.Message
        If e.Cancelled OrElse e.Error IsNot Nothing Then
            ' m_iCurrentRow still indexes the step that was running.
            IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 0
            IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Operazione fallita."
            IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = m_sResult
            IGridMain.Refresh()

            PanelExError.Visible = True
            m_bEsito = False
            WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.Auto
        Else
            MessageBox.Show("Operazione conclusa con successo", "Invio Master", MessageBoxButtons.OK, MessageBoxIcon.Information)
            m_bEsito = True
            WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.Auto
        End If
        ' Completes a Cancel pressed during the run, after the grid and result have been updated.
        If m_bChiusuraRichiesta Then Me.Close()

        Return
    End Sub

    Private Function RunBackup(ByRef sFileBackup As String, ByRef sErr As String) As Boolean

        ' The name is BCK_, the database name, the branch name and a ddMMyyyy_HHmmss time stamp,
        ' ending in .bak; with no folder in TO DISK, SQL Server writes the file to its default
        ' backup folder.
        Dim sFileDest As String = "BCK_" & m_SqlManage.Database & "_" & m_sNomeFiliale & "_" & Date.Now.ToString("ddMMyyyy_HHmmss") & ".bak"
        ' ] is doubled inside the bracketed name and ' inside string literals, which is how T-SQL
        ' escapes them.
        Dim sQuery As String = "BACKUP DATABASE [" & m_SqlManage.Database.Replace("]", "]]") & "] "
        sQuery &= "TO DISK = '" & sFileDest.Replace("'", "''") & "' "
        sQuery &= "WITH NOFORMAT, NOINIT,  NAME = N'" & m_SqlManage.Database.Replace("'", "''") & "-Full Database Backup', "
        ' NOINIT appends to an existing file of that name, SKIP ignores backup set expiry checks,
        ' STATS = 10 reports progress every 10 percent and CHECKSUM computes a backup checksum.
        sQuery &= "SKIP, NOREWIND, NOUNLOAD,  STATS = 10, CHECKSUM "


        Dim objDs As New DataSet
        ' A False from ExecQuery is passed straight up with sErr as it left it; on success the
        ' bare file name is returned for the restore query.
        If m_SqlManage.ExecQuery(sQuery, objDs, "BackupQuery", sErr) = False Then Return False
        sFileBackup = sFileDest
        sErr = ""

        Return True
    End Function

    Private Function GetRestoreDetails(ByVal sFileBackup As String, _
                                       ByRef sLogicalNameDb As String, ByRef sPhysicalNameDb As String, _
                                       ByRef sLogicalNameLog As String, ByRef sPhysicalNameLog As String, _
                                       ByRef sErr As String) As Boolean

        ' RESTORE FILELISTONLY returns one row per database file in the backup; row 0 is read as
        ' the data file and row 1 as the log.
        Dim sQuery As String = "RESTORE FILELISTONLY "
        sQuery &= "FROM DISK = '" & sFileBackup.Replace("'", "''") & "' "

        Dim objDs As New DataSet
        If m_SqlManage.ExecQuery(sQuery, objDs, "GetRestoreDetails", sErr) = False Then Return False

        Dim objRowDb As DataRow = Nothing
        ' A missing row leaves objRowDb as Nothing, so the field read below throws and returns the
        ' LogicalName error instead.
        Try
            objRowDb = objDs.Tables("GetRestoreDetails").Rows(0)
        Catch ex As Exception

        End Try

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

        Dim objRowLog As DataRow = Nothing
        ' A backup listing only one file leaves objRowLog as Nothing and fails at the log
        ' LogicalName read.
        Try
            objRowLog = objDs.Tables("GetRestoreDetails").Rows(1)
        Catch ex As Exception

        End Try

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

    Private Function CreateFileZip(ByVal sFileSource As String, ByRef sFileDest As String, ByRef sErr As String) As Boolean
        sFileDest = String.Empty

        ' The destination is <temp>\CalriRia\SqlManage\FtpSource\<bak name>.zip. The folder is
        ' created if needed, and failures here are ignored, so the function always returns True.
        sFileDest = FileIO.FileSystem.GetFileInfo(sFileSource).Name
        sFileDest &= ".zip"

        Dim sFileTmpDir As String = FileIO.SpecialDirectories.Temp
        If sFileTmpDir.EndsWith(Path.DirectorySeparatorChar) = False Then sFileTmpDir &= Path.DirectorySeparatorChar
        sFileTmpDir &= Path.Combine("CalriRia", "SqlManage", "FtpSource") & Path.DirectorySeparatorChar

        Try
            FileIO.FileSystem.CreateDirectory(sFileTmpDir)
        Catch ex As Exception

        End Try

        sFileDest = sFileTmpDir & sFileDest

        Try
            ' A leftover file of the same name is removed because RunZip opens the destination
            ' with OpenOrCreate, which would not truncate a longer old file.
            FileIO.FileSystem.DeleteFile(sFileDest)
        Catch ex As Exception

        End Try

        sErr = ""
        Return True
    End Function

    Private Function RunZip(ByVal sFileSource As String, ByRef sFileZip As String, ByRef sErr As String) As Boolean

        ' An empty path and a missing file both return the same message.
        If String.IsNullOrEmpty(sFileSource) Then
            sErr = "File di backup errato o mancante."
            Return False
        End If

        If FileIO.FileSystem.FileExists(sFileSource) = False Then
            sErr = "File di backup errato o mancante."
            Return False
        End If

        Dim sFileDest As String = String.Empty
        If CreateFileZip(sFileSource, sFileDest, sErr) = False Then Return False

        Dim buffer As Byte() = Nothing

        Dim strFileUnZip As FileStream = Nothing
        Dim strFileZip As FileStream = Nothing
        Dim stream As GZipStream = Nothing
        Dim bReturn As Boolean = True
        Try

            strFileUnZip = New FileStream(sFileSource, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' The whole backup is read into one buffer sized to the file length, then written
            ' through GZip in a single call.
            buffer = New Byte(CInt(strFileUnZip.Length) - 1) {}
            strFileUnZip.Read(buffer, 0, buffer.Length)

            strFileZip = New FileStream(sFileDest, FileMode.OpenOrCreate, FileAccess.Write)
            ' leaveOpen True means closing the GZip stream does not close strFileZip, which the
            ' Finally block closes separately.
            stream = New GZipStream(strFileZip, CompressionMode.Compress, True)
            stream.Write(buffer, 0, buffer.Length)

        Catch ex As ApplicationException
            sErr = ex.Message
            bReturn = False
        Finally
            If strFileUnZip IsNot Nothing Then strFileUnZip.Close()
            ' The GZip stream is closed before its file, so its final block and trailer are
            ' flushed while the file is still open.
            If stream IsNot Nothing Then stream.Close()
            If strFileZip IsNot Nothing Then strFileZip.Close()
        End Try

        If bReturn = False Then
            Return False
        End If

        ' sFileZip is set only on success; on failure it keeps its old value.
        sFileZip = sFileDest
        sErr = ""
        Return True
    End Function

    Private Function EseguiFTP(ByVal sFile As String, ByRef sErr As String) As Boolean

        If String.IsNullOrEmpty(sFile) Then
            sErr = "File di pubblicazione errato o mancante."
            Return False
        End If

        If FileIO.FileSystem.FileExists(sFile) = False Then
            sErr = "File di pubblicazione errato o mancante."
            Return False
        End If


        Dim objFileInfo As New FileInfo(sFile)

        ' The target URL is server, directory and file name joined with single slashes: server S
        ' and directory D give S/D/<zip name>, a slash being added only where one is missing.
        Dim sDirFtp As String = m_sFTPServer
        If sDirFtp.EndsWith("/") = False Then sDirFtp &= "/"
        sDirFtp &= m_sFTPDirectory

        Dim sDirFileFtp As String = sDirFtp
        If sDirFileFtp.EndsWith("/") = False Then sDirFileFtp &= "/"
        sDirFileFtp &= objFileInfo.Name

        Dim request As FtpWebRequest = CType(FtpWebRequest.Create(sDirFileFtp), FtpWebRequest)
        request.Method = "STOR"
        request.Credentials = New NetworkCredential(m_sFTPUser, m_sFTPPassword)
        ' -1 is an infinite timeout, so a long upload is not cut off by the request timeout.
        request.Timeout = -1
        request.KeepAlive = True
        request.UseBinary = True
        request.UsePassive = True

        If UploadFile(request, sFile, sErr) = False Then Return False

        Try
            ' The local zip is deleted only after a successful upload, so on failure it stays in
            ' the temp folder; a failed delete is ignored.
            File.Delete(sFile)
        Catch ex As Exception

        End Try
        request = Nothing

        sErr = ""
        Return True
    End Function

    Private Function UploadFile(ByRef request As FtpWebRequest, ByVal sFilename As String, ByRef sErr As String) As Boolean
        Application.DoEvents()
        ' Returns False without setting sErr when the request or file name is missing.
        If request Is Nothing Then Return False
        If String.IsNullOrEmpty(sFilename) Then Return False

        Dim requestStream As Stream = Nothing
        Try
            ' Get the request stream.
            requestStream = request.GetRequestStream()

        Catch excp As Exception
            sErr = excp.Message
            Return False
        End Try

        ' upload file
        Dim fs As FileStream = File.OpenRead(sFilename)

        ' Read from the file stream 
        Dim iBufSize As Integer = PublicVariabili.VarSizeFtp
        ' A VB array bound is the upper index, so the buffer holds iBufSize + 1 bytes, while each
        ' read asks for at most iBufSize.
        Dim buffer(iBufSize) As Byte
        Dim iLenght As Integer = 0
        While True

            ' Cancellation is checked before every chunk, and Abort drops the connection so the
            ' partial transfer is not completed.
            If BackgroundWorkerMain.CancellationPending Then
                fs.Close()
                request.Abort()
                sErr = "Procedua annullata dall'utente."
                Return False
            End If

            Try
                ' A read error closes both streams and returns the exception text.
                iLenght = fs.Read(buffer, 0, iBufSize)
            Catch exfs As Exception

                fs.Close()

                Try
                    requestStream.Close()
                Catch e As Exception

                End Try

                sErr = exfs.Message
                Return False
            End Try
            ' Write to the request stream.
            Try
                requestStream.Write(buffer, 0, iLenght)

            Catch exreqstr As Exception
                fs.Close()

                Try
                    requestStream.Close()
                Catch e As Exception

                End Try

                sErr = exreqstr.Message
                Return False
            End Try
            ' The final pass reads 0 bytes, writes nothing and still reports progress before the
            ' loop ends.
            m_iTotalSizeUploaded += iLenght
            BackgroundWorkerMain.ReportProgress(7)


            If iLenght = 0 Then
                Exit While
            End If
        End While

        fs.Close()

        Try
            ' Closing the request stream ends the data sent; a failure on the server side is
            ' raised by GetResponse and returned as sErr.
            requestStream.Close()
            ' The response confirms the transfer and releases the connection.
            Dim response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
            response.Close()
        Catch e As Exception
            sErr = e.Message
            Return False
        End Try

        sErr = ""
        Return True
    End Function

End Class
