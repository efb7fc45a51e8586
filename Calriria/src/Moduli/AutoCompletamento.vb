Imports dbutility.CalriRia.Database

Namespace Utility
    Partial Public Class AutoCompletamento

        ''' <summary>
        ''' Tabella dei comuni per l'autocompletamento degli indirizzi.
        ''' </summary>
        Public Class TabellaComuni

            ''' <summary>
            ''' Carica i comuni (Comune, IdComune, Idprovincia, Cap) in PublicDataTable:
            ''' tabella, vista e lista dei nomi.
            ''' </summary>
            Public Shared Sub Popola()
                Dim _comune As New Mapping.COMUNI
                Dim dt As DataTable = _comune.GetRecord_AsDataTable(_comune, PublicVariabili._pErrore, False)
                If dt Is Nothing Then Exit Sub
                dt.CaseSensitive = False
                PublicDataTable._DtAutoCompletamentoComuni = dt
                PublicDataTable._DwAutocompletamentoComuni = New DataView(dt)
                PublicDataTable._AutocompletamentoCollComuni.Clear()
                For Each dr As DataRow In dt.Rows
                    PublicDataTable._AutocompletamentoCollComuni.Add(dr.Item("Comune").ToString.Trim)
                Next
            End Sub

        End Class

    End Class
End Namespace
