' Once shown, the form runs a three-stage job on a background worker: a full SQL Server backup of
' the database behind SqlManage, packing the .bak into a zip package in the program folder, and an
' FTP upload to a folder named after the master. Each stage reports a step number (0, 1, 2) that
' the UI thread turns into label text. A failing stage sets Cancel, stores its message in
' m_sResult and skips the later stages. On completion Esito and Result are set and the form
' closes, so callers read them once it has closed.
Imports System.IO
Imports System.IO.Packaging
Imports System.ComponentModel
Imports SqlBackup.Utilities.FTP


Public Class FrmInviaDB


#Region " Variables "

    ''' <summary>
    ''' Stays False unless RunWorkerCompleted sees neither cancellation nor an exception.
    ''' </summary>
    Private m_bEsito As Boolean = False
    ''' <summary>
    ''' Holds the message of the stage that failed, or of an exception thrown inside DoWork.
    ''' </summary>
    Private m_sResult As String

#End Region

#Region " Properties"

    Public ReadOnly Property Esito() As Boolean
        Get
            Return m_bEsito
        End Get
    End Property

    Public ReadOnly Property Result() As String
        Get
            Return m_sResult
        End Get
    End Property


#End Region


    Private m_SqlManage As SqlManage

    Private m_NomeMaster As String = ""

    Private m_NomeFiliale As String = ""

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    ''' <summary>
    ''' The master name picks the FTP destination folder and the branch name goes into the backup
    ''' file name.
    ''' </summary>
    Public Sub New(ByVal objSqlManage As SqlManage, ByVal iNomeMaster As String, ByVal iNomeFiliale As String)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.m_SqlManage = objSqlManage
        Me.m_NomeMaster = iNomeMaster
        Me.m_NomeFiliale = iNomeFiliale

    End Sub


    Private Sub FrmInviaDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub



    Private Sub FrmInviaDB_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub FrmInviaDB_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim sErr As String = String.Empty
        Me.Focus()


        ' Starting on Shown rather than Load lets the form paint before the work begins; nothing
        ' else starts the worker.
        Me.BackgroundWorkerMain.RunWorkerAsync()

    End Sub


    ''' <summary>
    ''' Runs off the UI thread; the stages are chained through sFileBackup (bare file name) and
    ''' ZipPath (local zip path).
    ''' </summary>
    Private Sub BackgroundWorkerMain_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerMain.DoWork

        Dim sErr As String = String.Empty
        Dim sFileBackup As String = String.Empty

        'AGGIORNAMENTO PROGRESS BAR
        Me.BackgroundWorkerMain.ReportProgress(0) 'passaggio 

        'ESEGUO IL BACKUP DEL DATABASE
        If Not RunBackup(sFileBackup, sErr) Then
            ' Cancel makes RunWorkerCompleted see Cancelled, so Esito becomes False while
            ' m_sResult keeps this message.
            e.Cancel = True
            m_sResult = sErr
            Exit Sub
        End If
        'AGGIORNAMENTO PROGRESS BAR
        Me.BackgroundWorkerMain.ReportProgress(1) 'passaggio 

        Dim ZipPath As String = ""
        'ESEGUO LO ZIP DEL BACKUP GENERETO
        If Not EffettuaZip(sFileBackup, sErr, ZipPath) Then
            e.Cancel = True
            m_sResult = sErr
            Exit Sub
        End If

        'AGGIORNAMENTO PROGRESS BAR
        Me.BackgroundWorkerMain.ReportProgress(2) 'passaggio 
        'INVIO FTP DEL ZIP CREATO


        If Not InvioFTP(ZipPath, sErr) Then
            e.Cancel = True
            m_sResult = sErr
        End If

    End Sub


    ''' <summary>
    ''' Runs on the UI thread; ProgressPercentage is used as a stage index, not a percentage.
    ''' </summary>
    Private Sub BackgroundWorkerMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerMain.ProgressChanged

        'MODIFICO IL LABEL DI  INFO SUL FUNZIONAMENTO DEL PROGRAMMA

        Select Case e.ProgressPercentage

            Case 0 '   
                Me.labelXWait.Text = "Procedura di backup in corso..."
                Me.labelXWait.Refresh()

            Case 1 ' 
                Me.labelXWait.Text = "Compressione del file in corso..."
                Me.labelXWait.Refresh()

            Case 2 ' 
                Me.labelXWait.Text = "Invio Dati Al Master (Circa 15 minuti) ..."
                Me.labelXWait.Refresh()

        End Select

    End Sub



    Private Sub BackgroundWorkerMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerMain.RunWorkerCompleted

        ''CONTROLLO EVENTUALE ERRORE
        Dim bEsito As Boolean = True

        ' Cancelled is tested first; only an exception escaping DoWork fills Error, and its
        ' message then replaces m_sResult.
        If e.Cancelled = True Then
            bEsito = False
        ElseIf e.Error IsNot Nothing Then
            bEsito = False
            m_sResult = e.Error.Message
        End If
        m_bEsito = bEsito
        Me.Close()

    End Sub



#Region " BACKUP FUNCTIONS "


    'BACKUP DEL DATABASE E RITORNO DEL PERCORSO DEL FILE GENERATO
    Private Function RunBackup(ByRef sFileBackup As String, ByRef sErr As String) As Boolean

        Dim sFile As String = String.Empty
        ' For example, database Sales and branch Roma give BCK_Sales_Roma_ddMMyyyy_HHmmss.bak;
        ' being a bare name, SQL Server writes it to its default backup folder.
        sFile = "BCK_" + Me.m_SqlManage.Database + "_" + Me.m_NomeFiliale + "_" + Date.Now.ToString("ddMMyyyy_HHmmss") + ".bak"
        ' Closing brackets are doubled inside the identifier and single quotes inside string
        ' literals, so names containing them still parse.
        Dim sQuery As String = "BACKUP DATABASE [" & Me.m_SqlManage.Database.Replace("]", "]]") & "] "
        sQuery &= "TO DISK = '" & sFile.Replace("'", "''") & "' "
        sQuery &= "WITH NOFORMAT, NOINIT,  NAME = N'" & Me.m_SqlManage.Database.Replace("'", "''") & "-Full Database Backup', "
        sQuery &= "SKIP, NOREWIND, NOUNLOAD,  STATS = 10, CHECKSUM "
        Dim dsSql As New DataSet

        If Not Me.m_SqlManage.ExecQuery(sQuery, dsSql, "BackupQuery", sErr) Then
            Return False
        Else
            ' Only the bare name is returned; EffettuaZip has to rebuild the folder SQL Server
            ' used.
            sFileBackup = sFile
            sErr = ""
            Return True
        End If

    End Function


    'RITORNA LE INFO SUL DB
    Private Function GetRestoreDetails(ByVal sFileBackup As String, ByRef sLogicalNameDb As String, ByRef sPhysicalNameDb As String, ByRef sLogicalNameLog As String, ByRef sPhysicalNameLog As String, ByRef sErr As String) As Boolean

        ' RESTORE FILELISTONLY returns one row per file in the backup; row 0 is taken as the data
        ' file and row 1 as the log.
        Dim sQuery As String = "RESTORE FILELISTONLY "
        sQuery &= "FROM DISK = '" & sFileBackup.Replace("'", "''") & "' "
        Dim dsSql As New DataSet

        If Not Me.m_SqlManage.ExecQuery(sQuery, dsSql, "GetRestoreDetails", sErr) Then
            Return False
        End If

        'RITORNO I PARAMETRI
        Dim objRowDb As DataRow
        Dim objRowLog As DataRow
        ' A missing row is swallowed here; the read of objRowDb just below then throws and reports
        ' the LogicalName error instead.
        Try
            objRowDb = dsSql.Tables("GetRestoreDetails").Rows(0)
        Catch ex As Exception

        End Try
        sLogicalNameDb = ""
        Try
            sLogicalNameDb = objRowDb("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Db"
            Return False
        End Try
        sPhysicalNameDb = ""
        Try
            sPhysicalNameDb = objRowDb("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Db"
            Return False
        End Try
        Try
            ' A backup listing only one file therefore fails at the LogicalName Log read.
            objRowLog = dsSql.Tables("GetRestoreDetails").Rows(1)
        Catch ex As Exception

        End Try
        sLogicalNameLog = ""
        Try
            sLogicalNameLog = objRowLog("LogicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del LogicalName Log"
            Return False
        End Try
        sPhysicalNameLog = ""
        Try
            sPhysicalNameLog = objRowLog("PhysicalName").ToString
        Catch ex As Exception
            sErr = "Errore durante il tentatico di lettura del PhysicalName Log"
            Return False
        End Try
        sErr = ""
        Return True
    End Function


    'SI PRENDE IN CARICO IL FILE .bak E LO TRASFORMA IN .zip
    Private Function EffettuaZip(ByRef sFileBackup As String, ByRef sErr As String, ByRef ZipPathRef As String) As Boolean

        Dim LogicalNameDb As String = String.Empty
        Dim PhysicalNameDb As String = String.Empty
        Dim LogicalNameLog As String = String.Empty
        Dim PhysicalNameLog As String = String.Empty

        'RICERCO IL NOME FISICO DEL LOG E DEL DB COSì DA TROVARE IL SUO PERCORSO FISICO
        If Not GetRestoreDetails(sFileBackup, LogicalNameDb, PhysicalNameDb, LogicalNameLog, PhysicalNameLog, sErr) Then
            MessageBox.Show("errore")
            Return False
        End If
        Dim bakPath As String = ""
        ' For example, a log at C:\SQL\DATA\Sales_log.ldf becomes C:\SQL\BACKUP\BCK_Sales_....bak.
        ' This only finds the file when the backup folder sits beside DATA.
        bakPath = PhysicalNameLog.Substring(0, PhysicalNameLog.LastIndexOf("\") + 1) & sFileBackup
        bakPath = bakPath.Replace("\DATA\", "\BACKUP\")
        Dim zipPath As String = Application.StartupPath + Path.DirectorySeparatorChar
        'Prendo l'ultimo valore dell'array
        zipPath = zipPath + bakPath.Replace("bak", "zip").Split("\"c).Last()

        ' System.IO.Packaging writes an OPC zip; it holds a single part, named after the zip,
        ' carrying the whole .bak compressed.
        Dim myPackage As Package = Package.Open(zipPath, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        Try
            Dim zipMIMEType As String = "application/zip"
            Dim partUriZip As String = "/" & Path.GetFileName(zipPath)
            Dim partZip As PackagePart = myPackage.CreatePart(New Uri(partUriZip, UriKind.Relative), zipMIMEType, CompressionOption.Normal)
            ' PercorsoLocale maps SQL Server's Windows path to this machine's copy when the
            ' SqlServerDisco setting is present; the whole backup is read into memory.
            Dim bites As Byte() = System.IO.File.ReadAllBytes(PercorsoLocale(bakPath))
            partZip.GetStream().Write(bites, 0, bites.Length)

            'Close package to free memory
            myPackage.Close()
            ' The package was closed above, which flushes it to disk before the path goes to
            ' InvioFTP.
            ZipPathRef = zipPath
            Return True

        Catch ex As Exception

            sErr = ex.Message
            MessageBox.Show(ex.ToString())

            'Close package to free memory
            myPackage.Close()
            Return False
        End Try

    End Function


    'CARICO IL FILE SUL SERVER FTP 
    Private Function InvioFTP(ByRef sFileFTP As String, ByRef sErr As String) As Boolean
        'PREPARO IL PATH DEL FILE DA INSERIRE
        Dim whereZip As String = ""
        ' Remote folder is a fixed root plus the master name.
        Dim pathOnFtp As String = "/backup.example/public/MASTER/" & Me.m_NomeMaster

        ' Guarantees exactly one trailing slash, e.g. a master "M1" or "M1/" both give ".../M1/".
        pathOnFtp = pathOnFtp.TrimEnd("/"c) & "/"

        ' Splitting on both separators keeps only the file name of the local zip path.
        whereZip = pathOnFtp + sFileFTP.Split("\"c, "/"c).Last()
        'CONTROLLO CONNESSIONE SERVER FTP
        Dim ServerFTP As String = PublicFtpServer.ServerFtpEpp
        Dim remoteUrlHttp As String = ServerFTP & "backup.example/public/MASTER/" & Me.m_NomeMaster
        Dim myFtpClient As New FTPclient(ServerFTP, PublicFtpServer.UserFtp, PublicFtpServer.PwdFtp, False)
        ' The destination folder is created when the server reports it missing.
        If Not myFtpClient.FtpDirectoryExists(pathOnFtp) Then
            myFtpClient.FtpCreateDirectory(pathOnFtp)
        End If

        'INVIO DEL ZIP SUL SERVER
        Dim FileInfoPut As New FileInfo(sFileFTP)
        'Controllo se esiste il file
        If Not FileInfoPut.Exists Then
            ' Returns without setting sErr, which still holds the empty text left by
            ' GetRestoreDetails, so Result is empty while Esito is False.
            Return False
        End If
        'invio il file
        Dim Message As String = ""
        ' On failure, Message carries the server-side reason that is shown and passed back as
        ' sErr.
        Dim FileUpload As Boolean = myFtpClient.Upload(FileInfoPut, whereZip, Message)
        If Not FileUpload Then
            sErr = Message

            MessageBox.Show(Message)

        End If
        Return FileUpload

    End Function

#End Region

End Class
