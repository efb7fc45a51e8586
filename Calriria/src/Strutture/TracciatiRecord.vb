Namespace Strutture
Public Class TracciatiRecord
    Public Class Editori

        ''' <summary>
        ''' One order-export layout of APP_TRACCIATORECORD, kept in InfoTracciati.ListaTracciati.
        ''' </summary>
        Structure Tracciati
            Dim id As Integer
            Dim Coded As Integer
            Dim PathFile As String
            Dim NomeFile As String
            Dim IsProprietario As Boolean
            Dim Aggiornato As Boolean
        End Structure

    End Class
End Class
End Namespace
