' Runs a wizard that fetches one branch's database backup from an FTP directory and restores it
' into SQL Server as a separate database. On load, the branch list is read from
' Tbl_DecodificaFiliali into a drop-down. Choosing a branch lists that branch's zip files on the
' server and preselects the last name listed; FormSelBckFtp lets the user pick another. Pressing
' the finish button on the run page starts a background worker that sizes, downloads,
' decompresses, copies and restores the file. It reports each stage as a progress code that moves
' a status grid row by row. The caller reads the outcome from Esito and Result once the form has
' closed.
Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports TenTec.Windows.iGridLib
Imports System.IO
Imports System.Net

Public Class FormScaricaDB

    ''' <summary>
    ''' Set to True only in RunWorkerCompleted when the worker ends without cancel or error; cancel
    ''' and failure leave or set it False.
    ''' </summary>
    Private m_bEsito As Boolean = False
    ''' <summary>
    ''' Decides what the finish button does: "RUNSYNC" is set when the run page is entered, and
    ''' "SYNCCOMPLETED" is set as soon as the worker is started, so any later press closes the form.
    ''' </summary>
    Private m_sCurrentOp As String = String.Empty
    ''' <summary>
    ''' Holds the error text written by the worker or the cancel message. PanelExError_Click treats
    ''' an empty value as success.
    ''' </summary>
    Private m_sResult As String = String.Empty
    Private m_SqlManage As SqlManage
    Private m_sServer As String = String.Empty
    Private m_sDatabase As String = String.Empty
    Private m_sUsername As String = String.Empty
    Private m_sPassword As String = String.Empty
    Private m_sPathRestore As String = String.Empty
    Private m_objExportData As New DataSet
    ''' <summary>
    ''' Index of the grid row that the progress codes update. DoWork resets it to 0, code 2 advances
    ''' it, and RunWorkerCompleted marks the row it points to as failed.
    ''' </summary>
    Private m_iCurrentRow As Integer = -1
    Private m_sResultDb As String = String.Empty
    Private m_sResultZip As String = String.Empty
    Private m_sFTPServer As String = String.Empty
    Private m_sFTPDirectory As String = String.Empty
    Private m_sFTPUser As String = String.Empty
    Private m_sFTPPassword As String = String.Empty
    ''' <summary>
    ''' Written by the worker during the download and read on the UI thread by progress code 7 to
    ''' show "downloaded of total".
    ''' </summary>
    Private m_iTotalSizeDownloaded As Long = 0
    Private m_iTotalSize As Long = 0
    Private m_sNomeMaster As String = String.Empty
    Private m_sNomeFiliale As String = String.Empty
    Private m_dateStart As Date
    ''' <summary>
    ''' Copied from the branch button's Tag when the run starts. RunRestoreFiliale appends it to the
    ''' restored database name and file names.
    ''' </summary>
    Private m_sCodiceFiliale As String = String.Empty
    ''' <summary>
    ''' File names from the last FTP listing for the selected branch, in the order the server
    ''' returned them. The last entry is the default backup, and the whole list is handed to
    ''' FormSelBckFtp.
    ''' </summary>
    Private m_SourceFiles As New List(Of String)


#Region "Public properties"
    Public ReadOnly Property Esito() As Boolean
        Get
            Return Me.m_bEsito
        End Get
    End Property
    Public ReadOnly Property Result() As String
        Get
            Return Me.m_sResult
        End Get
    End Property
#End Region


#Region "Costruttori"
    ''' <summary>
    ''' Leaves the SQL helper and the FTP settings unset. LoadFiliali calls m_SqlManage on Load, so
    ''' only the parametrised constructor produces a form that can load branches.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the connection and path settings. Server and directory are later joined with "/" to
    ''' build every FTP URL, and sPathRestore is the folder the decompressed backup is copied into
    ''' before the restore.
    ''' </summary>
    Public Sub New(ByVal objSqlManage As SqlManage, ByVal sNomeMaster As String, ByVal sNomeFiliale As String, ByVal sFTPServer As String, ByVal sFTPDirectory As String, ByVal sFTPUser As String, ByVal sFTPPassword As String, ByVal sPathRestore As String)
        Me.InitializeComponent()
        Me.m_sNomeMaster = sNomeMaster
        Me.m_sNomeFiliale = sNomeFiliale
        Me.m_sFTPServer = sFTPServer
        Me.m_sFTPDirectory = sFTPDirectory
        Me.m_sFTPUser = sFTPUser
        Me.m_sFTPPassword = sFTPPassword
        Me.m_SqlManage = objSqlManage
        Me.m_sPathRestore = sPathRestore
    End Sub
#End Region

    ''' <summary>
    ''' Fills the branch drop-down before the user reaches the branch page.
    ''' </summary>
    Private Sub FormScaricaDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LoadFiliali()
    End Sub

    Private Sub FormScaricaDB_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub FormScaricaDB_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim sErr As String = String.Empty

        Me.Focus()
    End Sub

    ''' <summary>
    ''' Reacts to leaving a page, keyed on the old page's upper-cased name, so the checks depend on
    ''' the designer names of the wizard pages.
    ''' </summary>
    Private Sub WizardMain_WizardPageChanging(ByVal sender As Object, ByVal e As WizardCancelPageChangeEventArgs) Handles WizardMain.WizardPageChanging

        Dim sOldPage As String = e.OldPage.Name.ToUpper

        Select Case sOldPage
            Case "WIZARDPAGEWELCOME"
                ' Entering the branch page from the welcome page replays a click on
                ' ButtonItemNoSel. This copies that entry's text and tag onto the branch button
                ' and empties the chosen backup and file list.
                If e.NewPage.Name.ToUpper = "WIZARDPAGEFILIALE" Then
                    Me.ButtonItemFiliale_Click(ButtonItemNoSel, New System.EventArgs)
                End If
                Exit Select

            Case "WIZARDPAGEFILIALE"

                ' Moving to the run page is blocked when no backup is chosen. Otherwise the grid
                ' is reset and the finish button becomes the start button for the run.
                If e.NewPage.Name.ToUpper = "WIZARDPAGERUN" Then
                    If Me.ValidateFiliale = False Then
                        e.Cancel = True
                        Exit Sub
                    End If

                    Me.ClearGrid()

                    Me.m_sCurrentOp = "RUNSYNC"
                    Me.m_sResult = String.Empty
                    Me.PanelExError.Visible = False
                    Me.WizardPageRun.CancelButtonVisible = eWizardButtonState.False
                    Me.WizardPageRun.FinishButtonEnabled = eWizardButtonState.True
                    Me.WizardMain.FinishButtonText = "Avvia"
                End If

        End Select


    End Sub

    ''' <summary>
    ''' The same button starts and ends the run, chosen by m_sCurrentOp. After a failed run the
    ''' button is re-enabled, but the state is already "SYNCCOMPLETED", so pressing it closes the
    ''' form.
    ''' </summary>
    Private Sub WizardMain_FinishButtonClick(ByVal sender As Object, ByVal e As CancelEventArgs) Handles WizardMain.FinishButtonClick

        Dim sCurrentOp As String = Me.m_sCurrentOp.ToUpper

        Select Case sCurrentOp
            Case "RUNSYNC"
                Me.m_sCurrentOp = "SYNCCOMPLETED"
                Me.m_dateStart = Date.Now
                ' Shows the zero elapsed time at once instead of waiting for the first timer tick.
                Me.CalcolaTempoTrascorso()

                Me.TimerWait.Enabled = True

                Me.m_sCodiceFiliale = String.Empty
                Try
                    ' If the Tag is Nothing, ToString throws and the code stays empty. The
                    ' restored names then end with a bare "_", e.g. "DB_".
                    Me.m_sCodiceFiliale = Me.ButtonXFiliale.Tag.ToString
                Catch ex As Exception

                End Try

                Dim sSourceFile As String = String.Empty
                Try
                    ' The Tag holds the full backup file name set by LoadRiferimentoFiliale.
                    ' ValidateFiliale has already checked that it is non-empty.
                    sSourceFile = Me.TextBoxXSource.Tag.ToString
                Catch ex As Exception

                End Try

                ' Disabled before starting, so the worker cannot be started a second time while it
                ' is busy.
                Me.WizardPageRun.FinishButtonEnabled = eWizardButtonState.False
                Me.BackgroundWorkerMain.RunWorkerAsync(sSourceFile)

            Case "SYNCCOMPLETED"
                Me.Close()
        End Select


    End Sub

    ''' <summary>
    ''' Records the cancel as a failure with a message the caller can read through Result.
    ''' </summary>
    Private Sub WizardMain_CancelButtonClick(ByVal sender As Object, ByVal e As CancelEventArgs) Handles WizardMain.CancelButtonClick
        Me.m_bEsito = False
        Me.m_sResult = "Procedua annullata dall'utente."
        Me.Close()
    End Sub

    Private Sub PanelExOpenDb_Click(ByVal sender As Object, ByVal e As EventArgs)
        If String.IsNullOrEmpty(Me.m_sResultDb) Then
            MessageBox.Show("File di pubblicazione errato o mancante.", "Pubblica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If FileIO.FileSystem.FileExists(Me.m_sResultDb) = False Then
            MessageBox.Show("File di pubblicazione errato o mancante.", "Pubblica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim myProcess As New Process()
        myProcess.StartInfo.FileName = Me.m_sResultDb
        myProcess.Start()
        myProcess.WaitForExit()

    End Sub

    Private Sub PanelExReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PanelExReport.Click

    End Sub

    ''' <summary>
    ''' Shows the stored error text, or a success message when none is stored. A double-click on the
    ''' grid also lands here.
    ''' </summary>
    Private Sub PanelExError_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PanelExError.Click
        If String.IsNullOrEmpty(Me.m_sResult) = False Then
            MessageBox.Show(Me.m_sResult, "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Pubblicazione completata con successo.", "Pubblica Backup Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer while the label is rebuilt, then restarts it. TimerWait_Tick and
    ''' FinishButtonClick are the only places that call CalcolaTempoTrascorso.
    ''' </summary>
    Private Sub TimerWait_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWait.Tick
        Me.TimerWait.Enabled = False
        Me.CalcolaTempoTrascorso()
        Me.TimerWait.Enabled = True
    End Sub

    ''' <summary>
    ''' Formats the time since m_dateStart as days:hours:minutes:seconds inside bold label markup.
    ''' For example, 1 h 2 min 5 s gives "00:01:02:05". Days above 99 simply print with more digits.
    ''' </summary>
    Private Sub CalcolaTempoTrascorso()
        Dim ts As TimeSpan = Date.Now.Subtract(Me.m_dateStart)
        Me.LabelXWait.Text = "Tempo trascorso: <b>"


        Me.LabelXWait.Text &= ts.Days.ToString("00")
        Me.LabelXWait.Text &= ":"
        Me.LabelXWait.Text &= ts.Hours.ToString("00")
        Me.LabelXWait.Text &= ":"
        Me.LabelXWait.Text &= ts.Minutes.ToString("00")
        Me.LabelXWait.Text &= ":"
        Me.LabelXWait.Text &= ts.Seconds.ToString("00")
        Me.LabelXWait.Text &= "</b>"

    End Sub

    Private Sub IGridMain_CellDoubleClick(ByVal sender As Object, ByVal e As iGCellDoubleClickEventArgs) Handles IGridMain.CellDoubleClick
        Me.PanelExError_Click(Me.PanelExError, New System.EventArgs)
    End Sub
    ''' <summary>
    ''' Keeps the rows, which act as the fixed stage lines of the run. It clears the icon in column
    ''' 0 and the text in column 2 of each row.
    ''' </summary>
    Private Sub ClearGrid()
        For Each oRow As iGRow In Me.IGridMain.Rows
            oRow.Cells(0).ImageIndex = -1
            oRow.Cells(2).Value = String.Empty
        Next
    End Sub
#Region "Gestione Filiali"
    ''' <summary>
    ''' Repeatedly takes the first sub-item and removes it unless its name is BUTTONITEMNOSEL,
    ''' stopping once one sub-item remains. This clears the branches loaded earlier before
    ''' LoadFiliali adds them again.
    ''' </summary>
    Private Sub ClearFilialeItems()
        Dim oItem As ButtonItem

        Do
            Try
                oItem = ButtonXFiliale.SubItems(0)
            Catch ex As Exception

            End Try
            Select Case oItem.Name.ToUpper
                Case "BUTTONITEMNOSEL"
                Case Else
                    Try
                        ButtonXFiliale.SubItems.Remove(oItem)
                    Catch ex As Exception
                    End Try
            End Select
        Loop While ButtonXFiliale.SubItems.Count > 1

        Me.ButtonXFiliale.Refresh()

    End Sub

    ''' <summary>
    ''' Rebuilds the drop-down from Tbl_DecodificaFiliali ordered by name. Each row becomes a
    ''' sub-item named "ButtonItem_&lt;id&gt;", showing the name, carrying the branch code in Tag
    ''' and wired to ButtonItemFiliale_Click. A query error is shown in a message box and returns
    ''' False.
    ''' </summary>
    Private Function LoadFiliali() As Boolean
        Me.ClearFilialeItems()

        Dim sSql As String

        sSql = "SELECT * "
        sSql &= "FROM Tbl_DecodificaFiliali "
        sSql &= "ORDER BY NomeFiliale "

        Dim sErr As String = String.Empty
        Dim objReaders As New DataSet

        If Me.m_SqlManage.ExecQuery(sSql, objReaders, "Tbl_DecodificaFiliali_Query", sErr) = False Then
            MessageBox.Show(sErr, "Scarico Filiale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Dim oTableData As DataTable = Nothing


        Try
            oTableData = objReaders.Tables("Tbl_DecodificaFiliali_Query")
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try

        ' An empty table is not an error; the drop-down then keeps only the entries
        ' ClearFilialeItems left.
        If oTableData.Rows.Count <= 0 Then
            Return True
        End If

        For Each oRow As DataRow In oTableData.Rows
            Dim iIdFiliale As Integer = 0
            Try
                ' A missing or non-numeric id leaves 0, and that row is then skipped by the check
                ' below.
                iIdFiliale = Convert.ToInt32(oRow.Item("id"))
            Catch ex As Exception

            End Try
            Dim sNomeFiliale As String = String.Empty
            Try
                sNomeFiliale = oRow.Item("NomeFiliale").ToString
            Catch ex As Exception

            End Try
            Dim sCodFiliale As String = String.Empty
            Try
                sCodFiliale = oRow.Item("CodiceFiliale").ToString
            Catch ex As Exception

            End Try
            If iIdFiliale > 0 Then
                Dim oItem As New ButtonItem("ButtonItem_" & iIdFiliale.ToString, sNomeFiliale)
                oItem.Tag = sCodFiliale
                AddHandler oItem.Click, AddressOf ButtonItemFiliale_Click
                ButtonXFiliale.SubItems.Add(oItem)
            End If

        Next

        Return True

    End Function


    Private Function GetFileSize(ByVal sFilename As String, ByRef iSize As Long) As Boolean
        Dim sFileSource As String
        Dim sDirFtp As String

        sFileSource = m_sFTPServer
        If sFileSource.EndsWith("/") = False Then sFileSource &= "/"
        sFileSource &= m_sFTPDirectory
        sDirFtp = sFileSource
        If sFileSource.EndsWith("/") = False Then sFileSource &= "/"
        sFileSource &= sFilename.Trim

        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(sFileSource), FtpWebRequest)
        request.Method = WebRequestMethods.Ftp.GetFileSize
        request.Credentials = New NetworkCredential(m_sFTPUser, m_sFTPPassword)
        request.Timeout = -1
        Dim response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
        Try
            ' ContentLength is a Long, so a file above 2 GB keeps its size.
            iSize = response.ContentLength
        Catch ex As Exception
            Return False
        Finally
            response.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Shows a readable label for a backup name and stores the full name in the Tag for the run.
    ''' The name is split on "_": the fourth field is shown as xx/xx/rest, and the first six
    ''' characters of the fifth field as xx:xx:xx. For example, "A_B_C_11223333_445566.zip" gives
    ''' "Backup del 11/22/3333 44:55:66". A missing or short field drops that part, leaving just
    ''' "Backup".
    ''' </summary>
    Private Function LoadRiferimentoFiliale(ByVal sFilename As String) As Boolean
        If String.IsNullOrEmpty(sFilename) Then
            Return False
        End If

        Dim aCampi As String() = sFilename.Split("_"c)
        Dim sDataBckp As String = String.Empty
        Try
            sDataBckp = aCampi(3).Substring(0, 2) & "/" & aCampi(3).Substring(2, 2) & "/" & aCampi(3).Substring(4)
        Catch ex As Exception

        End Try
        Dim sOra As String = String.Empty
        Try
            sOra = aCampi(4).Substring(0, 2) & ":" & aCampi(4).Substring(2, 2) & ":" & aCampi(4).Substring(4, 2)
        Catch ex As Exception

        End Try
        Dim sTesto As String = "Backup"
        If String.IsNullOrEmpty(sDataBckp) = False Then
            If String.IsNullOrEmpty(sTesto) = False Then sTesto &= " "
            sTesto &= "del "
            sTesto &= sDataBckp
        End If
        If String.IsNullOrEmpty(sOra) = False Then
            If String.IsNullOrEmpty(sTesto) = False Then sTesto &= " "
            sTesto &= sOra
        End If

        Me.TextBoxXSource.Text = sTesto
        Me.TextBoxXSource.Tag = sFilename

        Return True

    End Function

    ''' <summary>
    ''' Handles both real branch entries and the replayed ButtonItemNoSel click. It copies text and
    ''' code onto the branch button, clears the previous backup, lists the branch's files on FTP and
    ''' preselects the last listed name.
    ''' </summary>
    Private Sub ButtonItemFiliale_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Assumes the sender is a ButtonItem; the implicit cast throws for any other type.
        Dim oItem As ButtonItem = sender

        Me.ButtonXFiliale.Text = oItem.Text
        Me.ButtonXFiliale.Tag = oItem.Tag
        Me.TextBoxXSource.Text = String.Empty
        Me.TextBoxXSource.Tag = Nothing
        Me.m_SourceFiles.Clear()

        Dim sCodiceFiliale As String = String.Empty
        Try
            sCodiceFiliale = oItem.Tag.ToString
        Catch ex As Exception

        End Try

        ' An empty code, as for an entry without a Tag, skips the FTP listing and leaves no backup
        ' selected.
        If String.IsNullOrEmpty(sCodiceFiliale) = False Then

            Me.Cursor = Cursors.WaitCursor
            Dim bFtpOk As Boolean = False
            Try
                bFtpOk = LoadFtpFiles(sCodiceFiliale)
            Catch ex As Exception
                ' A failed listing is reported here and leaves bFtpOk False, so the source box
                ' stays empty and ValidateFiliale will block the run.
                MessageBox.Show(ex.Message, "Scarico Filiale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            If bFtpOk = True Then
                Dim sLastFilename As String = String.Empty
                Try
                    ' With an empty list the index is -1, the lookup throws and the name stays
                    ' empty. LoadRiferimentoFiliale then returns False without touching the source
                    ' box.
                    sLastFilename = m_SourceFiles.Item(Me.m_SourceFiles.Count - 1)
                Catch ex As Exception

                End Try

                LoadRiferimentoFiliale(sLastFilename)
            End If

            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Function LoadFtpFiles(ByVal sCodiceFiliale As String) As Boolean

        Dim sFileSource As String
        Dim sDirFtp As String

        sFileSource = m_sFTPServer
        If sFileSource.EndsWith("/") = False Then sFileSource &= "/"
        sFileSource &= m_sFTPDirectory
        sDirFtp = sFileSource
        If sFileSource.EndsWith("/") = False Then sFileSource &= "/"
        sFileSource &= "*" & sCodiceFiliale & "_*.zip"

        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(sFileSource), FtpWebRequest)
        request.Method = WebRequestMethods.Ftp.ListDirectory
        request.Credentials = New NetworkCredential(m_sFTPUser, m_sFTPPassword)
        request.Timeout = -1
        Dim response As FtpWebResponse = DirectCast(request.GetResponse(), FtpWebResponse)
        Dim streamReader As New StreamReader(response.GetResponseStream())

        Dim sElencoFile As String
        Try
            sElencoFile = streamReader.ReadToEnd()
        Finally
            streamReader.Close()
            response.Close()
        End Try
        Dim aElencoFile As String() = sElencoFile.Split(Environment.NewLine)
        m_SourceFiles.Clear()
        For Each oItem As String In aElencoFile
            If String.IsNullOrEmpty(oItem.Trim) = False Then
                ' Entries are stored untrimmed. GetFileSize, DownloadFTP and the destination path
                ' in DoWork trim the name before use.
                m_SourceFiles.Add(oItem)
            End If
        Next

        Return True

    End Function
#End Region

    ''' <summary>
    ''' Lets the user choose among the listed backups. Only a confirmed choice (Esito True) replaces
    ''' the current one, using the chooser's Result as the file name.
    ''' </summary>
    Private Sub ButtonSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSfoglia.Click
        Dim oForm As New FormSelBckFtp(m_SourceFiles)
        oForm.ShowDialog()
        Dim bEsito As Boolean = oForm.Esito
        Dim sRes As String = oForm.Result
        oForm.Dispose()
        oForm = Nothing

        If bEsito Then
            LoadRiferimentoFiliale(sRes)
        End If

    End Sub

    ''' <summary>
    ''' Reads the chosen backup name from the source box's Tag. A Nothing Tag throws inside
    ''' ToString, leaves the name empty and fails validation, which cancels the page change.
    ''' </summary>
    Private Function ValidateFiliale() As Boolean
        Dim sFileBackup As String = String.Empty
        Try
            sFileBackup = Me.TextBoxXSource.Tag.ToString
        Catch ex As Exception

        End Try
        If String.IsNullOrEmpty(sFileBackup) Then
            MessageBox.Show("Nessun backup selezionato.")
            Return False
        End If

        Return True

    End Function



    ''' <summary>
    ''' Runs on the worker thread in three grid stages: row 0 for the download, row 1 for
    ''' decompression, and row 2 for the copy, restore and clean-up. Code 1 marks the current row
    ''' running and code 2 marks it done and moves on. Any failure sets e.Cancel and m_sResult and
    ''' exits, so RunWorkerCompleted marks the row still pointed at as failed.
    ''' </summary>
    Private Sub BackgroundWorkerMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerMain.DoWork
        Dim sErr As String = String.Empty

        Me.m_iCurrentRow = 0
        Me.BackgroundWorkerMain.ReportProgress(1)


        ' The argument is the backup file name passed by RunWorkerAsync in FinishButtonClick.
        Dim sFileSource As String = e.Argument.ToString
        Dim sPathDest As String = ""
        If sPathDest.EndsWith("\") = False Then sPathDest &= "\"
        sPathDest &= "CalriRia\SqlBackup\ScaricaDb\"
        ' The file name is appended directly to this folder, so PublicVariabili.VarPathScaricaDb
        ' must end with a path separator.
        sPathDest = PublicVariabili.VarPathScaricaDb

        Try
            ' Folder creation errors are ignored; a folder that cannot be used makes the file
            ' creation in DownloadFile fail instead.
            FileIO.FileSystem.CreateDirectory(sPathDest)
        Catch ex As Exception

        End Try

        Dim sFileDest As String = sPathDest & sFileSource.Trim

        m_iTotalSizeDownloaded = 0
        m_iTotalSize = 0
        ' The size is read first so that progress code 7 can show bytes received against the
        ' total.
        If GetFileSize(sFileSource, m_iTotalSize) = False Then
            e.Cancel = True
            Me.m_sResult = "Errore durante il caricamento dati da ftp"
            Exit Sub
        End If

        If Me.DownloadFTP(sFileSource, sFileDest, sErr) = False Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If
        Me.BackgroundWorkerMain.ReportProgress(2)

        'dopo aver scaricato il file compresso
        'decompressione file
        Me.BackgroundWorkerMain.ReportProgress(1)

        ' Drops the last four characters to name the decompressed file, e.g. "D:\dl\a_b.zip"
        ' becomes "D:\dl\a_b". This relies on a four-character extension.
        Dim sFileDecomp As String = sFileDest.Substring(0, sFileDest.Length - 4)

        If Me.RunUnzip(sFileDest, sFileDecomp, sErr) = False Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If
        Me.BackgroundWorkerMain.ReportProgress(2)

        'effettuo la copia nel percorso fisico
        Me.BackgroundWorkerMain.ReportProgress(1)


        ' The restore path is m_sPathRestore plus the decompressed file name. The copy writes to
        ' the path PercorsoLocale returns for it, while RunRestoreFiliale passes sFileRestore
        ' itself to the server in the RESTORE statement.
        Dim sNomeFile As String = FileIO.FileSystem.GetFileInfo(sFileDecomp).Name
        Dim sFileRestore As String = m_sPathRestore
        If sFileRestore.EndsWith("\") = False Then sFileRestore &= "\"
        sFileRestore &= sNomeFile

        Try
            ' True overwrites a file of the same name left by an earlier run.
            FileIO.FileSystem.CopyFile(sFileDecomp, PercorsoLocale(sFileRestore), True)
        Catch ex As Exception
            e.Cancel = True
            Me.m_sResult = ex.Message
            Exit Sub
        End Try

        If Me.RunRestoreFiliale(sFileRestore, sErr) = False Then
            e.Cancel = True
            Me.m_sResult = sErr
            Exit Sub
        End If


        ' Both temporary files are deleted only after a successful restore; any earlier failure
        ' leaves them in the download folder. Delete errors are ignored.
        Try
            FileIO.FileSystem.DeleteFile(sFileDecomp)
        Catch ex As Exception

        End Try
        Try
            FileIO.FileSystem.DeleteFile(sFileDest)
        Catch ex As Exception

        End Try

        ' Code 2 completes the third row, and code 8 turns the finish button into the close
        ' button.
        Me.BackgroundWorkerMain.ReportProgress(2)

        Me.BackgroundWorkerMain.ReportProgress(8)

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, and the values are stage codes rather than percentages. Codes 1 and 7
    ''' set image index 3, code 2 sets index 2 and advances the row, and code 8 switches the wizard
    ''' buttons. The cells are addressed by the column keys ICONA, RISULTATO and ERRORE.
    ''' </summary>
    Private Sub BackgroundWorkerMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerMain.ProgressChanged
        If e.ProgressPercentage = 1 Then
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            Me.IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "In corso..."
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
        End If
        If e.ProgressPercentage = 2 Then
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 2
            Me.IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Operazione completata."
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
            m_iCurrentRow += 1
        End If
        ' Sent after every buffer written in DownloadFile, so the download row keeps updating its
        ' byte count without advancing.
        If e.ProgressPercentage = 7 Then
            Dim sRisultato As String = m_iTotalSizeDownloaded.ToString & " su " & m_iTotalSize.ToString & " bytes"
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 3
            Me.IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Scaricati " & sRisultato
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = ""
            Me.IGridMain.Refresh()
        End If
        If e.ProgressPercentage = 8 Then
            Me.WizardPageRun.CancelButtonVisible = eWizardButtonState.False
            Me.WizardPageRun.FinishButtonEnabled = eWizardButtonState.True
            Me.WizardMain.FinishButtonText = "Chiudi"
        End If
    End Sub

    ''' <summary>
    ''' Stops the elapsed-time timer. An unhandled worker exception is copied into m_sResult, so the
    ''' failed row and the error panel show either that message or the one DoWork stored before
    ''' cancelling.
    ''' </summary>
    Private Sub BackgroundWorkerMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerMain.RunWorkerCompleted
        Me.TimerWait.Enabled = False

        If e.Error IsNot Nothing Then Me.m_sResult = e.Error.Message

        If e.Cancelled OrElse e.Error IsNot Nothing Then
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ICONA").ImageIndex = 0
            Me.IGridMain.Rows(m_iCurrentRow).Cells("RISULTATO").Value = "Operazione fallita."
            Me.IGridMain.Rows(m_iCurrentRow).Cells("ERRORE").Value = Me.m_sResult
            Me.IGridMain.Refresh()
            Me.PanelExError.Visible = True

            Me.m_bEsito = False

            ' Re-enabled so the user can leave; m_sCurrentOp is already "SYNCCOMPLETED", so the
            ' press closes the form.
            Me.WizardPageRun.FinishButtonEnabled = eWizardButtonState.True

        Else
            MessageBox.Show("Operazione conclusa con successo", "Scarico Filiale", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.m_bEsito = True

            ' On success the back button is hidden, so the user cannot return to the branch page
            ' and start another run from this form.
            Me.WizardPageRun.BackButtonVisible = eWizardButtonState.False
            Me.WizardPageRun.FinishButtonEnabled = eWizardButtonState.True
        End If

    End Sub


    ''' <summary>
    ''' Restores the backup file under a new name so it sits beside existing databases. The
    ''' upper-cased logical data name gets "_" + branch code with dots turned into underscores. Each
    ''' physical name loses its last four characters and gets "_" + code plus ".mdf" or ".ldf". For
    ''' example, logical "Gest.Db" and code "07" give "GEST_DB_07", and "D:\Data\Gest.mdf" becomes
    ''' "D:\Data\Gest_07.mdf".
    ''' </summary>
    Private Function RunRestoreFiliale(ByVal sFileBackup As String, ByRef sErr As String) As Boolean

        Dim objReader As New DataSet

        Dim sQuery As String
        If String.IsNullOrEmpty(sFileBackup) Then
            sErr = "Nessun file di backup specificato. Impossibile procedere con il restore."
            Return False
        End If


        Dim sLogicalNameDb As String = String.Empty
        Dim sPhysicalNameDb As String = String.Empty
        Dim sLogicalNameLog As String = String.Empty
        Dim sPhysicalNameLog As String = String.Empty


        If Me.GetRestoreDetails(sFileBackup, sLogicalNameDb, sPhysicalNameDb, sLogicalNameLog, sPhysicalNameLog, sErr) = False Then Return False


        Dim sNewNameDb As String = sLogicalNameDb.ToUpper & "_" & Me.m_sCodiceFiliale

        sNewNameDb = sNewNameDb.Replace(".", "_")

        Dim sNewNameMDF As String = sPhysicalNameDb.Substring(0, sPhysicalNameDb.Length - 4) & "_" & Me.m_sCodiceFiliale & ".mdf"
        Dim sNewNameLDF As String = sPhysicalNameLog.Substring(0, sPhysicalNameLog.Length - 4) & "_" & Me.m_sCodiceFiliale & ".ldf"

        ' Bracket and quote characters are doubled so the names and paths stay inside their
        ' delimiters in the statement text.
        sQuery = "RESTORE DATABASE [" & sNewNameDb.Replace("]", "]]") & "] "
        sQuery &= "FROM DISK = '" & sFileBackup.Replace("'", "''") & "' "
        sQuery &= "WITH MOVE '" & sLogicalNameDb.Replace("'", "''") & "' TO '" & sNewNameMDF.Replace("'", "''") & "', "
        sQuery &= "MOVE '" & sLogicalNameLog.Replace("'", "''") & "' TO '" & sNewNameLDF.Replace("'", "''") & "' "
        If Me.m_SqlManage.ExecQuery(sQuery, objReader, "RestoreCloneQuery", sErr) = False Then
            Return False
        End If
        sErr = ""
        Return True

    End Function
    ''' <summary>
    ''' Runs RESTORE FILELISTONLY and takes the first returned row as the data file and the second
    ''' as the log file, in the order the server lists them. A missing row throws, is caught and
    ''' leaves the row Nothing. The following field read then fails and returns the specific error
    ''' message for that field.
    ''' </summary>
    Private Function GetRestoreDetails(ByVal sFileBackup As String, ByRef sLogicalNameDb As String, ByRef sPhysicalNameDb As String, ByRef sLogicalNameLog As String, ByRef sPhysicalNameLog As String, ByRef sErr As String) As Boolean

        Dim objReaderRestore As DataSet

        Dim oRowDb, oRowLog As DataRow

        Dim sQuery As String

        sQuery = "RESTORE FILELISTONLY "
        sQuery &= "FROM DISK = '" & sFileBackup.Replace("'", "''") & "' "

        objReaderRestore = New DataSet
        If Me.m_SqlManage.ExecQuery(sQuery, objReaderRestore, "GetRestoreDetails", sErr) = False Then
            Return False
        End If

        Try
            oRowDb = objReaderRestore.Tables("GetRestoreDetails").Rows(0)
        Catch ex As Exception

        End Try


        sLogicalNameDb = ""
        Try
            sLogicalNameDb = oRowDb.Item("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Db"
            Return False
        End Try
        sPhysicalNameDb = ""
        Try
            sPhysicalNameDb = oRowDb.Item("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Db"
            Return False
        End Try

        'lettura dati del log
        Try
            oRowLog = objReaderRestore.Tables("GetRestoreDetails").Rows(1)
        Catch ex As Exception

        End Try


        sLogicalNameLog = ""
        Try
            sLogicalNameLog = oRowLog.Item("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Log"
            Return False
        End Try
        sPhysicalNameLog = ""
        Try
            sPhysicalNameLog = oRowLog.Item("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Log"
            Return False
        End Try

        sErr = ""
        Return True

    End Function
    ''' <summary>
    ''' Decompresses sFileZip as a GZip stream into sFileDest, creating or overwriting it. Only
    ''' ApplicationException is caught here. Any other exception still passes through Finally, which
    ''' closes the streams, and then reaches RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Function RunUnzip(ByVal sFileZip As String, ByRef sFileDest As String, ByRef sErr As String) As Boolean
        If String.IsNullOrEmpty(sFileZip) Then
            sErr = "File compresso errato o mancante."
            Return False
        End If
        If FileIO.FileSystem.FileExists(sFileZip) = False Then
            sErr = "File compresso errato o mancante."
            Return False
        End If


        Dim fs As FileStream = Nothing
        Dim fsDec As FileStream = Nothing
        Dim gzStream As System.IO.Compression.GZipStream = Nothing
        Dim blnOk As Boolean = True

        Try
            fs = New FileStream(sFileZip, System.IO.FileMode.Open)
            ' leaveOpen is True, so the underlying file stream is closed separately in Finally
            ' rather than through the GZip stream.
            gzStream = New System.IO.Compression.GZipStream(fs, System.IO.Compression.CompressionMode.Decompress, True)

            fsDec = New FileStream(sFileDest, System.IO.FileMode.Create)
            gzStream.CopyTo(fsDec)
            fsDec.Flush()


        Catch ex As System.ApplicationException
            sErr = ex.Message
            blnOk = False
        Finally
            'chiudo gli stram
            If Not (fs Is Nothing) Then
                fs.Close()
            End If

            If Not (gzStream Is Nothing) Then
                gzStream.Close()
            End If

            If Not (fsDec Is Nothing) Then
                fsDec.Close()
            End If
        End Try

        If blnOk = False Then
            Return False
        End If


        sErr = ""
        Return True
    End Function
    ''' <summary>
    ''' Builds the same server/directory/name URL as GetFileSize and prepares a binary, passive-mode
    ''' download with no timeout. The transfer itself is done by DownloadFile, whose error text is
    ''' passed back through sErr.
    ''' </summary>
    Private Function DownloadFTP(ByVal sFileSource As String, ByVal sFileDest As String, ByRef sErr As String) As Boolean


        If String.IsNullOrEmpty(sFileSource) Then
            sErr = "File di backup errato o mancante."
            Return False
        End If


        Dim sDirFtp As String
        Dim sUrl As String

        sDirFtp = Me.m_sFTPServer
        If sDirFtp.EndsWith("/") = False Then sDirFtp &= "/"
        sDirFtp &= Me.m_sFTPDirectory
        sUrl = sDirFtp
        If sUrl.EndsWith("/") = False Then sUrl &= "/"
        sUrl &= sFileSource.Trim

        Dim request As FtpWebRequest = DirectCast(WebRequest.Create(sUrl), FtpWebRequest)

        request.KeepAlive = True
        request.UsePassive = True
        request.UseBinary = True

        request.Method = WebRequestMethods.Ftp.DownloadFile
        request.Credentials = New NetworkCredential(Me.m_sFTPUser, Me.m_sFTPPassword)
        request.Timeout = -1

        If Me.DownloadFile(request, sFileSource, sFileDest.Trim, sErr) = False Then
            Return False
        End If

        request = Nothing

        sErr = ""

        Return True

    End Function
    ''' <summary>
    ''' Streams the FTP response into sFileDest, created or overwritten, in chunks. On each failure
    ''' it closes whatever was already opened and returns the exception message. Each pass adds the
    ''' bytes read to m_iTotalSizeDownloaded and sends progress code 7.
    ''' </summary>
    Private Function DownloadFile(ByRef request As FtpWebRequest, ByVal sFileSource As String, ByVal sFileDest As String, ByRef sErr As String) As Boolean

        System.Windows.Forms.Application.DoEvents()

        If request Is Nothing Then
            Return False
        End If

        Dim response As FtpWebResponse
        Try
            response = request.GetResponse()
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try

        Dim responseStream As Stream
        Try
            responseStream = response.GetResponseStream()
        Catch ex As Exception
            response.Close()
            sErr = ex.Message
            Return False
        End Try

        Dim writeStream As FileStream
        Try
            writeStream = New FileStream(sFileDest, FileMode.Create)
        Catch ex As Exception
            responseStream.Close()
            response.Close()
            sErr = ex.Message
            Return False
        End Try

        Dim Length As Integer = PublicVariabili.VarSizeFtp
        ' VB array bounds are inclusive, so the buffer holds VarSizeFtp + 1 bytes, e.g. 8193 for
        ' 8192.
        Dim buffer As [Byte]() = New [Byte](Length) {}
        Dim bytesRead As Int32 = 0

        ' The final pass reads 0 bytes, writes nothing and still sends one more code 7 before the
        ' loop ends.
        Do
            Try
                bytesRead = responseStream.Read(buffer, 0, buffer.Length)
            Catch ex As Exception
                writeStream.Close()
                Try
                    responseStream.Close()
                Catch ex2 As Exception
                End Try
                response.Close()
                sErr = ex.Message
                Return False
            End Try

            Try
                writeStream.Write(buffer, 0, bytesRead)
            Catch ex As Exception
                writeStream.Close()
                Try
                    responseStream.Close()
                Catch ex2 As Exception
                End Try
                response.Close()
                sErr = ex.Message
                Return False
            End Try
            Me.m_iTotalSizeDownloaded += bytesRead

            Me.BackgroundWorkerMain.ReportProgress(7)

        Loop While bytesRead <> 0


        writeStream.Flush()
        writeStream.Close()
        responseStream.Close()
        response.Close()


        sErr = ""
        Return True


    End Function


End Class
