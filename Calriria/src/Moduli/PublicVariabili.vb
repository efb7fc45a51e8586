''' <summary>
''' Variabili globali del programma: errore dell'ultima chiamata ai dati, coda dei form del banco,
''' versione e dati di connessione letti dai settaggi all'avvio.
''' </summary>
Public Module PublicVariabili

    ''' <summary>Testo d'errore passato ByRef a ogni chiamata della base dati.</summary>
    Public _pErrore As String = ""

    ''' <summary>Coda dei form aperti dal banco, da nascondere e rimostrare.</summary>
    Public _cStack As New BookRevolution.CLS_BANCO

    ''' <summary>Nomi dei form in coda, per posizione; Nothing o vuota fuori dal banco.</summary>
    Public StackChiamateBanco As Hashtable

    Public Versione As String = "1.0.0.0"
    Public DataVersione As String = "01/09/2016"
    Public NomeApplicazione As String = "Book Revolution"

    Public VarNomeServer As String = ""
    Public VarNomeIstanza As String = ""
    Public VarNameDb As String = ""
    ''' <summary>Utente e password del database al posto di @u e @p della connessione (settaggi UtenteSql, PasswordSql).</summary>
    Public UtenteSql As String = If(System.Configuration.ConfigurationManager.AppSettings("UtenteSql"), "sa")
    Public PasswordSql As String = If(System.Configuration.ConfigurationManager.AppSettings("PasswordSql"), "<password>")
    Public VarSettingsExplorerPath As String = ""

    ''' <summary>
    ''' La stringa di connessione è una sola: quella che legge la base dati (dbutility).
    ''' </summary>
    Public Property VarConnectionString As String
        Get
            Return Global.dbutility.PublicVariabili.Connessione.VarConnectionString
        End Get
        Set(value As String)
            Global.dbutility.PublicVariabili.Connessione.VarConnectionString = value
        End Set
    End Property

End Module
