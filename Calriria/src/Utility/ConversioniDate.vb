' Static lookups that turn day-of-week and month inputs into fixed Italian labels. Each function
' is a stateless Select Case that returns an empty string when no case matches.
Namespace Utility
Public Class ConversioniDate

    'funzione che converte il nome del giorno della settimana in italiano
    Public Shared Function NomeGiornoSettimana(ByVal iGiorno As String) As String

        ' The input is trimmed and upper-cased first, so "  monday " and "Lunedi" both return
        ' "Lunedi". English and Italian spellings map to the same result, and any other text
        ' returns "".
        Select Case iGiorno.ToUpper.Trim
            Case "SUNDAY", "DOMENICA", "DOMENICE"
                Return "Domenica"
            Case "MONDAY", "LUNEDI"
                Return "Lunedi"
            Case "TUESDAY", "MARTEDI"
                Return "Martedi"
            Case "WEDNESDAY", "MERCOLEDI"
                Return "Mercoledi"
            Case "THURSDAY", "GIOVEDI"
                Return "Giovedi"
            Case "FRIDAY", "VENERDI"
                Return "Venerdi"
            Case "SATURDAY", "SABATO"
                Return "Sabato"
            Case Else
                Return ""
        End Select
    End Function

    'funzione che converte un numero mese in testo
    Public Shared Function NomeMese3Lett(ByVal imese As Integer) As String
        ' Only 1 to 12 give a three-letter upper-case Italian abbreviation, e.g. 5 gives "MAG".
        ' Zero, negatives and values above 12 give "".
        Select Case imese
            Case 1
                Return "GEN"
            Case 2
                Return "FEB"
            Case 3
                Return "MAR"
            Case 4
                Return "APR"
            Case 5
                Return "MAG"
            Case 6
                Return "GIU"
            Case 7
                Return "LUG"
            Case 8
                Return "AGO"
            Case 9
                Return "SET"
            Case 10
                Return "OTT"
            Case 11
                Return "NOV"
            Case 12
                Return "DIC"
            Case Else
                Return ""
        End Select
    End Function


End Class
End Namespace
