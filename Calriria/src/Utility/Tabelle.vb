Imports System.Data.SqlClient


Namespace Utility
Public Class Tabelle

    'Scopo: aggiunge la colonna imgStato 
    Public Shared Sub AggiungiImgTable(ByRef Tabella As DataTable)
        ' Add throws if an ImgStato column already exists. Each image file is named after the
        ' row's Fkstato value plus ".png".
        Tabella.Columns.Add("ImgStato", System.Type.GetType("System.Byte[]"))
        For Each _rowView In Tabella.Rows
            'ho bisogno di associare ogni img al suo stato!
            _rowView.Item("imgStato") = Calriria.GestoreForm.Controlli.imgBox.GetBytesFromFile(PublicDir.PathStati & _rowView.Item("Fkstato").ToString & ".png")
        Next
        ' Marks the filled images as unchanged, so an update does not see them as edits.
        Tabella.AcceptChanges()
    End Sub

End Class
End Namespace
