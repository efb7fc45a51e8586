Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Windows.Forms
Namespace GestoreForm.Controlli
Public Class Griglie
    Public Shared Sub PutGriglia_RWMode(ByRef CtrGriaglia As DataGridView, ByVal FlagLettura As Boolean)
        CtrGriaglia.ReadOnly = FlagLettura
    End Sub

    ''' <summary>
    ''' DOVE:
    ''' ListCampi, Cosi strutturata: 
    ''' 1. nome del campo, 
    ''' 2. Alias, 
    ''' 3. Visible true/false
    ''' Permette di visualizzare solo ed esclusivamente i campi richiesti.
    ''' Setta l'alias che può corrispondere all'HeaderText.
    ''' </summary>
    ''' <param name="CtrGriglia"></param>
    ''' <param name="ListCampi"></param>
    ''' <remarks></remarks>
    Public Shared Sub SettaCampiVisibili(ByRef CtrGriglia As DataGridView, ByVal ListCampi As List(Of Array))
        ' All columns are hidden first, so only the entries in ListCampi marked TRUE end up
        ' visible.
        For i As Integer = 0 To CtrGriglia.Columns.Count - 1
            ' Setta la visibilita a false.
            CtrGriglia.Columns(i).Visible = False
        Next

        For j As Integer = 0 To ListCampi.Count - 1
            ' Only the exact text TRUE after trimming counts; "True" or "true" leaves the column
            ' hidden.
            If ListCampi(j)(2).ToString.Trim = "TRUE" Then
                Dim nomeCampo As String = ListCampi(j)(0)
                ' A field name with no matching column makes Columns(nomeCampo) return Nothing,
                ' and .Index then throws.
                Dim indiceColonna As Integer = CtrGriglia.Columns(nomeCampo).Index
                CtrGriglia.Columns(indiceColonna).Visible = True
                CtrGriglia.Columns(indiceColonna).HeaderText = ListCampi(j)(1).ToString.ToUpper
            End If
        Next
        CtrGriglia.Refresh()
    End Sub

   
End Class
End Namespace
