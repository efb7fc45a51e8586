Imports System.IO
Imports System.Net
Imports Calriria.FileUtility


Public Class FrmDownload

    Private Sub FrmDownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The download is started from the timer's Tick rather than from Load, so it runs only
        ' after Load has returned.
        Tstart.Enabled = True
    End Sub
    Private Sub IniziaDownload()

        ' The timer is stopped first, so a tick raised while message boxes or refreshes pump
        ' messages cannot start the update a second time.
        Tstart.Enabled = False
        ProgressBarX1.Value = 0
        ProgressBarX1.Minimum = 0
        ProgressBarX1.Maximum = 100
        ProgressBarX1.Value = 5

        ProgressBarX1.Value = 10
        Dim PathUpdate As String
        PathUpdate = VarUrlAggiornamento
        ProgressBarX1.Value = 15
        Dim settingsApplicazione As String = VarsettingsApplicazione
        ProgressBarX1.Value = 20
        Dim clsUtility As Utility = New Utility()

        ProgressBarX1.Value = 25
        ' The process ends either way. The completion message appears only when AutoUpdate returns
        ' True, which means at least one file was downloaded.
        If (AutoUpdate(PathUpdate, settingsApplicazione)) Then
            MessageBox.Show("Operazione terminata" & vbCrLf & "Rieffetuare l'accesso al programma", "Aggiornamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        End If
        End
    End Sub

    Private Sub Tstart_Tick(sender As Object, e As EventArgs) Handles Tstart.Tick
        IniziaDownload()
    End Sub

    ''' <summary>
    ''' Reads file.Dat from RemotePath, splits it on "|", and downloads each listed name to
    ''' PathLocale &amp; name. Both arguments are joined by plain concatenation, so each must end
    ''' with its separator. Returns False on an empty list or on any exception.
    ''' </summary>
    Public Function AutoUpdate(ByVal RemotePath As String, ByVal PathLocale As String) As Boolean
        Dim Aggiornato As Boolean
        Dim FileElenco As String = "file.Dat"
        Aggiornato = False
        Dim Contenuto As String
        Dim Lettore As StreamReader
        Dim Client As WebClient
        Dim ElencoFile() As String
        Dim i As Integer
        Try
            ProgressBarX1.Value = 30
            Client = New WebClient()
            Lettore = New StreamReader(Client.OpenRead(RemotePath & FileElenco))
            ProgressBarX1.Value = 35
            Contenuto = Lettore.ReadToEnd()
            Lettore.Close()
            ProgressBarX1.Value = 40
            If Contenuto <> "" Then
                PictureBox2.Visible = True
                ' Example: "a.exe|b.dll|" gives three entries; the trailing empty one is skipped
                ' by the Trim test below.
                ElencoFile = Split(Contenuto, "|")
                For i = 0 To ElencoFile.Length - 1
                    PictureBox2.Refresh()
                    ' Each step adds 5 and is capped at Maximum, so long lists stop at 100.
                    ProgressBarX1.Value = Math.Min(ProgressBarX1.Value + 5, ProgressBarX1.Maximum)
                    If ElencoFile(i).Trim.Length > 0 AndAlso PercorsoInCartella(PathLocale, ElencoFile(i)) Then
                        ' Only the text before the first dot is shown, e.g. "b" for "b.dll".
                        lblStato.Text = "Inizio Download del file " & ElencoFile(i).Split("."c)(0)
                        lblStato.Refresh()
                        Client.DownloadFile(RemotePath & ElencoFile(i), PathLocale & ElencoFile(i))
                        ProgressBarX1.Value = Math.Min(ProgressBarX1.Value + 5, ProgressBarX1.Maximum)
                        lblStato.Text = "Fine Download del file " & ElencoFile(i).Split("."c)(0)
                        lblStato.Refresh()
                        PictureBox3.Visible = True
                        Aggiornato = True
                        PictureBox3.Refresh()
                    End If
                Next
            End If
        Catch ex As Exception
            Aggiornato = True
            MessageBox.Show("Errore durante la procedura di autoaggiornamento." & vbCr & ex.Message & vbCrLf & "Contattare Calriria.example per scaricare la versione manualmente ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return Aggiornato
    End Function

    Private Shared Function PercorsoInCartella(ByVal Cartella As String, ByVal NomeFile As String) As Boolean
        ' Appending "x" makes GetDirectoryName return the folder itself, normalized, whether or
        ' not Cartella ends with a separator.
        Dim Base As String = Path.GetDirectoryName(Path.GetFullPath(Cartella & "x"))
        If Not Base.EndsWith(Path.DirectorySeparatorChar.ToString()) Then Base &= Path.DirectorySeparatorChar
        Dim Destinazione As String = Path.GetFullPath(Cartella & NomeFile)
        ' Example with Cartella "C:\App\": "sub\a.dll" resolves under "C:\App\" and passes, while
        ' "..\a.dll" resolves to "C:\a.dll" and fails.
        Return Destinazione.StartsWith(Base, StringComparison.OrdinalIgnoreCase) AndAlso Destinazione.Length > Base.Length
    End Function

End Class
