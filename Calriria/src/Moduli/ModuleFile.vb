Imports System.Configuration
Imports System.IO

''' <summary>
''' File di settaggio letti all'avvio, accanto al programma (i nomi vengono dai settaggi del .config).
''' </summary>
Public Module ModuleFile

    ''' <summary>Settaggi: ConnessioneSql/SqlServer ed Explorer/Path.</summary>
    Public VarSettingsPathFile As String = PercorsoSettaggio("VarSettingsPathFile", "XmlFile/config_aut.Xml")

    ''' <summary>File della versione installata.</summary>
    Public VarSettingsPathFileVer As String = PercorsoSettaggio("VarSettingsPathFileVer", "XmlFile/ver.xml")

    ''' <summary>Utente dell'ultimo accesso (creato dal programma).</summary>
    Public VarSettingsPathFileInfoApplicazione As String = PercorsoSettaggio("VarSettingsPathFileInfoApplicazione", "XmlFile/InfoApplicazione.xml")

    ''' <summary>Programma dell'assistenza remota.</summary>
    Public FileDiAssistenza As String = PercorsoSettaggio("FileDiAssistenza", "Supremo.exe")

    ''' <summary>Il settaggio Key (o il predefinito), relativo alla cartella del programma.</summary>
    Private Function PercorsoSettaggio(ByVal Key As String, ByVal Predefinito As String) As String
        Dim valore As String = ConfigurationManager.AppSettings(Key)
        If valore Is Nothing Then valore = Predefinito
        Return Path.Combine(Application.StartupPath, valore)
    End Function

End Module
