''' <summary>
''' Tabelle caricate all'avvio e condivise dai form.
''' </summary>
Public Module PublicDataTable

    Public pLibri As DataTable
    Public pDWlibri As DataView
    Public pMaterie As DataTable
    Public pAutocompletamentoMaterie As New AutoCompleteStringCollection
    Public pFiltriComuniLavoro As DataTable
    Public pFiltriScuoleUtilizzate As DataTable

    ''' <summary>Comuni (Comune, IdComune, Idprovincia, Cap) per l'autocompletamento.</summary>
    Public _DtAutoCompletamentoComuni As New DataTable
    Public _DwAutocompletamentoComuni As New DataView
    Public _AutocompletamentoCollComuni As New AutoCompleteStringCollection

End Module
