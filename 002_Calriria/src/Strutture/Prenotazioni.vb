Namespace Strutture
Public Class Prenotazioni

    Public Class Aggiornamenti
        Structure Stati
            Dim IdPrenotazione As Integer
            Dim IdStato As Integer
            Dim strStato As String
            Dim DataOrdine As Date
        End Structure
    End Class

    ''' <summary>
    ''' Book search fields, imported by the booking print class alongside Aggiornamenti.Stati.
    ''' </summary>
    Structure Ricerca
        Dim IdLibro As Integer
        Dim IdMateria As Integer
        Dim IdEditore As Integer
        Dim Isbn As String
        Dim Materia As String
        Dim Editore As String
        Dim Prezzo As Double
    End Structure

End Class
End Namespace
