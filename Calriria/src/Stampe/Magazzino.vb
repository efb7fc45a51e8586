' Prepares DataTables for printed warehouse documents by adding header columns, filling every row
' with the company's own details from InfoAzienda._cAppConfig, and optionally writing the table's
' XML schema to a file. CaricaSchema adds only the company block. The other three methods also add
' a counterparty block, read once from the first row's FKDISTRIB, and per-title data read for each
' row by its isbn. Each method changes the caller's table in place, calls AcceptChanges, and
' returns that same table, or Nothing when the table is Nothing or has no rows. The three longer
' methods expect the input to carry isbn, FKDISTRIB and QTA_NUOVO columns.
Imports System.Data.SqlClient
Imports DLLPrint
Imports DLLPrint.ClsRepPrint
Imports dbUtility
Imports dbUtility.Sybase
Imports Calriria.SysAdmin.BusinessLayer

Imports dbutility.CalriRia.Database.Manager
Imports dbutility.CalriRia.Database.Mapping
Imports DevComponents.DotNetBar
Namespace Stampe

''' <summary>
''' Holds no fields; each method works only on the table it is given and on the shared
''' InfoAzienda._cAppConfig and PublicVariabili values.
''' </summary>
Public Class Magazzino

    ''' <summary>
    ''' Adds and fills only the six company columns, leaving every other column of the input
    ''' untouched.
    ''' </summary>
    Public Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, _
 ByVal NomeSchema As String, _
