Namespace GestoreForm.Forms
    '''<summary>
    ''' Descrive i permessi che hanno i form che gestiscono gli inserimenti/ modifiche.
    ''' Il chiamante passa al form al momento della sua creazione la modalità di chiamata, che sarà lettura/modifica;
    ''' il form verifica se hanno i permessi, incrociando tali dati con le informazioni provenienti dai menu.
    ''' </summary>
    Public Class PermessiForm

        ''' <summary>
        ''' indica se il chiamante è un form esterno
        ''' </summary>
        ''' <remarks></remarks>
        Public _FlagEsterno As Boolean = False

        ''' <summary>
        ''' modalità di apertura del form
        ''' </summary>
        ''' <remarks></remarks>
        Public _ModalitaEsterna As String = ""

        ''' <summary>
        ''' modalità di apertura interno al form. 
        ''' </summary>
        ''' <remarks></remarks>
        Public _StatointernoDelForm As String = "LETTURA"

    End Class
End Namespace
