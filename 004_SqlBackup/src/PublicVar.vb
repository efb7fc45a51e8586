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
