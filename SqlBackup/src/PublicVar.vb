Module PublicVariabili

    '*** VARIABILI PER CONNESSIONE DB ****
    Public VarSettingsPathFile As String = Application.StartupPath.ToString.Trim & "\XmlFile\config_aut.Xml"
    Public VarSettingsPathBackup As String = Application.StartupPath.ToString.Trim & "\XmlFile\config_bck.Xml"
    Public VarConnectionString As String = String.Empty
    Public VarConnectionServer As String = String.Empty
    Public VarConnectionDatabase As String = String.Empty
    Public VarDataDelete As String = String.Empty
    Public VarSizeFtp As Integer = 4096
    ''' <summary>
    ''' Local folder where FormScaricaDB downloads and unpacks a backup (setting BackupCartellaScaricaDb).
    ''' </summary>
    Public VarPathScaricaDb As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupCartellaScaricaDb"), "C:\BackupLANVEZA\")

End Module

Module PublicDir

    ''' <summary>
    ''' The trailing backslash lets file names be appended directly.
    ''' </summary>
    Public PathApplicazione As String = Application.StartupPath.ToString.Trim & "\"
    Public PathFileTemp As String = Application.StartupPath.ToString.Trim & "\tmpProj\"
    ''' <summary>
    ''' Folder of this machine that holds the files SQL Server names by Windows paths (C:\a\b is
    ''' &lt;folder&gt;/C/a/b), setting SqlServerDisco (relative to the program's folder). Empty: those
    ''' paths are this machine's own.
    ''' </summary>
    Public CartellaDiscoSql As String = If(System.Configuration.ConfigurationManager.AppSettings("SqlServerDisco"), "")

    ''' <summary>
    ''' The local file of a path that SQL Server reported or was given (BACKUP/RESTORE), matching
    ''' each folder and file name without regard to case, as Windows does.
    ''' </summary>
    Public Function PercorsoLocale(ByVal sPercorso As String) As String
        If CartellaDiscoSql = "" OrElse sPercorso.Length < 2 OrElse sPercorso(1) <> ":"c Then Return sPercorso
        Dim sLocale As String = IO.Path.Combine(IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CartellaDiscoSql)), sPercorso.Substring(0, 1).ToUpper)
        For Each sNome As String In sPercorso.Substring(2).Split(New Char() {"\"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim sTrovato As String = Nothing
            If IO.Directory.Exists(sLocale) Then
                sTrovato = IO.Directory.GetFileSystemEntries(sLocale).FirstOrDefault(Function(x) String.Equals(IO.Path.GetFileName(x), sNome, StringComparison.OrdinalIgnoreCase))
            End If
            sLocale = If(sTrovato, IO.Path.Combine(sLocale, sNome))
        Next
        Return sLocale
    End Function

End Module
Module PublicFtpServer


    ''' <summary>
    ''' The trailing slash is needed because folder paths are concatenated straight after this
    ''' value.
    ''' </summary>
    Public ServerFtpEpp As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupServerFtp"), "ftp://ftp.backup.example/")

    Public UserFtp As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupUtenteFtp"), "<FTP_USER>")
    Public PwdFtp As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupPasswordFtp"), "<FTP_PASSWORD>")
    ''' <summary>
    ''' 21 is the standard FTP control port.
    ''' </summary>
    Public PortFtp As Integer = 21
    Public Applicazione As String = "VallaLix"
    Public Aggiornamento As String = "Aggiornamento"
    Public FileLocale As String = "ver.xml"

    Public remoteUrlHttp As String = "ftp.backup.example/master/"
    ''' <summary>
    ''' Folder on the FTP server (under ServerFtpEpp) and branch code of the backups that Backup
    ''' Archivi publishes through FormInviaDB (settings BackupCartellaFtp and BackupFiliale).
    ''' </summary>
    Public CartellaFtpBackup As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupCartellaFtp"), "")
    Public CodiceFiliale As String = If(System.Configuration.ConfigurationManager.AppSettings("BackupFiliale"), "")


End Module
