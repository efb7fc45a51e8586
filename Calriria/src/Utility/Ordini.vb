Namespace Utility

Public Class Ordini

    Private cOrdini As dbutility.CalriRia.Database.Mapping.tbl_Ordini
    Private dtOrdiniNULL As DataTable 'avrà tutte le linee d'ordine =NULL
    Public _NumeroRecordNull As Integer = 0

#Region "Costruttori"

    ''' <summary>
    ''' Reads the order lines whose ISBN is null once, here. _NumeroRecordNull reports how many
    ''' NormalizzaISBN will try to fill.
    ''' </summary>
    Public Sub New()

        cOrdini = New dbutility.CalriRia.Database.Mapping.tbl_Ordini
        PublicVariabili._pErrore = ""
        dtOrdiniNULL = cOrdini._GetParametrico(" * ", " isbn  is null", PublicVariabili._pErrore)
        _NumeroRecordNull = dtOrdiniNULL.Rows.Count

    End Sub

#End Region

    Public Sub NormalizzaISBN()

        'vado a recuperare il codice isbn da mettere nell'ordine
        Dim vistaLibri As DataView = New DataView(PublicDataTable.pLibri)  'view che riferisce  pLibri
        Dim _cdpar As Integer
        Dim _id As Integer
        Dim filtro As String = ""

        ' Each update is a separate statement, so a failure partway through leaves the earlier
        ' lines already updated.
        For i As Integer = 0 To dtOrdiniNULL.Rows.Count - 1

            vistaLibri.RowFilter = "" 'disfo il filtro

            ' A DBNull FkAnalib or ID throws on the Integer conversion and stops the remaining
            ' lines.
            _cdpar = dtOrdiniNULL.Rows(i).Item("FkAnalib")
            _id = dtOrdiniNULL.Rows(i).Item("ID") 'identificativo riga ordine da aggiornare


            filtro = " CDPAR=" & _cdpar
            vistaLibri.RowFilter = filtro

            ' Lines whose product is not in the catalogue view stay null and are picked up again
            ' by a later instance.
            If vistaLibri.Count > 0 Then 'è= 0 quando il prodotto nel mag.appena creato

                PublicVariabili._pErrore = ""
                cOrdini = New dbutility.CalriRia.Database.Mapping.tbl_Ordini(_id, PublicVariabili._pErrore)
                cOrdini.Isbn = vistaLibri(0)("CODISBN")
                PublicVariabili._pErrore = ""
                cOrdini._ModificaParametricoLibero(" Update TBL_ORDINI  set ISBN='" & cOrdini.Isbn.Trim.Replace("'", "''") & "' WHERE ID=" & cOrdini.ID, PublicVariabili._pErrore)

            End If

        Next


    End Sub


End Class
End Namespace
