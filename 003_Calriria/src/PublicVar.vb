Module PublicVar

    Public VarsettingsApplicazione As String = Application.StartupPath.ToString.Trim & "\"
    Public VarSettingsPathFileTemp As String = Application.StartupPath.ToString.Trim & "\tmpProj\"


End Module