iDt As DataTable) As DataTable

        'SCRITTURA SCHEMA XML 
        Dim iRow As DataRow
        If iDt Is Nothing Then
            Return Nothing
        End If
        ' These adds are not inside a Try, so a table that already has any of these columns makes
        ' Columns.Add throw to the caller. Calling this twice on the same table therefore fails.
        iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
        iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
        iDt.Columns.Add("PIVA", Type.GetType("System.String"))
        iDt.Columns.Add("TEL", Type.GetType("System.String"))
        iDt.Columns.Add("FAX", Type.GetType("System.String"))
        iDt.Columns.Add("Mail", Type.GetType("System.String"))

        ' An empty table still returns Nothing here, but it keeps the six columns just added.
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
            Return Nothing
        Else
            For Each iRow In iDt.Rows

                ' "Azienda" finds the AZIENDA column because DataTable column lookup falls back to
                ' a case-insensitive match when there is no exact one.
                iRow("Azienda") = InfoAzienda._cAppConfig.RagSoc
                ' Joins street, postal code and city with spaces, then the trimmed province in
                ' brackets. For example, Via Roma 1, 00100, Roma, RM gives "Via Roma 1 00100 Roma
                ' (RM)". A blank province leaves a trailing space.
                iRow("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo + " " + InfoAzienda._cAppConfig.Cap + " " + _
                                            InfoAzienda._cAppConfig.Citta + " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" + InfoAzienda._cAppConfig.Provincia.Trim + ")", "")

                iRow("PIVA") = InfoAzienda._cAppConfig.Part_Iva
                ' The second number is added after a slash only when it is non-blank once trimmed,
                ' and it is added untrimmed. For example, "06 111" and "06 222" give "06 111/06
                ' 222".
                iRow("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" + InfoAzienda._cAppConfig.TelUff2, "")
                iRow("FAX") = InfoAzienda._cAppConfig.TelFax
                iRow("Mail") = InfoAzienda._cAppConfig.Email
            Next

            ' Marks the filled values as original rather than pending changes, so later change
            ' tracking on the returned table sees no modified rows.
            iDt.AcceptChanges()

            If Flag_CaricaSchema Then
                ' Writes only the schema, not the row data, to the path in NomeSchema, so a report
                ' layout can be built on the added columns.
                iDt.WriteXmlSchema(NomeSchema)
            End If

            Return iDt
        End If

    End Function
    ''' <summary>
    ''' Builds the return document: company block, distributor block and per-title details with line
    ''' totals.
    ''' </summary>
    Public Function CaricaSchemaPerReso(ByVal Flag_CaricaSchema As Boolean, _
 ByVal NomeSchema As String, _
iDt As DataTable) As DataTable

        'SCRITTURA SCHEMA XML PER IL DOCUMENTO DI RESO 
        Dim iRow1 As DataRow
        ' Starts from an empty distributor record, so a failed lookup below still leaves an object
        ' whose fields can be read in the loop.
        Dim objAnaDis As New ANADIS0F
        Dim objAnalib As ANLIB0F
        Dim objedi As ANEDI0F
        ' Unlike CaricaSchema, this checks for an empty table before adding any columns, so an
        ' empty input is returned unchanged.
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
            Return Nothing
        Else
            Try
                ' Only the first row's FKDISTRIB is used, converted with CDbl. A DBNull, a
                ' non-numeric value or a failing lookup is swallowed and the empty record stays in
                ' use.
                objAnaDis = New ANADIS0F(CDbl(iDt.Rows(0).Item("FKDISTRIB")))
            Catch ex As Exception

            End Try

            ' Clears the shared error text before the table is built.
            PublicVariabili._pErrore = ""

            Try
                Try


                    ' The first Add that throws (for example, on a column that already exists)
                    ' skips all later adds, and the error is discarded. A later assignment to a
                    ' skipped column then fails inside the loop.
                    iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
                    iDt.Columns.Add("PIVA", Type.GetType("System.String"))
                    iDt.Columns.Add("TEL", Type.GetType("System.String"))
                    iDt.Columns.Add("FAX", Type.GetType("System.String"))
                    iDt.Columns.Add("Mail", Type.GetType("System.String"))
                    iDt.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
                    iDt.Columns.Add("NomeDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("CAPDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("TELDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("FAXDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("EMAILDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
                    iDt.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
                    iDt.Columns.Add("CodiceCliente", Type.GetType("System.String"))
                    iDt.Columns.Add("QTAORD", Type.GetType("System.Int32"))
                    iDt.Columns.Add("autore", Type.GetType("System.String"))
                    iDt.Columns.Add("titolo", Type.GetType("System.String"))
                    iDt.Columns.Add("Editore", Type.GetType("System.String"))

                Catch exe As Exception
                End Try
            Catch ex As Exception

            End Try

            ' Every row costs two record loads: the title by isbn, then its publisher by the
            ' title's CODED value.
            For Each iRow1 In iDt.Rows
                ' ToString turns a DBNull isbn into an empty string rather than throwing.
                objAnalib = New ANLIB0F(iRow1("isbn").ToString)
                objedi = New ANEDI0F(objAnalib.CODED)
                iRow1("Azienda") = InfoAzienda._cAppConfig.RagSoc
                iRow1("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo + " " + InfoAzienda._cAppConfig.Cap + " " + _
                                            InfoAzienda._cAppConfig.Citta + " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" + InfoAzienda._cAppConfig.Provincia.Trim + ")", "")

                iRow1("PIVA") = InfoAzienda._cAppConfig.Part_Iva
                iRow1("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" + InfoAzienda._cAppConfig.TelUff2, "")
                iRow1("FAX") = InfoAzienda._cAppConfig.TelFax
                iRow1("Mail") = InfoAzienda._cAppConfig.Email
                ' The distributor fields are the same on every row, because objAnaDis was loaded
                ' once from the first row.
                iRow1("CodiceCliente") = objAnaDis.CodCli
                iRow1("NomeDistributore") = objAnaDis.DESCRI
                iRow1("INDIRIZZODistributore") = objAnaDis.INDI
                iRow1("CAPDistributore") = objAnaDis.CAP
                iRow1("COMUNEDistributore") = objAnaDis.COMUNE
                iRow1("PROVINCIADistributore") = objAnaDis.PRO
                ' Unlike the company phone, the second distributor number is tested by raw length
                ' without trimming, so a value made only of spaces still adds a slash.
                iRow1("TELDistributore") = objAnaDis.TEL & IIf(objAnaDis.TEL2.Length > 0, "/" + objAnaDis.TEL2, "")
                iRow1("FAXDistributore") = objAnaDis.FAX
                iRow1("EMAILDistributore") = objAnaDis.EMAIL
                iRow1("PrezzoUnitario") = objAnalib.EURO
                ' Multiplies the unit price by the absolute value of QTA_NUOVO, so negative
                ' movement quantities give positive totals. For example, EURO 12.5 with QTA_NUOVO
                ' -3 gives 37.5, and 0 gives 0. The comparison is late-bound, so QTA_NUOVO must
                ' hold a numeric value.
                iRow1("PrezzoTotale") = objAnalib.EURO * IIf(iRow1("QTA_NUOVO") > 0, iRow1("QTA_NUOVO"), -1 * iRow1("QTA_NUOVO"))
                ' "Autore" writes to the column added as "autore" through the case-insensitive
                ' column lookup.
                iRow1("Autore") = objAnalib.AUTORE
                iRow1("titolo") = objAnalib.TITOLO
                iRow1("Editore") = objedi.EDITORE

            Next

            iDt.AcceptChanges()

            If Flag_CaricaSchema Then
                iDt.WriteXmlSchema(NomeSchema)
            End If
            ' Returns the same instance that was passed in, now widened with the added columns.
            Return iDt

        End If
    End Function


    ''' <summary>
    ''' Follows the same steps as CaricaSchemaPerReso, but the counterparty is a client record, so
    ''' one report layout serves returns from both distributors and clients.
    ''' </summary>
    Public Function CaricaSchemaPerResoDACliente(ByVal Flag_CaricaSchema As Boolean, _
 ByVal NomeSchema As String, _
iDt As DataTable) As DataTable

        'SCRITTURA SCHEMA XML PER IL DOCUMENTO DI RESO 
        Dim iRow1 As DataRow
        Dim objAnaCli As New ANACLI0F
        Dim objAnalib As ANLIB0F
        Dim objedi As ANEDI0F
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
            Return Nothing
        Else
            Try
                ' Here FKDISTRIB is read as a client key with CInt, which rounds fractional values
                ' and throws on values outside the Int32 range. Such a failure leaves the empty
                ' client record in use.
                objAnaCli = New ANACLI0F(CInt(iDt.Rows(0).Item("FKDISTRIB")))
            Catch ex As Exception

            End Try

            PublicVariabili._pErrore = ""

            Try
                Try


                    iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
                    iDt.Columns.Add("PIVA", Type.GetType("System.String"))
                    iDt.Columns.Add("TEL", Type.GetType("System.String"))
                    iDt.Columns.Add("FAX", Type.GetType("System.String"))
                    iDt.Columns.Add("Mail", Type.GetType("System.String"))
                    iDt.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
                    iDt.Columns.Add("NomeDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("CAPDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("TELDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("FAXDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("EMAILDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
                    iDt.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
                    iDt.Columns.Add("CodiceCliente", Type.GetType("System.String"))
                    iDt.Columns.Add("QTAORD", Type.GetType("System.Int32"))
                    iDt.Columns.Add("autore", Type.GetType("System.String"))
                    iDt.Columns.Add("titolo", Type.GetType("System.String"))
                    iDt.Columns.Add("Editore", Type.GetType("System.String"))

                Catch exe As Exception
                End Try
            Catch ex As Exception

            End Try

            For Each iRow1 In iDt.Rows
                objAnalib = New ANLIB0F(iRow1("isbn").ToString)
                objedi = New ANEDI0F(objAnalib.CODED)
                iRow1("Azienda") = InfoAzienda._cAppConfig.RagSoc
                iRow1("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo + " " + InfoAzienda._cAppConfig.Cap + " " + _
                                            InfoAzienda._cAppConfig.Citta + " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" + InfoAzienda._cAppConfig.Provincia.Trim + ")", "")

                iRow1("PIVA") = InfoAzienda._cAppConfig.Part_Iva
                iRow1("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" + InfoAzienda._cAppConfig.TelUff2, "")
                iRow1("FAX") = InfoAzienda._cAppConfig.TelFax
                iRow1("Mail") = InfoAzienda._cAppConfig.Email
                ' The client's code and NOME go into the Distributore columns, so the column names
                ' stay the same as in the distributor variants.
                iRow1("CodiceCliente") = objAnaCli.CODCLI
                iRow1("NomeDistributore") = objAnaCli.NOME
                iRow1("INDIRIZZODistributore") = objAnaCli.INDI
                iRow1("CAPDistributore") = objAnaCli.CAP
                iRow1("COMUNEDistributore") = objAnaCli.COMUNE
                iRow1("PROVINCIADistributore") = objAnaCli.PRO
                ' The second client number follows the same untrimmed length test as the
                ' distributor phone.
                iRow1("TELDistributore") = objAnaCli.TEL & IIf(objAnaCli.TEL2.Length > 0, "/" + objAnaCli.TEL2, "")
                iRow1("FAXDistributore") = objAnaCli.FAX
                iRow1("EMAILDistributore") = objAnaCli.EMAIL
                iRow1("PrezzoUnitario") = objAnalib.EURO
                ' This is the same absolute-quantity total as the distributor return. For example,
                ' EURO 8 with QTA_NUOVO 5 gives 40.
                iRow1("PrezzoTotale") = objAnalib.EURO * IIf(iRow1("QTA_NUOVO") > 0, iRow1("QTA_NUOVO"), -1 * iRow1("QTA_NUOVO"))
                iRow1("Autore") = objAnalib.AUTORE
                iRow1("titolo") = objAnalib.TITOLO
                iRow1("Editore") = objedi.EDITORE

            Next

            ' Accepts the filled values so the returned rows carry no pending changes.
            iDt.AcceptChanges()

            If Flag_CaricaSchema Then
                iDt.WriteXmlSchema(NomeSchema)
            End If
            Return iDt

        End If
    End Function

    ''' <summary>
    ''' Builds the receiving document. The code matches CaricaSchemaPerReso step for step, so a
    ''' change to one of the two must be copied into the other by hand.
    ''' </summary>
    Public Function CaricaSchemaPerDocumentoDiCarico(ByVal Flag_CaricaSchema As Boolean, _
 ByVal NomeSchema As String, _
iDt As DataTable) As DataTable

        'SCRITTURA SCHEMA XML PER IL DOCUMENTO DI CARICO 
        Dim iRow1 As DataRow
        Dim objAnaDis As New ANADIS0F
        Dim objAnalib As ANLIB0F
        Dim objedi As ANEDI0F
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
            Return Nothing
        Else
            Try
                ' The distributor is again taken from the first row only, and a failed lookup is
                ' ignored.
                objAnaDis = New ANADIS0F(CDbl(iDt.Rows(0).Item("FKDISTRIB")))
            Catch ex As Exception

            End Try

            PublicVariabili._pErrore = ""

            Try
                Try


                    iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
                    iDt.Columns.Add("PIVA", Type.GetType("System.String"))
                    iDt.Columns.Add("TEL", Type.GetType("System.String"))
                    iDt.Columns.Add("FAX", Type.GetType("System.String"))
                    iDt.Columns.Add("Mail", Type.GetType("System.String"))
                    iDt.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
                    iDt.Columns.Add("NomeDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("CAPDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("TELDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("FAXDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("EMAILDistributore", Type.GetType("System.String"))
                    iDt.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
                    iDt.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
                    iDt.Columns.Add("CodiceCliente", Type.GetType("System.String"))
                    iDt.Columns.Add("QTAORD", Type.GetType("System.Int32"))
                    iDt.Columns.Add("autore", Type.GetType("System.String"))
                    iDt.Columns.Add("titolo", Type.GetType("System.String"))
                    iDt.Columns.Add("Editore", Type.GetType("System.String"))

                Catch exe As Exception
                End Try
            Catch ex As Exception

            End Try

            ' The title and publisher are looked up again for each row, exactly as in the return
            ' variants.
            For Each iRow1 In iDt.Rows
                objAnalib = New ANLIB0F(iRow1("isbn").ToString)
                objedi = New ANEDI0F(objAnalib.CODED)
                iRow1("Azienda") = InfoAzienda._cAppConfig.RagSoc
                iRow1("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo + " " + InfoAzienda._cAppConfig.Cap + " " + _
                                            InfoAzienda._cAppConfig.Citta + " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" + InfoAzienda._cAppConfig.Provincia.Trim + ")", "")

                iRow1("PIVA") = InfoAzienda._cAppConfig.Part_Iva
                iRow1("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" + InfoAzienda._cAppConfig.TelUff2, "")
                iRow1("FAX") = InfoAzienda._cAppConfig.TelFax
                iRow1("Mail") = InfoAzienda._cAppConfig.Email
                ' Every row repeats the single distributor's details, so the header can be printed
                ' from any row.
                iRow1("CodiceCliente") = objAnaDis.CodCli
                iRow1("NomeDistributore") = objAnaDis.DESCRI
                iRow1("INDIRIZZODistributore") = objAnaDis.INDI
                iRow1("CAPDistributore") = objAnaDis.CAP
                iRow1("COMUNEDistributore") = objAnaDis.COMUNE
                iRow1("PROVINCIADistributore") = objAnaDis.PRO
                iRow1("TELDistributore") = objAnaDis.TEL & IIf(objAnaDis.TEL2.Length > 0, "/" + objAnaDis.TEL2, "")
                iRow1("FAXDistributore") = objAnaDis.FAX
                iRow1("EMAILDistributore") = objAnaDis.EMAIL
                iRow1("PrezzoUnitario") = objAnalib.EURO
                ' Quantities here are also turned positive before being multiplied by the unit
                ' price.
                iRow1("PrezzoTotale") = objAnalib.EURO * IIf(iRow1("QTA_NUOVO") > 0, iRow1("QTA_NUOVO"), -1 * iRow1("QTA_NUOVO"))
                iRow1("Autore") = objAnalib.AUTORE
                iRow1("titolo") = objAnalib.TITOLO
                iRow1("Editore") = objedi.EDITORE

            Next

            ' Clears the change state so only the final values remain current.
            iDt.AcceptChanges()

            If Flag_CaricaSchema Then
                iDt.WriteXmlSchema(NomeSchema)
            End If
            ' The caller gets back its own table, not a copy.
            Return iDt

        End If
    End Function

End Class


End Namespace
