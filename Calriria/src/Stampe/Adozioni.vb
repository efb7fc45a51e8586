' Adds report header columns to a table supplied by the caller, fills every row, and returns that
' same table, or Nothing when it is missing or empty. Every row gets the company's own name and
' contacts from InfoAzienda._cAppConfig. CaricaSchema adds the data of one school, loaded once by
' its code, plus the school year and specialization. CaricaSchemaPerEditore adds the data of one
' distributor, taken from the first row, plus each row's book price and line total. Both then
' accept the changes and can write the table's XML schema to a file.
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Namespace Stampe
Public Class Adozioni


    Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable, ByVal iCodScuola As Integer, ByVal iSpecializzazione As String) As DataTable
        Try
            ' Columns are added before the null check. When iDt is Nothing, the empty Catch
            ' swallows the error and the check below returns Nothing. If the columns already
            ' exist, the Catch also swallows the duplicate error, so a second call refills the
            ' existing columns.
            With iDt
                .Columns.Add("AZIENDA", Type.GetType("System.String"))
                .Columns.Add("INDIRIZZO", Type.GetType("System.String"))
                .Columns.Add("PIVA", Type.GetType("System.String"))
                .Columns.Add("TEL", Type.GetType("System.String"))
                .Columns.Add("FAX", Type.GetType("System.String"))
                .Columns.Add("Mail", Type.GetType("System.String"))

                'RIPORTIAMO i dati dell'Istituto Fornitore
                .Columns.Add("Istituto", Type.GetType("System.String"))
                .Columns.Add("IndirizzoIstituto", Type.GetType("System.String"))
                .Columns.Add("CapIstituto", Type.GetType("System.String"))
                .Columns.Add("ComuneIstituto", Type.GetType("System.String"))
                .Columns.Add("ProvinciaIstituto", Type.GetType("System.String"))
                .Columns.Add("CodMeccanografico", Type.GetType("System.String"))
                .Columns.Add("AnnoScolastico", Type.GetType("System.String"))
                .Columns.Add("Specializzazione", Type.GetType("System.String"))

            End With
        Catch ex As Exception
        End Try


        ' An empty table gives Nothing, not an empty table, so callers must test the result.
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then Return Nothing

        ' The school record is read once, outside the loop, because every row gets the same school
        ' data.
        Dim eAnscu0f As New ANSCU0F(iCodScuola)

        For k As Integer = 0 To iDt.Rows.Count - 1

            iDt.Rows(k).Item("Specializzazione") = iSpecializzazione


            iDt.Rows(k).Item("Azienda") = InfoAzienda._cAppConfig.RagSoc
            ' The province is wrapped in brackets only when it is not blank. For example,
            ' Indirizzo "A", Cap "B", Citta "C" and Provincia "P" give "A B C (P)".
            iDt.Rows(k).Item("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & _
                                     IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
            iDt.Rows(k).Item("PIVA") = InfoAzienda._cAppConfig.Part_Iva
            ' The second office phone is appended after a slash only when it is not blank. For
            ' example, "T1" and "T2" give "T1/T2", while "T1" and a blank give "T1".
            iDt.Rows(k).Item("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
            iDt.Rows(k).Item("FAX") = InfoAzienda._cAppConfig.TelFax
            iDt.Rows(k).Item("Mail") = InfoAzienda._cAppConfig.Email


            iDt.Rows(k).Item("Istituto") = eAnscu0f.Scuola
            iDt.Rows(k).Item("IndirizzoIstituto") = eAnscu0f.Indi
            iDt.Rows(k).Item("CapIstituto") = eAnscu0f.Cap
            iDt.Rows(k).Item("ComuneIstituto") = eAnscu0f.eComune
            iDt.Rows(k).Item("ProvinciaIstituto") = eAnscu0f.eProvincia
            iDt.Rows(k).Item("CodMeccanografico") = eAnscu0f.CodMeccanografico
            iDt.Rows(k).Item("AnnoScolastico") = InfoAzienda._cAppConfig.AnnoScolastico

        Next

        ' Marks the filled values as original, so the rows carry no pending changes.
        iDt.AcceptChanges()

        ' WriteXmlSchema writes only the columns and their types, not the row data, to the path
        ' NomeSchema.
        If Flag_CaricaSchema Then iDt.WriteXmlSchema(NomeSchema)

        Return iDt

    End Function


    Function CaricaSchemaPerEditore(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable, _
                                    ByVal iDataOrdine As String, ByVal iIndice As Integer) As DataTable

        ' The check comes first here, so a Nothing table is never touched.
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then Return Nothing

        ' Only the first row's CodDistr is used, so every row is printed with that one
        ' distributor. CodDistr must be numeric text, or CDbl throws.
        Dim aDistribuzione As New ANADIS0F(CDbl(iDt.Rows(0).Item("CodDistr").ToString.Trim))

        Try
            With iDt
                .Columns.Add("AZIENDA", Type.GetType("System.String"))
                .Columns.Add("INDIRIZZO", Type.GetType("System.String"))
                .Columns.Add("PIVA", Type.GetType("System.String"))
                .Columns.Add("TEL", Type.GetType("System.String"))
                .Columns.Add("FAX", Type.GetType("System.String"))
                .Columns.Add("Mail", Type.GetType("System.String"))
                ' DataOrdine is typed DateTime, so iDataOrdine must convert with CDate under the
                ' current culture, or the loop throws.
                .Columns.Add("DataOrdine", Type.GetType("System.DateTime"))

                'RIPORTIAMO i dati del ANADIS0F
                .Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
                .Columns.Add("CAPDistributore", Type.GetType("System.String"))
                .Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
                .Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
                .Columns.Add("TELDistributore", Type.GetType("System.String"))
                .Columns.Add("FAXDistributore", Type.GetType("System.String"))
                .Columns.Add("EMAILDistributore", Type.GetType("System.String"))

                .Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
                .Columns.Add("PrezzoTotale", Type.GetType("System.Double"))

            End With
        Catch ex As Exception
        End Try


        For k As Integer = 0 To iDt.Rows.Count - 1

            ' The book record is read once per row, by that row's FkAnalib key.
            Dim ElibriInfo As New ANLIB0F(CInt(iDt.Rows(k).Item("FkAnalib").ToString))

            iDt.Rows(k).Item("Azienda") = InfoAzienda._cAppConfig.RagSoc
            iDt.Rows(k).Item("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & _
                                     IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
            iDt.Rows(k).Item("PIVA") = InfoAzienda._cAppConfig.Part_Iva
            iDt.Rows(k).Item("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
            iDt.Rows(k).Item("FAX") = InfoAzienda._cAppConfig.TelFax
            iDt.Rows(k).Item("Mail") = InfoAzienda._cAppConfig.Email
            iDt.Rows(k).Item("DataOrdine") = CDate(iDataOrdine)


            iDt.Rows(k).Item("INDIRIZZODistributore") = aDistribuzione.INDI
            iDt.Rows(k).Item("CAPDistributore") = aDistribuzione.CAP
            iDt.Rows(k).Item("COMUNEDistributore") = aDistribuzione.COMUNE
            iDt.Rows(k).Item("PROVINCIADistributore") = aDistribuzione.PRO
            iDt.Rows(k).Item("TELDistributore") = aDistribuzione.TEL & IIf(aDistribuzione.TEL2.Length > 0, "/" & aDistribuzione.TEL2, "")
            iDt.Rows(k).Item("FAXDistributore") = aDistribuzione.FAX
            iDt.Rows(k).Item("EMAILDistributore") = aDistribuzione.EMAIL

            iDt.Rows(k).Item("PrezzoUnitario") = ElibriInfo.EURO
            ' The line total is the unit price times the row's qtaOrd. For example, EURO 12.5 and
            ' qtaOrd 4 give 50.
            iDt.Rows(k).Item("PrezzoTotale") = ElibriInfo.EURO * iDt.Rows(k).Item("qtaOrd")
        Next


        iDt.AcceptChanges()
        If Flag_CaricaSchema Then iDt.WriteXmlSchema(NomeSchema)

        Return iDt

    End Function

End Class


End Namespace
