' Declares a value structure grouping book, subject and publisher ids with their texts, an ISBN,
' author, Possesso, Consigliato and an adoption id.
Imports Calriria.Strutture.Adozioni.Ricerca
Namespace Strutture
Public Class Adozioni


    Structure Ricerca
        Dim IdLibro As Integer
        Dim IdMateria As Integer
        Dim IdEditore As Integer
        Dim Isbn As String
        Dim Materia As String
        Dim Editore As String
        Dim Autore As String
        Dim Possesso As String
        Dim Consigliato As String
        Dim IdAdozione As Integer

    End Structure


End Class
End Namespace
