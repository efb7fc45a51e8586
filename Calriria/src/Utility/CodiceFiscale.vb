Imports System.Text
Imports System.Globalization

Namespace Utility

''' <summary>
''' Italian fiscal code (codice fiscale) of a person born in Italy: 3 letters of the surname, 3 of
''' the name, year, month letter, day (+40 for women), cadastral code of the comune, check letter.
''' </summary>
Public Class CodiceFiscale

    Private Const LettereMese As String = "ABCDEHLMPRST"
    ' Values of A..Z (and of 0..9, which count as A..J) in the odd positions (1st, 3rd, ...).
    Private Shared ReadOnly ValoriDispari As Integer() = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}

    ''' <summary>
    ''' Returns the 16-character code, or "" with the reasons added to iErrori. iProvincia is not
    ''' needed once iCodiceCatastale is known.
    ''' </summary>
    Public Function CalcolaCF(ByVal iNome As String, ByVal iCognome As String, ByVal iSesso As String, ByVal iDataNascita As String, ByVal iComune As String, ByVal iProvincia As String, ByRef iCodiceCatastale As String, ByRef iErrori As ArrayList) As String
        Dim Nome As String = SoloLettere(iNome)
        Dim Cognome As String = SoloLettere(iCognome)
        Dim Sesso As String = If(iSesso, "").Trim.ToUpper
        Dim Catastale As String = If(iCodiceCatastale, "").Trim.ToUpper
        If Cognome.Length = 0 Then iErrori.Add("Cognome mancante")
        If Nome.Length = 0 Then iErrori.Add("Nome mancante")
        If Sesso <> "M" AndAlso Sesso <> "F" Then iErrori.Add("Sesso non valido")
        If Not IsDate(iDataNascita) Then iErrori.Add("Data di nascita non valida")
        If Catastale.Length <> 4 Then iErrori.Add("Codice catastale del comune " & iComune & " non valido")
        If iErrori.Count > 0 Then Return ""

        Dim Nascita As Date = CDate(iDataNascita)
        Dim Giorno As Integer = Nascita.Day + If(Sesso = "F", 40, 0)
        Dim CF As String = CodiceCognome(Cognome) & CodiceNome(Nome) & (Nascita.Year Mod 100).ToString("00") & _
                           LettereMese(Nascita.Month - 1) & Giorno.ToString("00") & Catastale
        Return CF & CarattereControllo(CF)
    End Function

    ' Upper case without accents, spaces or apostrophes: "D'Amò" gives "DAMO".
    Private Shared Function SoloLettere(ByVal iTesto As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In If(iTesto, "").ToUpper.Normalize(NormalizationForm.FormD)
            If c >= "A"c AndAlso c <= "Z"c Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    Private Shared Function Consonanti(ByVal iTesto As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In iTesto
            If "AEIOU".IndexOf(c) < 0 Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    Private Shared Function Vocali(ByVal iTesto As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In iTesto
            If "AEIOU".IndexOf(c) >= 0 Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    ' Consonants, then vowels, then X, first three: "ROSSI" gives "RSS", "FO" gives "FOX".
    Private Shared Function CodiceCognome(ByVal iCognome As String) As String
        Return (Consonanti(iCognome) & Vocali(iCognome) & "XXX").Substring(0, 3)
    End Function

    ' With four or more consonants the 1st, 3rd and 4th: "GIOVANNA" gives "GNN".
    Private Shared Function CodiceNome(ByVal iNome As String) As String
        Dim Cons As String = Consonanti(iNome)
        If Cons.Length >= 4 Then Return Cons(0) & Cons(2) & Cons(3)
        Return CodiceCognome(iNome)
    End Function

    Private Shared Function CarattereControllo(ByVal iCodice15 As String) As Char
        Dim Somma As Integer = 0
        For i As Integer = 0 To 14
            Dim c As Char = iCodice15(i)
            Dim Valore As Integer = If(Char.IsDigit(c), AscW(c) - AscW("0"c), AscW(c) - AscW("A"c))
            ' i is 0-based, so even i is an odd position.
            Somma += If(i Mod 2 = 0, ValoriDispari(Valore), Valore)
        Next
        Return ChrW(AscW("A"c) + Somma Mod 26)
    End Function

End Class

End Namespace
