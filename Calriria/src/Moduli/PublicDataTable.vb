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

    ''' <summary>Encloses LIKE wildcard and bracket characters in brackets so that a RowFilter matches them literally.</summary>
    Public Function EscapeLike(ByVal testo As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In testo
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

End Module
