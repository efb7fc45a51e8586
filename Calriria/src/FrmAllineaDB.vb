Imports dbutility.CalriRia.Database

''' <summary>
''' Administrator tool (opened from FrmSuperUser): runs on demand the book archive alignment that the
''' start-up runs when needed: codes for books without CDPAR, then removal of duplicate CDPAR codes.
''' </summary>
Public Class FrmAllineaDB

    Private Sub CmdAllinea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAllinea.Click
        ' The button stays disabled for the whole run, so a second click handled during DoEvents
        ' cannot start an overlapping alignment.
        CmdAllinea.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' The error text is cleared first, so the final status reports only errors from this run.
        _pErrore = ""
        Dim Libri As New Mapping.ANLIB0F()
        Dim LibriQuery As New Query.ANLIB0F()

        LblStato.Text = "Allineamento codici CD PAR mancanti ..."
        Application.DoEvents()
        If Libri.Get_count_CDPAR_NULL(_pErrore, False) > 0 Then
            Dim Codice As Integer = 0
            ' Codes continue from the current maximum and are raised before each use; for example,
            ' a maximum of 500 and three rows gives 501, 502 and 503.
            LibriQuery.GetMaxCODICE(Codice, _pErrore)
            Dim dt As DataTable = Libri.GetRecord_CDPAR_NULL_AsDataTable(_pErrore, False)
            For i As Integer = 0 To dt.Rows.Count - 1
                Codice += 1
                LblStato.Text = "Allineamento Riga " & (i + 1).ToString & " di " & dt.Rows.Count
                Application.DoEvents()
                Libri._updateCDPAR(dt.Rows(i).Item("CODISBN").ToString, Codice, _pErrore)
            Next
        End If

        LblStato.Text = "Eliminazione CD PAR doppi ..."
        Application.DoEvents()
        ' The duplicate cleanup runs only when the count reports at least one duplicate.
        If Libri.Get_count_CDPAR_DOPPIONI(_pErrore, False) > 0 Then LibriQuery.EseguiPulisciCDPAR()

        Me.Cursor = Cursors.Default
        CmdAllinea.Enabled = True
        LblStato.Text = If(_pErrore.Trim.Length = 0, "Allineamento terminato", "Allineamento terminato con errori: " & _pErrore)
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' The form is only hidden, so the same instance can be shown again.
        Me.Hide()
    End Sub

End Class
