' Builds 100001 numeric codes and writes them, one per line, to a text file named after today's
' date. Each code is built from four random integers taken from RndSicuro.
Imports System.Text
Namespace Utility
Public Class GEnerazionePWD

    Private Shared ReadOnly _rng As New System.Security.Cryptography.RNGCryptoServiceProvider

    'numero casuale sicuro tra 0 (incluso) e 1 (escluso)
    Private Shared Function RndSicuro() As Single
        ' Three random bytes form a 24-bit integer, which is divided by 2^24 to land in [0, 1).
        ' Bytes 128, 0, 0 give 8388608 / 16777216 = 0.5.
        Dim b(2) As Byte
        _rng.GetBytes(b)
        Return CSng(((CInt(b(0)) << 16) Or (CInt(b(1)) << 8) Or b(2)) / 16777216.0)
    End Function

    Public Shared Sub GenPaswd()
        Dim _fileGenerati As String = String.Empty
        _fileGenerati += "d:\"
        If Not _fileGenerati.EndsWith("\") Then
            _fileGenerati += "\"
        End If
        _fileGenerati += "Log_" & DateTime.Now.ToString("dd-MM-yyyy") & ".txt"
        Dim sb As New StringBuilder
        For II As Integer = 0 To 100000
            Dim sa As String = (Int(RndSicuro() * 49387) + 134)
            Dim sm As String = (Int(RndSicuro() * 298) + 16)
            Dim sf As String = (Int(RndSicuro() * 76) + 27)
            Dim s As String = (Int(RndSicuro() * 52) + 10)
            Dim a As String = sa + sm + sf + s
            ' The four numbers are joined as text and can total 9 to 13 digits. Shorter codes are
            ' left-padded with the digit II Mod 9, so at II = 20 the code is padded with "2".
            If a.Trim.Length < 13 Then
                'aggiungo i caratteri         
                a = a.PadLeft(13, (II Mod 9).ToString)
            End If
            Dim _stringa As String = a & "-" & Now.Year.ToString.Substring(2, 2)
            sb.AppendLine(_stringa)
        Next
        Using writer As New IO.StreamWriter(_fileGenerati)
            writer.Write(sb.ToString)
        End Using
    End Sub
End Class
End Namespace
