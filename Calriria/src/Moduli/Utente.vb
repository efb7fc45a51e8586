''' <summary>
''' Utente collegato.
''' </summary>
Public Module Utente

    ''' <summary>
    ''' Starts at -1 rather than zero; the fields below start empty.
    ''' </summary>
    Public IdUtente As Integer = -1
    Public Denominazione As String = ""
    Public TipoUtente As String = ""
    Public Ruolo As String = ""

End Module
