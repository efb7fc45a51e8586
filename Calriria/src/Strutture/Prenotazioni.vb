Namespace Strutture
Public Class Prenotazioni

    ''' <summary>
    ''' FkStato of a reservation, as the forms write it: 0 booked, 10 booked with a deposit, 100 ordered
    ''' (+1 partial, +10 with deposit), 200 received, 500 delivered.
    ''' </summary>
    Public Enum Stato
        INSERITO = 0
        ORDINATO = 10
        STAMPATO1 = 100
        RICEVUTO = 200
        EVASO = 500
    End Enum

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
