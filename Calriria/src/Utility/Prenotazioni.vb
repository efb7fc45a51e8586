' The constructor loads every reservation row whose ISBN is null and records how many there are.
' NormalizzaISBN then matches each row's FkAnalib against CDPAR in the shared book table pLibri
' and writes that book's CODISBN back to the row. Rows with no matching book are left unchanged.
Namespace Utility

Public Class Prenotazioni

    Private cPrenotazioni As dbutility.CalriRia.Database.Mapping.tbl_Prenotazioni

    Private DtPRenotazioniNull As DataTable 'avrà tutte le linee di prenotazione =NULL
    Public _NumeroRecordNull As Integer = 0
#Region "Costruttori"

    Public Sub New()

        cPrenotazioni = New dbutility.CalriRia.Database.Mapping.tbl_Prenotazioni
        PublicVariabili._pErrore = ""
        ' This snapshot is taken only once, so rows that become null later need a new instance.
        DtPRenotazioniNull = cPrenotazioni._GetParametrico(" * ", " isbn  is null", PublicVariabili._pErrore)
        _NumeroRecordNull = DtPRenotazioniNull.Rows.Count

    End Sub

#End Region

    Public Sub NormalizzaISBN()
        Dim vistaLibri As DataView = New DataView(PublicDataTable.pLibri)  'view che riferisce  pLibri
        Dim _cdpar As Integer
        Dim _id As Integer
        Dim filtro As String = ""
        For i As Integer = 0 To DtPRenotazioniNull.Rows.Count - 1

            vistaLibri.RowFilter = "" 'disfo il filtro

            _cdpar = DtPRenotazioniNull.Rows(i).Item("FkAnalib")
            _id = DtPRenotazioniNull.Rows(i).Item("ID") 'identificativo riga prenotazione da aggiornare


            ' For example, FkAnalib 57 produces the filter " CDPAR=57". When several books match,
            ' only the first one, vistaLibri(0), supplies the ISBN.
            filtro = " CDPAR=" & _cdpar
            vistaLibri.RowFilter = filtro

            If vistaLibri.Count > 0 Then 'è= 0 quando il prodotto nel mag.appena creato

                cPrenotazioni = New dbutility.CalriRia.Database.Mapping.tbl_Prenotazioni(_id)
                cPrenotazioni.Isbn = vistaLibri(0)("CODISBN")
                PublicVariabili._pErrore = ""
                ' The ISBN is trimmed and its single quotes are doubled before it goes into the
                ' SQL literal, so 88'12 becomes 88''12.
                cPrenotazioni._ModificaParametricoLibero(" Update TBL_PRENOTAZIONI  set ISBN='" & cPrenotazioni.Isbn.Trim.Replace("'", "''") & "' WHERE ID=" & cPrenotazioni.id, PublicVariabili._pErrore)

            End If


        Next

    End Sub

End Class
End Namespace
