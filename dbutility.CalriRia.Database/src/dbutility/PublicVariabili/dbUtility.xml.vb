Imports dbutility.CalriRia.Database
Namespace Global.dbutility.PublicVariabili
Module Connessione
    Public VarConnectionString As String = ""
End Module
Module Utente_Connesso
    Public IDUtente As Double = -1
    Public IDTerminale As String = ""
    Public Login As String = ""
    Public Nominativo As String = ""
End Module
Module SupportData
	''' Stringa usata per il replace del formato Data.
	Public ReplaceSource As String = "."
	''' Stringa destinazione usata per il replace del formato Data.
	Public ReplaceDest As String = ":"
End Module
End Namespace
