Namespace GestoreForm.Forms
  Public Class FormChild

    ''' <summary>
    ''' Apre il form figlio (hereditato da RibbonForm) e lo passa al padre (MDIMain)
    ''' </summary>
    ''' <param name="FormParent">Il Mdi Padre sottoforma di Form.</param>
    ''' <param name="FormToOpen">Il Mdi Figlio da aprire.</param>
    Public Shared Sub open(ByVal FormParent As Form, ByVal FormToOpen As Form)
      With FormToOpen
        ' MdiParent goes before Show so the form opens inside the parent, which must be an MDI
        ' container or the assignment throws.
        .MdiParent = FormParent
        .Show()
      End With
    End Sub

    ''' <summary>
    ''' Apre il form figlio (hereditato da RibbonForm) e lo passa al padre (MDIMain)
    ''' </summary>
    ''' <param name="FormParent">Il Mdi Padre sottoforma di Form.</param>
    ''' <param name="FormToOpen">Il Mdi Figlio da aprire.</param>
    Public Shared Sub open(ByVal FormParent As Form, ByVal FormToOpen As Form, ByVal titoloForm As String)
      With FormToOpen
        .MdiParent = FormParent
        ' The title is set before the form is shown.
        .Text = titoloForm
        .Show()
      End With
    End Sub
  End Class
End Namespace
