' Downloads one report file from the FTP server given in PublicFtpServer into a local path, then
' records the outcome in two public fields. Loading the form enables the TStart timer, and its
' first tick runs AvviaDownload, which turns the timer off so the work runs once. The first
' segment of the relative path picks the local subfolder and the case to follow. For anything but
' XTR, a companion .vb file is then fetched over HTTP by AutoUpdate. The progress bar and label
' only mirror these steps, with DoEvents letting the form repaint between them.
Option Strict Off
Imports System.IO
Imports System.Net

Public Class FrmDownLoad
    ''' <summary>
    ''' Outcome flag: stays "X" unless the FTP download succeeds, when AvviaDownload sets it to
    ''' "OK"; the message field below is overwritten alongside it on both outcomes.
    ''' </summary>
    Public _Stato As String = "X"
    Public _MessaggioFinale As String = "Procedura non avviata o interrota manualmente"
    Dim _ReportLocaleAssoluto As String
    Dim _ReportLocaleRelativo As String
    Dim _ReportRemoto As String

    ''' <summary>
    ''' The absolute path is where the file is written locally; the relative path, with backslashes,
    ''' builds both the remote name and the local subfolder.
    ''' </summary>
    Public Sub New(ByVal iReportLocaleAssoluto As String, ByVal iReportLocaleRelativo As String)
        MyBase.New()
        InitializeComponent()
        Me._ReportLocaleAssoluto = iReportLocaleAssoluto
        Me._ReportLocaleRelativo = iReportLocaleRelativo   'Modificare in base alla path del server
    End Sub

    ''' <summary>
    ''' Starting the work from a timer rather than here lets the form come up before the blocking
    ''' download begins.
    ''' </summary>
    Private Sub FrmDownload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TStart.Enabled = True
    End Sub

    ''' <summary>
    ''' Fetches RemotePath over HTTP with WebClient into PathLocale, blocking until done. Any
    ''' exception returns False and leaves the label as it was, while success updates the label and
    ''' returns True.
    ''' </summary>
    Public Function AutoUpdate(ByVal RemotePath As String, ByVal PathLocale As String) As Boolean
        Dim sFile As String
        Dim sVersion As String
        sFile = "&**#@!"
        sVersion = RemotePath
        Dim isOK As Boolean = False
        Try
            'Carica l' xml con il nome dei file 
            Dim Client2 As New WebClient
            Client2.DownloadFile(RemotePath, PathLocale)
            Application.DoEvents()

            lblStato.Text = "Fine Download del file di versioning "
            lblStato.Refresh()
            isOK = True
        Catch ex As Exception
            Return False
        End Try
        Return isOK
    End Function

    Private Sub AvviaDownload()
        TStart.Enabled = False
        Me.ProgressBarX1.Value = 0
        ProgressBarX1.Minimum = 0
        ProgressBarX1.Maximum = 100
        Me.ProgressBarX1.Value = 10
        Application.DoEvents()
        Me.lblStato.Text = "Tentativo di connessione al server "
        Me.lblStato.Refresh()
        Me.ProgressBarX1.Value = 20

        Dim oFtp As New Calriria.Utility.FTP.FTPclient(PublicFtpServer.ServerFtp, PublicFtpServer.UserFtp, PublicFtpServer.PwdFtp)
        Me.ProgressBarX1.Value = 30
        Me.PictureBox2.Visible = True
        Application.DoEvents()
        Me.PictureBox2.Visible = True
        Me.lblStato.Text = "Server Agganciato "
        Me.lblStato.Refresh()
        ' The remote path is the fixed server root plus the relative path with forward slashes,
        ' e.g. "XTR\a.xtr" gives "/calriria.net/BOOKREV/XTR/a.xtr".
        Dim remoteFileName As String = "/calriria.net/BOOKREV/" & _ReportLocaleRelativo.Replace("\", "/")   'Modificare in base alla path del server
        ' First path segment, e.g. "XTR\a.xtr" gives "XTR"; a path without separators yields the
        ' whole name. The folder PathVarReport plus this segment is created if missing, whichever
        ' case matches.
        Dim sigla1 As String = _ReportLocaleRelativo.Replace("\", "/").Split("/")(0)
        Select Case sigla1
            Case "XTR"
                If Not Directory.Exists(PublicDir.PathVarReport & sigla1) Then
                    Directory.CreateDirectory(PublicDir.PathVarReport & sigla1)
                End If
            Case Else
                If Not Directory.Exists(PublicDir.PathVarReport & sigla1) Then
                    Directory.CreateDirectory(PublicDir.PathVarReport & sigla1)
                End If
        End Select
        Me.ProgressBarX1.Value = 35
        Application.DoEvents()
        Select Case sigla1
            Case "XTR"
                Me.lblStato.Text = "Inizio Download del File Template in corso .. Attendere "
            Case Else
                Me.lblStato.Text = "Inizio Download del File Rpt in corso .. Attendere "
        End Select
        Me.lblStato.Refresh()

        ' Only this FTP result decides _Stato and the final message; on failure nothing further is
        ' downloaded.
        If oFtp.Download(remoteFileName, _ReportLocaleAssoluto, True) Then
            Me.ProgressBarX1.Value = 45
            Application.DoEvents()
            Select Case sigla1
                Case "XTR"
                    Me.lblStato.Text = "File Template scaricaricato con successo .. "
                Case Else
                    Me.lblStato.Text = "File Rpt scaricaricato con successo .. "
            End Select

            Me.lblStato.Refresh()
            Me.ProgressBarX1.Value = 50
            ' XTR templates need nothing more, while other reports also get their .vb companion.
            Select Case sigla1
                Case "XTR"
                Case Else
                    ' Every ".rpt" in the path becomes ".vb", e.g. "R1.rpt" gives "R1.vb"; the
                    ' companion comes over HTTP from the same path on the ServerHttp server.
                    Dim remoteFileName2 As String = remoteFileName.Replace(".rpt", ".vb")
                    Dim LocaleFileName2 As String = _ReportLocaleAssoluto.Replace(".rpt", ".vb")
                    remoteFileName2 = remoteFileName2.Replace("\", "/")
                    Me.ProgressBarX1.Value = 60
                    Me.PictureBox3.Visible = True
                    Application.DoEvents()
                    Me.PictureBox3.Visible = True
                    Me.lblStato.Text = "Inizio Download di File Immagine .. Attendere "
                    Me.lblStato.Refresh()
                    Me.ProgressBarX1.Value = 65
                    ' The result of this HTTP fetch does not change _Stato or the final message.
                    AutoUpdate(PublicFtpServer.ServerHttp & remoteFileName2, LocaleFileName2)
            End Select
            Me.ProgressBarX1.Value = 100
            Me._Stato = "OK"
            Me._MessaggioFinale = "Operazione Terminata Con successo"
            ' The form is hidden before the message box, so the notice shows on its own with both
            ' outcome fields already set.
            Me.Hide()
            Select Case sigla1
                Case "XTR"
                Case Else
                    MessageBox.Show("Per Visualizzare il nuovo file di stampa è necessario rilanciare la stampa ", "Stampa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Else
            Me._Stato = "X"
            ' The failure message names the absolute local path, not the remote one.
            Me._MessaggioFinale = "File " & _ReportLocaleAssoluto & " non scaricato "
            Me.Hide()
        End If
    End Sub

    Private Sub TStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStart.Tick
        AvviaDownload()
    End Sub
End Class
