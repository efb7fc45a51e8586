Namespace Costanti
    ''' <summary>
    ''' Colori delle caselle di testo abilitate e disabilitate.
    ''' </summary>
    Public Module Colori

        Public TestoAbilitatoBackColor As Color = SystemColors.Window
        Public TestoAbilitatoForeColor As Color = SystemColors.WindowText
        Public TestoDisabilitatoBackColor As Color = Color.Gainsboro
        Public TestoDisabilitatoForeColor As Color = Color.DimGray

    End Module
End Namespace
