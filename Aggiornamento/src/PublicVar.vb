Module PublicVar

    Public VarsettingsApplicazione As String = Application.StartupPath.ToString.Trim & IO.Path.DirectorySeparatorChar
    Public VarSettingsPathFileTemp As String = Application.StartupPath.ToString.Trim & "\tmpProj\"
    ' HTTP folder that serves file.Dat (the list of files, separated by "|") and the files it lists.
    Public VarUrlAggiornamento As String = If(System.Configuration.ConfigurationManager.AppSettings("UrlAggiornamento"), "http://www.calriria.example/BookRev/")


End Module
