Namespace BookRevolution
    ''' <summary>
    ''' Coda dei form aperti uno sopra l'altro dal banco (PublicVariabili.StackChiamateBanco):
    ''' l'ultimo aggiunto è la cima della coda.
    ''' </summary>
    Public Class CLS_BANCO

        ''' <summary>Mette in cima alla coda il nome del form che sta per aprirsi.</summary>
        Public Sub addItem(ByVal NomeForm As String)
            If PublicVariabili.StackChiamateBanco Is Nothing Then PublicVariabili.StackChiamateBanco = New Hashtable
            PublicVariabili.StackChiamateBanco.Add(PublicVariabili.StackChiamateBanco.Count, NomeForm)
        End Sub

        ''' <summary>Toglie la cima della coda.</summary>
        Public Sub DeleteCoda()
            If PublicVariabili.StackChiamateBanco Is Nothing OrElse PublicVariabili.StackChiamateBanco.Count = 0 Then Exit Sub
            PublicVariabili.StackChiamateBanco.Remove(PublicVariabili.StackChiamateBanco.Count - 1)
        End Sub

        ''' <summary>Nasconde il form in cima alla coda.</summary>
        Public Sub NascondiFormCoda()
            Dim frm As Form = FormCoda()
            If Not frm Is Nothing Then frm.Hide()
        End Sub

        ''' <summary>Rimostra il form in cima alla coda.</summary>
        Public Sub MostraFormCoda()
            Dim frm As Form = FormCoda()
            If Not frm Is Nothing Then frm.Show()
        End Sub

        Private Function FormCoda() As Form
            If PublicVariabili.StackChiamateBanco Is Nothing OrElse PublicVariabili.StackChiamateBanco.Count = 0 Then Return Nothing
            Dim nome As String = PublicVariabili.StackChiamateBanco(PublicVariabili.StackChiamateBanco.Count - 1)
            For Each frm As Form In Application.OpenForms
                If frm.Name.ToUpper = nome.ToUpper Then Return frm
            Next
            Return Nothing
        End Function

    End Class
End Namespace
