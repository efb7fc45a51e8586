' Prepares DataTables for order reports by adding header columns for the company, and in some
' methods for the distributor and the book, then filling them in every row. Company data always
' comes from InfoAzienda._cAppConfig; distributor data comes from ANADIS0F, book data from
' ANLIB0F, and print state or order rows come from TBL_ORDINI queries. Each method follows the
' same order: add the columns, fill each row, call AcceptChanges, and when Flag_CaricaSchema is
' set write the table's XML schema to the path NomeSchema before returning the table.
Imports dbutility.CalriRia.Database.Mapping
Imports System.Data
Imports Calriria.Strutture
Namespace Stampe
Public Class Ordini
    ''' <summary>
    ''' Adds the six company columns to iDt without a Try, so the table must not already hold any of
    ''' them, since Columns.Add raises on a duplicate name. If iDt has no rows, the columns are
    ''' still added but the method returns Nothing.
    ''' </summary>
    Public Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable) As DataTable
        If iDt Is Nothing Then Return Nothing
        iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
        iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
        iDt.Columns.Add("PIVA", Type.GetType("System.String"))
        iDt.Columns.Add("TEL", Type.GetType("System.String"))
        iDt.Columns.Add("FAX", Type.GetType("System.String"))
        iDt.Columns.Add("Mail", Type.GetType("System.String"))

        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then Return Nothing
        For i As Integer = 0 To iDt.Rows.Count - 1
            ' Column lookup in a DataColumnCollection ignores case when the name is unambiguous,
            ' so "Azienda" finds the column added as "AZIENDA".
            iDt.Rows(i)("Azienda") = InfoAzienda._cAppConfig.RagSoc
            ' IIf evaluates both branches, so Provincia.Trim runs in either case. The province is
            ' appended only when it is not blank: a Provincia of " XY " gives "Indirizzo Cap Citta
            ' (XY)", while a blank one leaves a trailing space after Citta.
            iDt.Rows(i)("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
            iDt.Rows(i)("PIVA") = InfoAzienda._cAppConfig.Part_Iva
            ' The second phone number is joined with "/" only when it is not blank after trimming,
            ' but it is appended untrimmed.
            iDt.Rows(i)("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
            iDt.Rows(i)("FAX") = InfoAzienda._cAppConfig.TelFax
            iDt.Rows(i)("Mail") = InfoAzienda._cAppConfig.Email
        Next
        ' Commits the filled values so every row ends up in the Unchanged state before the table
        ' is returned.
        iDt.AcceptChanges()
        If Flag_CaricaSchema Then
            iDt.WriteXmlSchema(NomeSchema)
        End If
        Return iDt
    End Function
    ''' <summary>
    ''' Unlike the first overload, the column Adds sit in a Try. They stop at the first name already
    ''' present, so later columns such as DataOrdine and isStampato are added only if all the
    ''' earlier ones were missing too. A Nothing iDt also fails inside the Try and is then turned
    ''' into a Nothing result by the check below.
    ''' </summary>
    Public Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable, ByVal iDataOrdine As String) As DataTable
        Try
            iDt.Columns.Add("AZIENDA", Type.GetType("System.String"))
            iDt.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
            iDt.Columns.Add("PIVA", Type.GetType("System.String"))
            iDt.Columns.Add("TEL", Type.GetType("System.String"))
            iDt.Columns.Add("FAX", Type.GetType("System.String"))
            iDt.Columns.Add("Mail", Type.GetType("System.String"))
            iDt.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
            iDt.Columns.Add("isStampato", Type.GetType("System.Boolean"))
        Catch ex As Exception
            'sicuramente sono già presenti
        End Try


        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then Return Nothing
        For i As Integer = 0 To iDt.Rows.Count - 1
            iDt.Rows(i)("Azienda") = InfoAzienda._cAppConfig.RagSoc
            iDt.Rows(i)("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
            iDt.Rows(i)("PIVA") = InfoAzienda._cAppConfig.Part_Iva
            iDt.Rows(i)("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
            iDt.Rows(i)("FAX") = InfoAzienda._cAppConfig.TelFax
            iDt.Rows(i)("Mail") = InfoAzienda._cAppConfig.Email
            ' CDate parses iDataOrdine using the current culture; a string it cannot parse raises
            ' an exception that nothing here catches.
            iDt.Rows(i)("DataOrdine") = CDate(iDataOrdine)
            ' Builds a TBL_ORDINI filter for each row, keyed by that row's CodDistr and the order
            ' date. This means one lookup is made per row, and iDt must carry a CodDistr column
            ' that is not null.
            Dim myOrdine As New TBL_ORDINI
            myOrdine.CodDistr = CStr(iDt.Rows(i)("CodDistr"))
            myOrdine.DATAORD = CDate(iDataOrdine)
            myOrdine.DATAINS = CDate("01/01/1990")
            myOrdine.DATAMOD = CDate("01/01/1990")
            Dim iDtordine As DataTable = myOrdine._GetRecord_AsDataTable(myOrdine, PublicVariabili._pErrore, False)
            ' Only the first matching order's IsStampato is copied. When there is no match, or the
            ' lookup returns Nothing, the row is marked as not printed.
            If Not iDtordine Is Nothing AndAlso iDtordine.Rows.Count > 0 Then
                iDt.Rows(i)("isStampato") = iDtordine.Rows(0)("IsStampato")
            Else
                iDt.Rows(i)("isStampato") = False
            End If


        Next
        iDt.AcceptChanges()
        If Flag_CaricaSchema Then
            iDt.WriteXmlSchema(NomeSchema)
        End If
        Return iDt
    End Function

    ''' <summary>
    ''' Returns a new table built from an order query for a single distributor, not iDt itself. iDt
    ''' only decides whether the method goes on: Nothing or no rows returns Nothing.
    ''' </summary>
    Public Function CaricaSchemaPerEditore(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable, ByVal iCodiceDistributore As Integer, ByVal iDataOrdine As String, ByVal iIndice As Integer, ByVal iCkOrdiniEvasi As Boolean, ByVal IsStampaDefinitiva As Boolean) As DataTable
        '***'*** CREO ORDINE
        Dim iAnaDistrib As New ANADIS0F
        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then Return Nothing
        ' If the distributor cannot be loaded, iAnaDistrib stays the blank instance created above,
        ' and every row gets that instance's distributor fields.
        Try
            iAnaDistrib = New ANADIS0F(CDbl(iCodiceDistributore))
        Catch ex As Exception
        End Try

        Dim myOrdine As New TBL_ORDINI
        myOrdine.DATAORD = CDate(iDataOrdine)
        myOrdine.CodDistr = CStr(iCodiceDistributore)

        ' Builds the state filter passed to the query. ReDim on a Nothing array creates it, and an
        ' upper bound of 2 gives {0, 50, 100}; with iCkOrdiniEvasi the bound of 4 adds 500 and
        ' 600.
        Dim iStatoOrdiniInt() As Integer = Nothing
        If iCkOrdiniEvasi = True Then
            ReDim Preserve iStatoOrdiniInt(4)
        Else
            ReDim Preserve iStatoOrdiniInt(2)
        End If
        iStatoOrdiniInt(0) = 0
        iStatoOrdiniInt(1) = 50
        iStatoOrdiniInt(2) = 100
        If iCkOrdiniEvasi = True Then
            iStatoOrdiniInt(3) = 500
            iStatoOrdiniInt(4) = 600
        End If


        Dim iDtOrdine As DataTable
        ' Clears the shared error text before the query, which receives PublicVariabili._pErrore
        ' as an argument.
        PublicVariabili._pErrore = ""
        iDtOrdine = myOrdine._GetElencoOrdiniGroupBYConIsbn_asDataTable(myOrdine, iStatoOrdiniInt, PublicVariabili._pErrore, False, True, True)


        ' Same stop-at-first-duplicate rule as above. If the query returned a table that already
        ' holds AZIENDA, none of the distributor, price or book columns are added here.
        Try
            iDtOrdine.Columns.Add("AZIENDA", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("PIVA", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("TEL", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("FAX", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("Mail", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))

            iDtOrdine.Columns.Add("NomeDistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("CAPDistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("TELDistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("FAXDistributore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("EMAILDistributore", Type.GetType("System.String"))

            iDtOrdine.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
            iDtOrdine.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
            iDtOrdine.Columns.Add("CodiceCliente", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("IsStampaDefinitiva", Type.GetType("System.Boolean"))
            iDtOrdine.Columns.Add("QTAORD", Type.GetType("System.Int32"))
            iDtOrdine.Columns.Add("autore", Type.GetType("System.String"))
            iDtOrdine.Columns.Add("titolo", Type.GetType("System.String"))

        Catch ex As Exception
            'sicuramente sono già presenti
        End Try

        For i As Integer = 0 To iDtOrdine.Rows.Count - 1
            ' Loads the book for each row by its isbn, giving the price, author and title used
            ' below.
            Dim iAnaLibro As New ANLIB0F(iDtOrdine.Rows(i)("isbn").ToString)
            iDtOrdine.Rows(i)("Azienda") = InfoAzienda._cAppConfig.RagSoc
            iDtOrdine.Rows(i)("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
            iDtOrdine.Rows(i)("PIVA") = InfoAzienda._cAppConfig.Part_Iva
            iDtOrdine.Rows(i)("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
            iDtOrdine.Rows(i)("FAX") = InfoAzienda._cAppConfig.TelFax
            iDtOrdine.Rows(i)("Mail") = InfoAzienda._cAppConfig.Email
            iDtOrdine.Rows(i)("DataOrdine") = CType(iDataOrdine, Date)
            iDtOrdine.Rows(i)("CodiceCliente") = iAnaDistrib.CodCli
            iDtOrdine.Rows(i)("NomeDistributore") = iAnaDistrib.DESCRI
            iDtOrdine.Rows(i)("INDIRIZZODistributore") = iAnaDistrib.INDI
            iDtOrdine.Rows(i)("CAPDistributore") = iAnaDistrib.CAP
            iDtOrdine.Rows(i)("COMUNEDistributore") = iAnaDistrib.COMUNE
            iDtOrdine.Rows(i)("PROVINCIADistributore") = iAnaDistrib.PRO
            ' Unlike the company phone, TEL2 is tested with Length without trimming, so a TEL2
            ' made only of spaces still adds "/".
            iDtOrdine.Rows(i)("TELDistributore") = iAnaDistrib.TEL & IIf(iAnaDistrib.TEL2.Length > 0, "/" & iAnaDistrib.TEL2, "")
            iDtOrdine.Rows(i)("FAXDistributore") = iAnaDistrib.FAX
            iDtOrdine.Rows(i)("EMAILDistributore") = iAnaDistrib.EMAIL
            iDtOrdine.Rows(i)("PrezzoUnitario") = iAnaLibro.EURO
            ' Multiplies late-bound by the row's qtaOrdinata. A price of 12.5 with a quantity of 3
            ' gives 37.5, and a null quantity raises an exception that is not caught.
            iDtOrdine.Rows(i)("PrezzoTotale") = iAnaLibro.EURO * iDtOrdine.Rows(i)("qtaOrdinata")
            'ALLA STAMPANTE è DEMANDATO IL COMPITO DI ATTRIBUIRE O MENO IL DUPLICATO

            iDtOrdine.Rows(i)("IsStampaDefinitiva") = IsStampaDefinitiva
            ' Copies the query's qtaordinata into the Int32 QTAORD column added above.
            iDtOrdine.Rows(i)("QTAORD") = iDtOrdine.Rows(i)("qtaordinata")
            iDtOrdine.Rows(i)("Autore") = iAnaLibro.AUTORE
            iDtOrdine.Rows(i)("Titolo") = iAnaLibro.TITOLO
        Next
        ' Same commit and optional schema write as the other methods, applied to the query result.
        iDtOrdine.AcceptChanges()
        If Flag_CaricaSchema Then
            iDtOrdine.WriteXmlSchema(NomeSchema)
        End If
        Return iDtOrdine
    End Function


    ''' <summary>
    ''' Prints all the chosen rows at once. The first column of each iDt row is an order id, and
    ''' each result row takes its distributor from its own DISTRIB value rather than from
    ''' iCodiceDistributore.
    ''' </summary>
    Public Function CaricaSchemaTutteLeRighe(ByVal Flag_CaricaSchema As Boolean, ByVal NomeSchema As String, ByVal iDt As DataTable, ByVal iCodiceDistributore As Integer, ByVal iDataOrdine As String, ByVal iIndice As Integer, ByVal ICkOrdiniEvasi As Boolean, ByVal IsStampaDefinitiva As Boolean) As DataTable
        ' The state filter starts as {0, 50, 100}, the same as in the per-distributor method.
        Dim iStatoOrdini() As Integer = {0, 50, 100}
        If ICkOrdiniEvasi = True Then
            ' This raises the upper bound to 4 for two more states, 500 and 600, as in the
            ' per-distributor variant.
            ReDim Preserve iStatoOrdini(iStatoOrdini.Length + 1)
            iStatoOrdini(3) = 500
            iStatoOrdini(4) = 600
        End If
        ' Collects the first-column value of every iDt row as an integer id. iDt must not be
        ' Nothing, since nothing guards it here; an empty iDt gives ReDim a bound of -1, which
        ' yields an empty array.
        Dim iIdRows() As Integer = Nothing
        ReDim Preserve iIdRows(iDt.Rows.Count - 1)
        For i As Integer = 0 To iDt.Rows.Count - 1
            iIdRows(i) = CInt(iDt.Rows(i)(0))
        Next
        'carica anche info del libro
        Dim oOrdine As New TBL_ORDINI
        ' The insert and modify dates are cleared, and ANNO is set to the year of the order date,
        ' before the object is passed to the query as its filter.
        oOrdine.DATAINS = Nothing
        oOrdine.DATAMOD = Nothing
        oOrdine.DATAORD = CDate(iDataOrdine)
        oOrdine.ANNO = CDate(iDataOrdine).Year
        ' Queries the orders joined with book data for the given states and ids.
        Dim Dtordini As DataTable = oOrdine._GetRecordJoinLibriGroupBy_PerStampaTuttiIRIghi_AsDataTable(oOrdine, iStatoOrdini, iIdRows, PublicVariabili._pErrore, False)
        ' Same stop-at-first-duplicate rule for the column Adds. QTAORD, author and title are not
        ' added here, and the quantity is read from the query's qtaOrd column.
        Try
            Dtordini.Columns.Add("AZIENDA", Type.GetType("System.String"))
            Dtordini.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
            Dtordini.Columns.Add("PIVA", Type.GetType("System.String"))
            Dtordini.Columns.Add("TEL", Type.GetType("System.String"))
            Dtordini.Columns.Add("FAX", Type.GetType("System.String"))
            Dtordini.Columns.Add("Mail", Type.GetType("System.String"))
            Dtordini.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))

            Dtordini.Columns.Add("NomeDistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("INDIRIZZODistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("CAPDistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("COMUNEDistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("PROVINCIADistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("TELDistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("FAXDistributore", Type.GetType("System.String"))
            Dtordini.Columns.Add("EMAILDistributore", Type.GetType("System.String"))

            Dtordini.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
            Dtordini.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
            Dtordini.Columns.Add("CodiceCliente", Type.GetType("System.String"))
            Dtordini.Columns.Add("IsStampaDefinitiva", Type.GetType("System.Boolean"))
            Dtordini.Columns.Add("PrezzoUnitario", Type.GetType("System.Double"))
            Dtordini.Columns.Add("PrezzoTotale", Type.GetType("System.Double"))
        Catch ex As Exception
            'sicuramente sono già presenti
        End Try
        ' A failing row stays partly filled, and the later rows are still filled.
        For i As Integer = 0 To Dtordini.Rows.Count - 1
            Try

                ' Book and distributor are looked up again for each row. Because DISTRIB can
                ' differ from row to row, distributor fields can differ between rows.
                Dim iAnaLibro As New ANLIB0F(Dtordini.Rows(i)("isbn").ToString)
                Dim iAnaDistrib As New ANADIS0F
                iAnaDistrib = New ANADIS0F(CDbl(Dtordini.Rows(i)("DISTRIB")))
                Dtordini.Rows(i)("Azienda") = InfoAzienda._cAppConfig.RagSoc
                Dtordini.Rows(i)("INDIRIZZO") = InfoAzienda._cAppConfig.Indirizzo & " " & InfoAzienda._cAppConfig.Cap & " " & InfoAzienda._cAppConfig.Citta & " " & IIf(InfoAzienda._cAppConfig.Provincia.Trim.Length > 0, "(" & InfoAzienda._cAppConfig.Provincia.Trim & ")", "")
                Dtordini.Rows(i)("PIVA") = InfoAzienda._cAppConfig.Part_Iva
                Dtordini.Rows(i)("TEL") = InfoAzienda._cAppConfig.TelUff1 & IIf(InfoAzienda._cAppConfig.TelUff2.Trim.Length > 0, "/" & InfoAzienda._cAppConfig.TelUff2, "")
                Dtordini.Rows(i)("FAX") = InfoAzienda._cAppConfig.TelFax
                Dtordini.Rows(i)("Mail") = InfoAzienda._cAppConfig.Email
                Dtordini.Rows(i)("DataOrdine") = CType(iDataOrdine, Date)
                Dtordini.Rows(i)("CodiceCliente") = iAnaDistrib.CodCli
                Dtordini.Rows(i)("NomeDistributore") = iAnaDistrib.DESCRI
                Dtordini.Rows(i)("INDIRIZZODistributore") = iAnaDistrib.INDI
                Dtordini.Rows(i)("CAPDistributore") = iAnaDistrib.CAP
                Dtordini.Rows(i)("COMUNEDistributore") = iAnaDistrib.COMUNE
                Dtordini.Rows(i)("PROVINCIADistributore") = iAnaDistrib.PRO
                Dtordini.Rows(i)("TELDistributore") = iAnaDistrib.TEL & IIf(iAnaDistrib.TEL2.Length > 0, "/" & iAnaDistrib.TEL2, "")
                Dtordini.Rows(i)("FAXDistributore") = iAnaDistrib.FAX
                Dtordini.Rows(i)("EMAILDistributore") = iAnaDistrib.EMAIL
                Dtordini.Rows(i)("PrezzoUnitario") = iAnaLibro.EURO
                ' Uses qtaOrd, the quantity column name returned by this query, not qtaOrdinata as
                ' in the per-distributor method.
                Dtordini.Rows(i)("PrezzoTotale") = iAnaLibro.EURO * Dtordini.Rows(i)("qtaOrd")
                Dtordini.Rows(i)("IsStampaDefinitiva") = IsStampaDefinitiva
            Catch ex As Exception
            End Try
        Next

        ' Rows that failed partway are committed along with the rest, keeping whatever values were
        ' set before the failure.
        Dtordini.AcceptChanges()
        If Flag_CaricaSchema Then
            Dtordini.WriteXmlSchema(NomeSchema)
        End If
        Return Dtordini
    End Function
End Class
End Namespace
