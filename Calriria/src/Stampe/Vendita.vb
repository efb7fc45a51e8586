' Adds company, document number and document date columns to a table supplied by the caller and
' fills them on every row. Company text comes from _cAppConfig, which this method reads but never
' assigns, so it must already hold a loaded configuration. The caller's own table is modified and
' returned, or Nothing is returned for a missing or empty table.
Namespace Stampe
Public Class Vendita
#Region "Stampe"
#Region "Vendita Schema"
    ''' <summary>
    ''' Carica lo schema per il riepilogo 
    ''' </summary>
    Public Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, _
                                ByVal NomeSchema As String, _
                                ByVal iDt As DataTable, _
                                ByVal iNumDoc As String, _
                                ByVal iDataDoc As Date _
                                ) As DataTable
        ' Each column is added in its own Try, so an existing column is kept and only that
        ' addition is skipped. If iDt is Nothing every Add raises and is swallowed, and the check
        ' below returns Nothing.
        Try
            iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("PIVA", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("TEL", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("FAX", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("Mail", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("NDOC", Type.GetType("System.String"))
        Catch ex As Exception

        End Try
        Try
            iDt.Columns.Add("DataDocumento", Type.GetType("System.DateTime"))
        Catch ex As Exception

        End Try

        Try
            If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
                Return Nothing
            End If
        Catch ex As Exception

        End Try
        For Idx As Integer = 0 To iDt.Rows.Count - 1
            iDt.Rows(Idx)("Azienda") = _cAppConfig.RagSoc
            ' Address parts are joined by spaces, and the province is wrapped in parentheses only
            ' when non-blank. A Provincia of " AB " yields "(AB)", while a blank one leaves the
            ' text ending in a space.
            iDt.Rows(Idx)("INDIRIZZO") = _cAppConfig.Indirizzo & " " & _cAppConfig.Cap & " " & _cAppConfig.Citta & " " & IIf(_cAppConfig.Provincia.Trim.Length > 0, "(" & _cAppConfig.Provincia.Trim & ")", "")
            iDt.Rows(Idx)("PIVA") = _cAppConfig.Part_Iva
            ' TelUff2 is appended after a slash only when it is non-blank once trimmed.
            iDt.Rows(Idx)("TEL") = _cAppConfig.TelUff1 & IIf(_cAppConfig.TelUff2.Trim.Length > 0, "/" & _cAppConfig.TelUff2, "")
            iDt.Rows(Idx)("FAX") = _cAppConfig.TelFax
            iDt.Rows(Idx)("Mail") = _cAppConfig.Email
            iDt.Rows(Idx)("NDOC") = iNumDoc
            iDt.Rows(Idx)("DataDocumento") = iDataDoc
        Next
        ' AcceptChanges marks every row Unchanged, so the caller's table does not report these
        ' writes as pending edits.
        iDt.AcceptChanges()
        If Flag_CaricaSchema Then
            iDt.WriteXmlSchema(NomeSchema)
        End If
        Return iDt
    End Function

#End Region
#End Region
End Class
End Namespace
