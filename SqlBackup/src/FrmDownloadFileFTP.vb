' Downloads a client's files from an FTP directory into a local folder through a wizard, then can
' delete them from the server. The constructor stores the server, directory, credentials and a
' filename suffix filter. The wizard pages check the local folder, and the Finish button starts a
' BackgroundWorker. The worker lists the remote directory with DirFTP, then downloads each
' matching name with DownloadFTP and DownloadFile. It reports progress codes that the UI thread
' turns into grid rows and button states, and m_sCurrentOp, m_iCurrentRow, m_sResult and the file
' counters are shared by the wizard handlers, the worker and its progress and completion handlers.
Imports System.IO
Imports System.ComponentModel
Imports System.Net

Partial Public Class FrmDownloadFileFTP
    ''' <summary>
    ''' Names returned by the last listing. The list is replaced at the start of each run and reused
    ''' after a successful run to delete the same files from the server.
    ''' </summary>
    Private objList As New List(Of String)
    ''' <summary>
    ''' Error text of the last run, empty on success. It is shown in the grid and by the error
    ''' panel, and exposed through Result.
    ''' </summary>
    Private m_sResult As String = String.Empty
    Private m_bEsito As Boolean = False
    ''' <summary>
    ''' Wizard state: "RUNSYNC" means Finish starts a download, and "SYNCCOMPLETED" means Finish
    ''' closes the form once the worker is idle.
    ''' </summary>
    Private m_sCurrentOp As String = String.Empty
    Private m_dateStart As DateTime
    ''' <summary>
    ''' Grid row that the progress and completion handlers write to. The worker thread sets it and
    ''' the UI-thread handlers read it.
    ''' </summary>
    Private m_iCurrentRow As Integer = -1
    Private m_iTotalFilesDownloaded As Integer = 0
    Private m_iTotalFiles As Integer = 0
    Private _sFTPServer As String = String.Empty
    Private _sFTPDirectory As String = String.Empty
    Private _sFTPUser As String = String.Empty
    Private _sFTPPassword As String = String.Empty
    Private _sCliente As String = ""
    Private _sFileFilter As String = ""
    Private _sFolderDest As String = ""
    ''' <summary>
    ''' Set when Cancel is pressed during a run, so that the completion handler closes the form.
    ''' </summary>
    Private m_bChiusuraRichiesta As Boolean = False


    ''' <summary>
    ''' True only after a run that ended without cancellation or error, and False before any run.
    ''' </summary>
    ReadOnly Property Esito() As Boolean
        Get
            Return m_bEsito
        End Get
    End Property
    ReadOnly Property Result() As String
        Get
            Return m_sResult
        End Get
    End Property
    
    ''' <summary>
    ''' Only checks that the destination text is non-empty. Whether the folder exists is not tested
    ''' here.
    ''' </summary>
    Private Function ValidateCartella() As Boolean
        Dim sFolderSource As String = String.Empty
        Try
            sFolderSource = Me.TextBoxXSource.Text
        Catch ex As Exception

        End Try
        If String.IsNullOrEmpty(sFolderSource) Then
            MessageBox.Show("Nessuna Directory selezionata", "Directory Obbligatoria", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the connection data and the suffix filter used by DirFTP. Every later request builds
    ''' its URL and credentials from these fields.
    ''' </summary>
    Public Sub New(ByVal iCliente As String, ByVal iFTPServer As String, ByVal iFTPDirectory As String, ByVal iFTPUser As String, ByVal iFTPPassword As String, ByVal iFileFilter As String, ByRef iErr As String)
        InitializeComponent()
        _sCliente = iCliente
        _sFTPDirectory = iFTPDirectory
        _sFTPServer = iFTPServer
        _sFTPUser = iFTPUser
        _sFTPPassword = iFTPPassword
        _sFileFilter = iFileFilter
    End Sub

    ''' <summary>
    ''' Proposes Documents\Downloaded_Files as the destination and creates it if possible. A failure
    ''' to create it is ignored, and the user can still choose another folder.
    ''' </summary>
    Private Sub FrmDownloadFileFTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sFolderDest As String = FileIO.SpecialDirectories.MyDocuments
        If Not sFolderDest.EndsWith(Path.DirectorySeparatorChar) Then sFolderDest = sFolderDest + Path.DirectorySeparatorChar
        sFolderDest = sFolderDest + "Downloaded_Files"
        Try
            FileIO.FileSystem.CreateDirectory(sFolderDest)
        Catch ex As Exception

        End Try
        Me.TextBoxXSource.Text = sFolderDest

        Me.LabelTitoloFTP.Text = "Procedura di Scarico File del Cliente " & _sCliente
        ' The subtitle text holds an "XXX" placeholder that is replaced with the client name.
        Me.LabelSubTitolo.Text = Me.LabelSubTitolo.Text.Replace("XXX", _sCliente)
    End Sub
    ''' <summary>
    ''' Double-clicking a cell shows the same result message as clicking the error panel.
    ''' </summary>
    Private Sub IGridMain_CellDoubleClick(sender As Object, e As TenTec.Windows.iGridLib.iGCellDoubleClickEventArgs) Handles IGridMain.CellDoubleClick
        Call PanelExError_Click(PanelExError, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Resets the icon and result columns by position, before a new run starts.
    ''' </summary>
    Private Sub ClearGrid()
        Dim objRow As TenTec.Windows.iGridLib.iGRow
        For Each objRow In Me.IGridMain.Rows
            objRow.Cells(0).ImageIndex = -1
            objRow.Cells(2).Value = String.Empty
        Next
    End Sub
    ''' <summary>
    ''' Shows the time elapsed since m_dateStart as dd:hh:mm:ss inside bold markup. For example, 1 h
    ''' 2 min 5 s gives 00:01:02:05.
    ''' </summary>
    Private Sub CalcolaTempoTrascorso()
        Dim objTimeSpan As TimeSpan = Date.Now.Subtract(Me.m_dateStart)
        Me.LabelXWait.Text = "Tempo trascorso: <b>"
        Me.LabelXWait.Text = Me.LabelXWait.Text & objTimeSpan.Days.ToString("00")
        Me.LabelXWait.Text = Me.LabelXWait.Text & ":"
        Me.LabelXWait.Text = Me.LabelXWait.Text & objTimeSpan.Hours.ToString("00")
        Me.LabelXWait.Text = Me.LabelXWait.Text & ":"
        Me.LabelXWait.Text = Me.LabelXWait.Text & objTimeSpan.Minutes.ToString("00")
        Me.LabelXWait.Text = Me.LabelXWait.Text & ":"
        Me.LabelXWait.Text = Me.LabelXWait.Text & objTimeSpan.Seconds.ToString("00")
        Me.LabelXWait.Text = Me.LabelXWait.Text & "</b>"
        Me.LabelXWait.Refresh()
    End Sub
    Private Function GetFileSize(ByVal sFilename As String, ByRef iSize As Integer) As Boolean
        Dim sFullServerPath As String = _sFTPServer
        If Not sFullServerPath.EndsWith("/") Then sFullServerPath = sFullServerPath + "/"
        sFullServerPath = sFullServerPath + _sFTPDirectory
        Dim sFileSource As String = sFullServerPath
        If Not sFileSource.EndsWith("/") Then sFileSource = sFileSource + "/"
        sFileSource = sFileSource + sFilename.Trim
        Dim objNetRequest As FtpWebRequest = WebRequest.Create(sFileSource)
        objNetRequest.Method = WebRequestMethods.Ftp.GetFileSize
        objNetRequest.Credentials = New NetworkCredential(Me._sFTPUser, Me._sFTPPassword)
        objNetRequest.Timeout = -1
        Dim objNetResponse As FtpWebResponse = objNetRequest.GetResponse
        Try
            iSize = objNetResponse.ContentLength
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Pauses the timer while the label is rebuilt and redrawn, then resumes it.
    ''' </summary>
    Private Sub TimerWait_Tick(sender As Object, e As EventArgs) Handles TimerWait.Tick
        Me.TimerWait.Enabled = False
        Me.CalcolaTempoTrascorso()
        Me.TimerWait.Enabled = True
    End Sub
    ''' <summary>
    ''' Reports m_sResult as an error when it is set, and a success message otherwise.
    ''' </summary>
    Private Sub PanelExError_Click(sender As Object, e As EventArgs) Handles PanelExError.Click
        If Not String.IsNullOrEmpty(Me.m_sResult) Then
            MessageBox.Show(Me.m_sResult, "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            MessageBox.Show("Pubblicazione completata con successo.", "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub ButtonSfoglia_Click(sender As Object, e As EventArgs) Handles ButtonSfoglia.Click
        ' The dialog result is ignored. After Cancel, SelectedPath still replaces the text, and an
        ' empty path is then rejected by ValidateCartella.
        Call Me.FolderFileDialog.ShowDialog()
        Try
            Me.TextBoxXSource.Text = Me.FolderFileDialog.SelectedPath
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OpenFileDialogFTP_FileOk(sender As Object, e As CancelEventArgs)

    End Sub

    ''' <summary>
    ''' When no run is active, records cancellation as the outcome and closes at once.
    ''' </summary>
    Private Sub WizardMain_CancelButtonClick(sender As Object, e As CancelEventArgs) Handles WizardMain.CancelButtonClick
        If Me.BackgroundWorkerMain.IsBusy Then
            ' The worker stops before its next file, and the form closes when it completes.
            Me.m_bChiusuraRichiesta = True
            Me.BackgroundWorkerMain.CancelAsync()
            Return
        End If
        Me.m_bEsito = False
        Me.m_sResult = "Procedua annullata dall'utente."
        Me.Close()
    End Sub
    Private Sub WizardMain_WizardPageChanging(sender As Object, e As DevComponents.DotNetBar.WizardCancelPageChangeEventArgs) Handles WizardMain.WizardPageChanging
        ' Only leaving the WIZARDPAGEFILIALE page falls through to the checks below. Every other
        ' source page returns without action.
        Select Case e.OldPage.Name.ToUpper
            Case "WIZARDPAGEWELCOME"
                If e.NewPage.Name.ToUpper = "WIZARDPAGEFILIALE" Then
                End If
                Return
            Case "WIZARDPAGEFILIALE"
            Case Else
                Return
        End Select

        ' Entering the run page requires a destination folder, and the move is cancelled without
        ' one. On success the grid is reset, the state becomes RUNSYNC and Finish is relabelled
        ' "Avvia".
        If e.NewPage.Name.ToUpper = "WIZARDPAGERUN" Then
            If Me.ValidateCartella = False Then
                e.Cancel = True
                Return
            End If
            Call Me.ClearGrid()
            Me.m_sCurrentOp = "RUNSYNC"
            Me.PanelExError.Visible = False
            Me.WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
            Me.WizardMain.FinishButtonText = "Avvia"
        End If
    End Sub

    ''' <summary>
    ''' Finish acts as a two-state button driven by m_sCurrentOp: it either starts the run or closes
    ''' the form once the worker has stopped.
    ''' </summary>
    Private Sub WizardMain_FinishButtonClick(sender As Object, e As CancelEventArgs) Handles WizardMain.FinishButtonClick
        Me.WizardPageRun.CancelButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Select Case m_sCurrentOp.ToUpper
            Case "RUNSYNC"
                Me.m_sCurrentOp = "SYNCCOMPLETED"
                Me.m_sResult = String.Empty
                ' The start time and the timer feed the elapsed-time label until
                ' RunWorkerCompleted stops the timer.
                Me.m_dateStart = Date.Now
                Call Me.CalcolaTempoTrascorso()
                Me.TimerWait.Enabled = True
                ' The destination is copied to a field before the worker starts, so the worker
                ' thread reads the field and not the textbox.
                Me._sFolderDest = Me.TextBoxXSource.Text
                Me.WizardPageRun.BackButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
                Me.WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
                Me.BackgroundWorkerMain.RunWorkerAsync()
            Case "SYNCCOMPLETED"
                If Not Me.BackgroundWorkerMain.IsBusy Then Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Runs on the worker thread. Code 1 marks row 0 busy while the listing runs. After the
    ''' listing, row 1 shows "Scaricati 0 di N files" via code 7, and each downloaded file updates
    ''' that text again. Any failure sets e.Cancel and m_sResult, which RunWorkerCompleted turns
    ''' into a failed row.
    ''' </summary>
    Private Sub BackgroundWorkerMain_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerMain.DoWork
        Dim sErr As String = String.Empty
        Me.m_iCurrentRow = 0
        Me.BackgroundWorkerMain.ReportProgress(1)
        ' A fresh list on each run keeps a retry from appending to the previous listing.
        Me.objList = New List(Of String)
        If Me.DirFTP(Me.objList, sErr) = False Then
            e.Cancel = True
            Me.m_sResult = sErr
            Return
        End If
        Me.m_iTotalFilesDownloaded = 0
        Me.m_iTotalFiles = Me.objList.Count
        Me.m_iCurrentRow = 1
        Me.BackgroundWorkerMain.ReportProgress(7)
        For Each sFileName As String In objList
            ' Cancellation is checked only between files, so a download already in progress
            ' finishes first.
            If Me.BackgroundWorkerMain.CancellationPending Then
                e.Cancel = True
                Me.m_sResult = "Procedua annullata dall'utente."
                Return
            End If

            Dim sFileDest As String = Me._sFolderDest
            If Not sFileDest.EndsWith(Path.DirectorySeparatorChar) Then sFileDest = sFileDest + Path.DirectorySeparatorChar
            Dim bInFolder As Boolean = False
            Try
                ' Rejects names that resolve outside the destination folder. For example,
                ' "..\x.bak" resolves into the parent folder and fails the prefix test. A name
                ' that makes GetFullPath throw leaves bInFolder False, so it is rejected too.
                bInFolder = Path.GetFullPath(sFileDest + sFileName.Trim).StartsWith(Path.GetFullPath(sFileDest), StringComparison.OrdinalIgnoreCase)
            Catch ex As Exception

            End Try
            If Not bInFolder Then
                e.Cancel = True
                Me.m_sResult = "Nome file non valido: " & sFileName
                Return
            End If
            sFileDest = sFileDest + sFileName

            If Me.DownloadFTP(sFileName, sFileDest, sErr) = False Then
                e.Cancel = True
                Me.m_sResult = sErr
                Return
            End If
        Next

        ' Code 2 marks the current row completed and advances the row. Code 8 then relabels Finish
        ' to "Chiudi".
        Me.BackgroundWorkerMain.ReportProgress(2)
        Me.BackgroundWorkerMain.ReportProgress(8)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and maps the worker's codes to grid updates: 1 busy, 2 done and
    ''' advance the row, 7 file counter, 8 allow closing. The values are codes, not real
    ''' percentages.
    ''' </summary>
    Private Sub BackgroundWorkerMain_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerMain.ProgressChanged

        If e.ProgressPercentage = 1 Then
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("RISULTATO").Value = "In corso..."
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
        End If
        If e.ProgressPercentage = 2 Then
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ICONA").ImageIndex = 2
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("RISULTATO").Value = "Operazione completata."
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
            Me.m_iCurrentRow += 1
        End If
        If e.ProgressPercentage = 7 Then
            Dim sInfoFile As String = Me.m_iTotalFilesDownloaded.ToString & " di " & Me.m_iTotalFiles.ToString & " files."
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("RISULTATO").Value = "Scaricati " & sInfoFile
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
        End If
        If e.ProgressPercentage = 8 Then
            Me.WizardPageRun.CancelButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
            Me.WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
            Me.WizardMain.FinishButtonText = "Chiudi"
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer, then takes one of two paths. On failure it shows the error in the current
    ''' row and sets Finish to "Riprova" with state RUNSYNC, so Finish runs the download again. On
    ''' success it offers to delete the downloaded files from the server. Either way, a close
    ''' request made through Cancel is honoured.
    ''' </summary>
    Private Sub BackgroundWorkerMain_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerMain.RunWorkerCompleted
        Me.TimerWait.Enabled = False
        ' An exception thrown in DoWork arrives here as e.Error, and its message replaces
        ' m_sResult.
        If e.Error IsNot Nothing Then Me.m_sResult = e.Error.Message
        If e.Cancelled OrElse e.Error IsNot Nothing Then
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ICONA").ImageIndex = 0
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("RISULTATO").Value = "Operazione fallita."
            Me.IGridMain.Rows(Me.m_iCurrentRow).Cells("ERRORE").Value = Me.m_sResult
            Me.IGridMain.Refresh()
            Me.PanelExError.Visible = True
            Me.m_bEsito = False
            Me.WizardPageRun.BackButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
            Me.WizardPageRun.CancelButtonVisible = DevComponents.DotNetBar.eWizardButtonState.False
            Me.WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
            Me.WizardMain.FinishButtonText = "Riprova"
            Me.m_sCurrentOp = "RUNSYNC"
            If Me.m_bChiusuraRichiesta Then Me.Close()
            Return
        End If

        ' On Yes, each listed name is deleted from the server with one request per file. The
        ' outcome for each file is not shown to the user.
        If MessageBox.Show("Operazione conclusa con successo", "Scarico Filiale", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Dim sErr As String = ""
            Dim iFilesDeleted As Integer = 0
            For Each sFile As String In Me.objList
                If Me.DeleteFTPFile(sFile, sErr) = True Then
                    iFilesDeleted += 1
                End If
            Next
        End If
        Me.m_bEsito = True
        Me.WizardPageRun.BackButtonVisible = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardPageRun.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
        Me.WizardMain.FinishButtonText = "Chiudi"
        If Me.m_bChiusuraRichiesta Then Me.Close()
      
    End Sub
    ''' <summary>
    ''' Sends a DELE for one file in the configured directory. Exceptions from the request are
    ''' swallowed, and the function returns True in every case.
    ''' </summary>
    Private Function DeleteFTPFile(ByVal sFile As String, ByRef sErr As String) As Boolean
        Dim sFullServerPath As String = _sFTPServer
        If Not sFullServerPath.EndsWith("/") Then sFullServerPath = sFullServerPath + "/"
        sFullServerPath = sFullServerPath + _sFTPDirectory
        Dim sFileSource As String = sFullServerPath
        If Not sFileSource.EndsWith("/") Then sFileSource = sFileSource + "/"
        sFileSource = sFileSource + sFile
        Dim objNetRequest As FtpWebRequest = WebRequest.Create(sFileSource)
        objNetRequest.Method = WebRequestMethods.Ftp.DeleteFile
        objNetRequest.Credentials = New NetworkCredential(Me._sFTPUser, Me._sFTPPassword)
        objNetRequest.Timeout = -1
        Dim objNetResponse As FtpWebResponse = Nothing
        Try
            objNetResponse = objNetRequest.GetResponse
        Catch ex As Exception

        End Try
        objNetRequest = Nothing

        sErr = ""
        Return True
    End Function

    ''' <summary>
    ''' Issues a LIST on the directory URL and takes the last space-separated token of each line as
    ''' the file name, keeping only names that end in _sFileFilter. For example, a line ending in
    ''' "2048 db.bak" yields "db.bak", while a name containing spaces yields only its final word. An
    ''' empty filter accepts every non-empty token.
    ''' </summary>
    Private Function DirFTP(ByRef objResult As List(Of String), ByRef sErr As String) As Boolean
        If objResult Is Nothing Then
            objResult = New List(Of String)
        End If
        Dim sFullServerPath As String = Me._sFTPServer
        If Not sFullServerPath.EndsWith("/") Then sFullServerPath = sFullServerPath + "/"
        sFullServerPath = sFullServerPath + Me._sFTPDirectory

        Dim objNetRequest As FtpWebRequest = Nothing
        Try
            objNetRequest = WebRequest.Create(sFullServerPath)
            objNetRequest.KeepAlive = True
            objNetRequest.UsePassive = True
            objNetRequest.UseBinary = True
            ' 'RETR':USATO PER IL DOWNLOAD, 'STOR':USATO PER l'UPLOAD
            ' 'LIST': PER LA LISTA DEI FILES DA RESTITUIRE
            objNetRequest.Method = "LIST"
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try


        Try
            objNetRequest.Credentials = New NetworkCredential(Me._sFTPUser, Me._sFTPPassword)
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        ' A timeout of -1 waits without limit. The other requests in this form use the same
        ' setting.
        objNetRequest.Timeout = -1
       
        Dim objNetResponse As FtpWebResponse
        Try
            objNetResponse = objNetRequest.GetResponse()
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        Dim objNetStream As IO.Stream
        Try
            objNetStream = objNetResponse.GetResponseStream()
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        Dim objNetReader As StreamReader = New StreamReader(objNetStream)
        ' Splitting on CR alone leaves the LF at the start of each following line. This does not
        ' change the last token.
        Dim arrRigaLetta() As String = objNetReader.ReadToEnd.Split(vbCr)
        For Each sRiga As String In arrRigaLetta
            If Not String.IsNullOrEmpty(sRiga) Then
                Dim sFileInfos() As String = sRiga.Replace(" ", ";").Split(";")
                Dim sFileName As String = String.Empty
                Try
                    sFileName = sFileInfos(sFileInfos.GetUpperBound(0))
                Catch ex As Exception

                End Try
                ' The suffix test is case-sensitive, so a filter of ".bak" skips "DB.BAK".
                If Not String.IsNullOrEmpty(sFileName) AndAlso sFileName.EndsWith(Me._sFileFilter) Then
                    objResult.Add(sFileName)
                End If
            End If

        Next
        Try
            objNetReader.Close()
            objNetResponse.Close()
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try

        objNetReader = Nothing
        objNetResponse = Nothing
        objNetRequest = Nothing
        sErr = ""
        Return True
    End Function
    ''' <summary>
    ''' Builds the file URL from the server, the directory and the trimmed name, adding '/' where it
    ''' is missing. A directory of "in" and a file "a.bak" give a URL ending in "/in/a.bak". The
    ''' transfer itself is delegated to DownloadFile.
    ''' </summary>
    Private Function DownloadFTP(ByVal sFileSource As String, ByVal sFileDest As String, ByRef sErr As String) As Boolean
        ' An empty name is rejected before any request is made.
        If String.IsNullOrEmpty(sFileSource) Then
            sErr = "File  errato o mancante."
            Return False
        End If
        Dim sFullServerPath As String = Me._sFTPServer
        If Not sFullServerPath.EndsWith("/") Then sFullServerPath = sFullServerPath + "/"
        sFullServerPath = sFullServerPath + Me._sFTPDirectory

        If Not sFullServerPath.EndsWith("/") Then sFullServerPath = sFullServerPath + "/"
        sFullServerPath = sFullServerPath + sFileSource.Trim

        Dim objNetRequest As FtpWebRequest = WebRequest.Create(sFullServerPath)
        objNetRequest.KeepAlive = True
        objNetRequest.UsePassive = True
        objNetRequest.UseBinary = True
        objNetRequest.Method = WebRequestMethods.Ftp.DownloadFile
        objNetRequest.Credentials = New NetworkCredential(Me._sFTPUser, Me._sFTPPassword)
        objNetRequest.Timeout = -1
        If Me.DownloadFile(objNetRequest, sFileSource, sFileDest.Trim, sErr) = False Then
            Return False
        End If
        objNetRequest = Nothing
        sErr = ""

        Try
            Dim objNetRequestClean As FtpWebRequest = WebRequest.Create(sFullServerPath)
            objNetRequestClean.Method = "DELE"
            objNetRequestClean.Credentials = New NetworkCredential(Me._sFTPUser, Me._sFTPPassword)
            objNetRequestClean.Timeout = -1
            Dim objNetResponse As FtpWebResponse = Nothing
            Try
                objNetResponse = objNetRequest.GetResponse

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

        Return True
    End Function
    ''' <summary>
    ''' Streams the FTP response into sFileDest, overwriting any existing file. Each failure closes
    ''' whatever has been opened so far and returns the exception message in sErr.
    ''' </summary>
    Private Function DownloadFile(ByRef request As FtpWebRequest, ByVal sFileSource As String, ByVal sFileDest As String, ByRef sErr As String) As Boolean
        Application.DoEvents()
        If request Is Nothing Then Return False
        Dim objNetResponse As Net.FtpWebResponse = Nothing
        Try
            objNetResponse = request.GetResponse()
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        Dim IncomingStream As Stream = Nothing ' Recupera lo stream della risposta.
        Try
            IncomingStream = objNetResponse.GetResponseStream()
        Catch ex As Exception
            objNetResponse.Close()
            sErr = ex.Message
            Return False
        End Try

        Dim OutFileStream As FileStream = Nothing
        Try
            OutFileStream = New FileStream(sFileDest, FileMode.Create)
        Catch ex As Exception
            IncomingStream.Close()
            objNetResponse.Close()
            sErr = ex.Message
            Return False
        End Try

        ' In VB the array bound is the upper index, so the buffer holds PublicVariabili.VarSizeFtp
        ' plus one bytes.
        Dim buffer(PublicVariabili.VarSizeFtp) As Byte
        Dim iBytesRead As Integer = 0
        ' The loop ends when Read returns 0. That last pass writes zero bytes, which leaves the
        ' file unchanged.
        Do
            Try
                iBytesRead = IncomingStream.Read(buffer, 0, buffer.Length)
            Catch ex As Exception
                OutFileStream.Close()
                Try
                    IncomingStream.Close()
                Catch ex2 As Exception

                End Try
                objNetResponse.Close()
                sErr = ex.Message
                Return False
            End Try
            Try
                OutFileStream.Write(buffer, 0, iBytesRead) ' Scrive.
            Catch ex As Exception
                OutFileStream.Close()
                Try
                    IncomingStream.Close()
                Catch ex2 As Exception

                End Try
                objNetResponse.Close()
                sErr = ex.Message
                Return False
            End Try
        Loop While iBytesRead <> 0 ' Ripete fino alla fine dello stream.
        OutFileStream.Flush()
        OutFileStream.Close()
        IncomingStream.Close()
        objNetResponse.Close()
        ' The counter and code 7 refresh the "Scaricati k di N" text after each completed file.
        Me.m_iTotalFilesDownloaded += 1
        Me.BackgroundWorkerMain.ReportProgress(7)
        sErr = ""
        Return True
    End Function



End Class
