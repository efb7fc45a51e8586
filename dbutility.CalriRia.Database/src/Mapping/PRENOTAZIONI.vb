' Maps order rows (TBL_ORDINI) and daily cash entries (TBL_CASSAGIORNALIERA) to plain objects with
' public fields, and builds empty DataTable schemas for them. Every data method creates a new
' query object from the Query namespace for that single call and returns its result unchanged. A
' TBL_ORDINI instance does double duty: it holds one loaded row and also serves as the filter
' object handed to the query layer. Errors travel back through ByRef string parameters rather than
' exceptions. Some cash-class methods delegate to Query.Tbl_Prenotazioni instead of
' Query.Tbl_CassaGiornaliera.
Imports dbutility

Namespace Mapping
''' <summary>
''' Fields are public and start at -1, 0 or the empty string. The same type is passed as iFilter or
''' iOrdini to the query wrappers below, so callers set only the fields they want to filter or
''' write.
''' </summary>
Public Class TBL_ORDINI
    Public ID As Integer = -1

    Public NumeroOrdine As Integer = -1
    Public CodiceCliente As Integer = -1
    Public DenominazioneCLiente As String = ""

    Public Isbn As String = ""
    Public FkAnalib As Integer = 0
    ''' <summary>
    ''' The declared default is -1, but the parameterless constructor overwrites it with 0. Only the
    ''' loading constructor keeps -1 when its FkMAt read fails.
    ''' </summary>
    Public FkMAt As Integer = -1
    Public CODED As Integer = 0
    Public CodDistr As String = ""

    Public QtaOrd As Integer = 0
    Public QtaRic As Integer = 0

    ''' <summary>
    ''' The field is filled from the database column "FkPrenotazione", and the schema names it
    ''' "FKPrenotazione". Renaming the field does not affect either string.
    ''' </summary>
    Public FkPrenotazine As Integer = -1

    ''' <summary>
    ''' Now is evaluated once per instance, so ANNO and the Now-based dates take the moment of
    ''' construction.
    ''' </summary>
    Public ANNO As Integer = Now.Year

    Public DATAINS As Date = Now
    Public DATAMOD As Date = Now

    Public DATAORD As Date = Now
    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue, so DATARIC starts at 01/01/0001, not a
    ''' null.
    ''' </summary>
    Public DATARIC As Date = Nothing
    Public isStampato As Boolean = False

    ''' <summary>
    ''' Loaded from the column "FKSTATO" and exposed in the schema as "FKStato".
    ''' </summary>
    Public FK_STATO As Integer = -1
    Public STATO As String = ""
    Public IdUser As Integer = -1

    ''' <summary>
    ''' Repeats the field initializers, which VB has already run before this body. The one value
    ''' that differs is FkMAt, set here to 0 instead of -1.
    ''' </summary>
    Sub New()
        ID = -1

        NumeroOrdine = -1
        CodiceCliente = -1
        DenominazioneCLiente = ""

        Isbn = ""
        FkAnalib = 0
        FkMAt = 0
        CODED = 0
        CodDistr = ""
        QtaOrd = 0
        QtaRic = 0

        FkPrenotazine = -1

        ANNO = Now.Year

        DATAINS = Now
        DATAMOD = Now

        DATAORD = Now
        DATARIC = Nothing
        isStampato = False


        FK_STATO = -1
        STATO = ""
        IdUser = -1
    End Sub


    ''' <summary>
    ''' Loads one order by ID. Me is passed to GetRecord as the filter, so ID must be set before
    ''' that call. At that point every other field still holds its declared default. _Errore is
    ''' ByRef, so any message GetRecord writes reaches the caller. If no row comes back, the
    ''' object keeps ID, the three MinValue dates and the declared defaults.
    ''' </summary>
    Sub New(ByVal iid As Integer, ByRef _Errore As String)
        ID = iid

        DATAINS = Date.MinValue
        DATAMOD = Date.MinValue
        DATAORD = Date.MinValue
        Dim QueryPren As New Query.tbl_Ordini
        Dim dt As DataTable = QueryPren.GetRecord(Me, _Errore, False)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        ID = iid

        ' Only the reads wrapped in Try tolerate a missing column or a DBNull. For unwrapped reads
        ' such as this one, the implicit conversion exception leaves the constructor and reaches
        ' the caller.
        NumeroOrdine = dt.Rows(0).Item("NumeroOrdine")
        CodiceCliente = dt.Rows(0).Item("CodiceCliente")
        DenominazioneCLiente = dt.Rows(0).Item("DenominazioneCLiente")

        ' ToString turns a DBNull ISBN into an empty string, so this read does not throw on a null
        ' value.
        Isbn = dt.Rows(0).Item("Isbn").ToString
        FkAnalib = dt.Rows(0).Item("FkAnalib")
        ' If the read fails, FkMAt keeps its field initializer value of -1.
        Try
            FkMAt = dt.Rows(0).Item("FkMAt")


        Catch ex As Exception

        End Try
        CODED = dt.Rows(0).Item("CODED")
        CodDistr = dt.Rows(0).Item("CodDistr")

        QtaOrd = dt.Rows(0).Item("QtaOrd")
        QtaRic = dt.Rows(0).Item("QtaRic")
        ' The column name here ("FkPrenotazione") differs from the field name. A mismatch in
        ' either would throw, because this read is not wrapped.
        FkPrenotazine = dt.Rows(0).Item("FkPrenotazione")
        ANNO = dt.Rows(0).Item("ANNO")

        DATAINS = dt.Rows(0).Item("DATAINS")
        DATAMOD = dt.Rows(0).Item("DATAMOD")

        ' On failure DATAORD is set to Nothing, which is Date.MinValue. That is the same value it
        ' was given before GetRecord.
        Try
            DATAORD = dt.Rows(0).Item("DATAORD")
        Catch ex As Exception
            DATAORD = Nothing
        End Try
        ' A DBNull or missing DATARIC also becomes Date.MinValue, matching its declared default.
        Try
            DATARIC = dt.Rows(0).Item("DATARIC")
        Catch ex As Exception
            DATARIC = Nothing
        End Try

        isStampato = dt.Rows(0).Item("isStampato")


        ' In each of these three blocks a failed read is swallowed. The field keeps its declared
        ' default: FK_STATO -1, STATO an empty string, IdUser -1.
        Try
            FK_STATO = dt.Rows(0).Item("FKSTATO")
        Catch ex As Exception
        End Try
        Try
            STATO = dt.Rows(0).Item("STATO")
        Catch ex As Exception
        End Try

        Try

            IdUser = dt.Rows(0).Item("IdUser")

        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Builds an empty table with only typed columns. Its names do not always match the fields
    ''' (ISBN, FkMat, DataIns, Istampato), and it adds DataInvio, which has no field here. On
    ''' success Err is left untouched. On an exception Err gets the message, False is returned, and
    ''' dtSchema may hold a partly built table.
    ''' </summary>
    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim Ris As Boolean = True
        Try
            dtSchema = New System.Data.DataTable("TBL_ORDINI")
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("NumeroOrdine", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CodiceCliente", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DenominazioneCLiente", Type.GetType("System.String"))

            dtSchema.Columns.Add("ISBN", Type.GetType("System.String"))
            dtSchema.Columns.Add("FkAnalib", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkMat", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODED", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CodDistr", Type.GetType("System.String"))

            dtSchema.Columns.Add("QtaOrd", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QtaRic", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("FKPrenotazione", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("DataIns", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataMod", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("ANNO", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("DataOrd", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataRic", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataInvio", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Istampato", Type.GetType("System.Boolean"))

            dtSchema.Columns.Add("FKStato", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Stato", Type.GetType("System.String"))
            dtSchema.Columns.Add("IdUser", Type.GetType("System.Int32"))

        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try
        Return Ris
    End Function


    ''' <summary>
    ''' Builds a differently named display table with descriptive columns (Titolo, Autore, Editore,
    ''' Distributore, Materia) and money columns. None of these are fields of this class, so the
    ''' class cannot fill them itself. Error handling works as in _GetSchema.
    ''' </summary>
    Public Function _GetSchemaFrontEnd(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim Ris As Boolean = True
        Try
            dtSchema = New System.Data.DataTable("TBL_ORDINI_DA_PREN")
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("CodCli", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Denominazione", Type.GetType("System.String"))

            dtSchema.Columns.Add("isbn", Type.GetType("System.String"))
            dtSchema.Columns.Add("FkAnalib", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkMat", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("Titolo", Type.GetType("System.String"))
            dtSchema.Columns.Add("Autore", Type.GetType("System.String"))

            dtSchema.Columns.Add("CodEd", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Editore", Type.GetType("System.String"))


            dtSchema.Columns.Add("CodDistr", Type.GetType("System.String"))
            dtSchema.Columns.Add("Distributore", Type.GetType("System.String"))
            dtSchema.Columns.Add("Materia", Type.GetType("System.String"))

            dtSchema.Columns.Add("Quantita", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QtaDaOrdinare", Type.GetType("System.Int32"))

            dtSchema.Columns.Add("PzzoUnitario", Type.GetType("System.Double"))
            dtSchema.Columns.Add("scont", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Totale", Type.GetType("System.Double"))

            dtSchema.Columns.Add("DataPrenotazione", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("FKStato", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Stato", Type.GetType("System.String"))
            dtSchema.Columns.Add("IdUser", Type.GetType("System.Int32"))

        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try
        Return Ris
    End Function

    ''' <summary>
    ''' Each wrapper creates a fresh Query.tbl_Ordini, so nothing is shared between calls. IflagLike
    ''' is forwarded as given.
    ''' </summary>
    Public Function _GetRecord_AsDataTable(iFilter As TBL_ORDINI, ByRef Err As String, IflagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecord(iFilter, Err, IflagLike)
    End Function

    Public Function _GetRecordJoinLibri_AsDataTable(iFilter As TBL_ORDINI, ByRef Err As String, IflagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordJoinLibri(iFilter, Err, IflagLike)
    End Function

    ''' <summary>
    ''' Both integer arrays go to the query layer exactly as received, including Nothing.
    ''' </summary>
    Public Function _GetRecordJoinLibriGroupBy_AsDataTable(iFilter As TBL_ORDINI, iArrayStati As Integer(), iArryCodiciDistribuori As Integer(), ByRef Err As String, IflagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordJoinLibri_GroupBy(iFilter, iArrayStati, iArryCodiciDistribuori, Err, IflagLike)
    End Function

    ''' <summary>
    ''' Same arguments as the GroupBy wrapper above, routed to a separate query-layer method for
    ''' printing.
    ''' </summary>
    Public Function _GetRecordJoinLibriGroupBy_PerStampaTuttiIRIghi_AsDataTable(iFilter As TBL_ORDINI, iArrayStati As Integer(), iArryCodiciDistribuori As Integer(), ByRef Err As String, IflagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordJoinLibri_GroupBy_PerStampaTuttiiRighi(iFilter, iArrayStati, iArryCodiciDistribuori, Err, IflagLike)
    End Function


    ''' <summary>
    ''' Same argument shape as the other GroupBy wrappers, calling the detail variant.
    ''' </summary>
    Public Function _GetRecordJoinLibriGroupByDettaglio_AsDataTable(iFilter As TBL_ORDINI, iArrayStati As Integer(), iArryCodiciDistribuori As Integer(), ByRef Err As String, IflagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordJoinLibriDettaglio_GroupBy(iFilter, iArrayStati, iArryCodiciDistribuori, Err, IflagLike)
    End Function

    ''' <summary>
    ''' Takes no filter object; the only selection input is the flag.
    ''' </summary>
    Public Function _GetElencoDateOrdini_AsDataTable(ByRef err As String, IflagincludiOrdineEvaso As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetElencoDateOrdine(err, IflagincludiOrdineEvaso)
    End Function

    ''' <summary>
    ''' Unlike the other wrappers, this one returns a scalar count rather than a DataTable. Its
    ''' filter is the ISBN, date, state string and customer code.
    ''' </summary>
    Public Function _GetCountOrdiniInDataPerISBN(iiSbn As String, iData As Date, iStato As String, iCodCli As Integer, ByRef err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordCountISBNInData(iiSbn, iData, iStato, iCodCli, err)
    End Function

    ''' <summary>
    ''' The customer condition is passed as a string, not a code.
    ''' </summary>
    Public Function _GetCountOrdini(iiSbn As String, iFkstato As Integer, iCondizioneCliente As String, ByRef err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.GetCountOrdini(iiSbn, iFkstato, iCondizioneCliente, err)
    End Function


    ''' <summary>
    ''' Takes the same arguments as _GetCountOrdini but returns the detail rows as a DataTable.
    ''' </summary>
    Public Function _GetDetailCountOrdini(iiSbn As String, iFkstato As Integer, iCondizioneCliente As String, ByRef err As String) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetDetailCountOrdini(iiSbn, iFkstato, iCondizioneCliente, err)
    End Function

    ''' <summary>
    ''' The filter is a TBL_PRENOTAZIONI, not an order. It takes one distributor code rather than an
    ''' array.
    ''' </summary>
    Public Function _GetElencoPrenotazioniJOIN_asDataTable(IPrenotazioni As TBL_PRENOTAZIONI, iArrayStati As Integer(), ICodiceDistributore As Integer, ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordBYFiltriJoinDaPrenotazioni(IPrenotazioni, iArrayStati, ICodiceDistributore, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Filters by an ANLIB0F record plus a state array.
    ''' </summary>
    Public Function _OLD_GetElencoOrdiniDaEvadereJOIN_asDataTable(iLibri As Mapping.ANLIB0F, iArrayStati As Integer(), ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordBYOrdiniDaEvadereJOIN(iLibri, iArrayStati, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Same inputs as the wrapper above, routed to the NOTSTATI query method.
    ''' </summary>
    Public Function _GetElencoOrdiniDaEvadereJOIN_NOTSTATI_asDataTable(iLibri As Mapping.ANLIB0F, iArrayStati As Integer(), ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordBYOrdiniDaEvadereJOIN_NOTSTATI(iLibri, iArrayStati, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Takes an order filter plus a state array.
    ''' </summary>
    Public Function _GetElencoOrdiniDaEvaderePER_STATI_asDataTable(iOrdini As Mapping.TBL_ORDINI, iArrayStati As Integer(), ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordBYOrdiniDaEvaderePerSTati(iOrdini, iArrayStati, Err, iFlagLike)

    End Function


    ''' <summary>
    ''' The two trailing flags pass straight through to the query layer, which decides the grouping.
    ''' </summary>
    Public Function _GetElencoOrdiniGroupBY_asDataTable(iOrdini As Mapping.TBL_ORDINI, iArrayStati As Integer(), ByRef Err As String, iFlagLike As Boolean, iFlagGroupByStato As Boolean, IflagGropByConEditore As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordManutenzioneBYGRoupBy_JOIN(iOrdini, iArrayStati, Err, iFlagLike, iFlagGroupByStato, IflagGropByConEditore)
    End Function

    ''' <summary>
    ''' Same arguments as the previous wrapper; it calls the variant with ISBN in the grouping.
    ''' </summary>
    Public Function _GetElencoOrdiniGroupBYConIsbn_asDataTable(iOrdini As Mapping.TBL_ORDINI, iArrayStati As Integer(), ByRef Err As String, iFlagLike As Boolean, iFlagGroupByStato As Boolean, IflagGropByConEditore As Boolean) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordManutenzioneBYGRoupBy_JOINConISNB(iOrdini, iArrayStati, Err, iFlagLike, iFlagGroupByStato, IflagGropByConEditore)
    End Function

    ''' <summary>
    ''' iErrore is ByRef, so an error message from the query layer is returned to the caller.
    ''' Both trailing flags are always passed as False here.
    ''' </summary>
    Public Function _GetDistributoriDiordini(iOrdini As TBL_ORDINI, iArrayStati As Integer(), ByRef iErrore As String) As DAtaTable
        Dim Querry As New query.tbl_Ordini
        Return Querry.GetDistributoriDiOrdini(iOrdini, iArrayStati, iErrore, False, False)
    End Function

    ''' <summary>
    ''' When the caller omits iArrayNotInStato, Nothing is forwarded.
    ''' </summary>
    Public Function _GetElencoOrdini_asDataTable(iOrdini As TBL_ORDINI, ByRef Err As String, iFlagLike As Boolean, Optional iArrayNotInStato As Integer() = Nothing) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetRecordBYFiltri(iOrdini, Err, iFlagLike, iArrayNotInStato)
    End Function


    ''' <summary>
    ''' Both the select list and the where condition reach the query layer as raw strings.
    ''' </summary>
    Public Function _GetParametrico(iCampiSelect As String, iCampiWhere As String, ByRef iErrore As String) As DataTable
        Dim Query As New Query.tbl_Ordini
        Return Query.GetParametrico(iCampiSelect, iCampiWhere, iErrore)
    End Function

    ''' <summary>
    ''' DtOrdini is ByRef, so the query layer can replace the caller's table reference.
    ''' </summary>
    Public Function _InsertMassivo(ByRef DtOrdini As DataTable, ByRef Err As String) As Boolean
        Dim Query As New Query.tbl_Ordini
        Return Query.InsertMassivo(DtOrdini, Err)
    End Function


    ''' <summary>
    ''' The integer result is whatever Query.tbl_Ordini.Inserisci returns.
    ''' </summary>
    Public Function _Inserisci(iRecord As TBL_ORDINI, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.Inserisci(iRecord, Err)
    End Function

    ''' <summary>
    ''' Forwards the whole record; the query layer uses it for the update.
    ''' </summary>
    Public Function _ModificaById(iRecord As TBL_ORDINI, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.ModificaById(iRecord, Err)
    End Function

    ''' <summary>
    ''' The new date travels as its own argument, separate from the record.
    ''' </summary>
    Public Function _ModificaDataOrdine(iRecord As TBL_ORDINI, iNewData As Date, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.ModificaDataOrdine(iRecord, iNewData, Err)
    End Function

    ''' <summary>
    ''' Field names, values and types are three parallel arrays. Position i of each array describes
    ''' the same column.
    ''' </summary>
    Public Function _ModificaParametrico(iArrayCampi As String(), iArrayValori As String(), iArrayTipi As String(), iCondizioneWhere As String, ByRef Err As String) As Boolean
        Dim Query As New Query.tbl_Ordini
        Return Query.ModificaParametrico(iArrayCampi, iArrayValori, iArrayTipi, iCondizioneWhere, Err)
    End Function

    ''' <summary>
    ''' The whole statement text is forwarded unchanged.
    ''' </summary>
    Public Function _ModificaParametricoLibero(iQuery As String, ByRef Err As String) As Boolean
        Dim Query As New Query.tbl_Ordini
        Return Query.ModificaParametricoLibero(iQuery, Err)
    End Function

    ''' <summary>
    ''' Passes the record to the update that works through the reservation link.
    ''' </summary>
    Public Function _ModificaByPrenotazione(iRecord As TBL_ORDINI, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.ModificaByPrenotazione(iRecord, Err)
    End Function

    ''' <summary>
    ''' Forwards the record so the query layer can unlink the order from its reservation.
    ''' </summary>
    Public Function _ScollegadaPrenotazione(iRecord As TBL_ORDINI, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.ScollegaDaPrenotazione(iRecord, Err)
    End Function

    ''' <summary>
    ''' bDeleteAll is passed with the filter, and the query layer decides how the two combine.
    ''' </summary>
    Public Function _Cancella(iFilter As TBL_ORDINI, bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim Query As New Query.tbl_Ordini
        Return Query.Cancella(iFilter, bDeleteAll, Err)
    End Function


End Class

''' <summary>
''' Maps daily cash entries. Some of its methods call Query.Tbl_Prenotazioni instead of the cash
''' query class.
''' </summary>
Public Class TBL_CASSAGIORNALIERA
    Public id As Integer = -1


    ''' <summary>
    ''' Nothing on a Date gives Date.MinValue.
    ''' </summary>
    Public DataCassa As Date = Nothing

    Public qta As Integer = 0
    Public pzzounitario As Double = 0
    Public Tot As Double = 0

    ''' <summary>
    ''' CType(-1, String) yields the text "-1", so Descrizione starts as "-1", not an empty string.
    ''' </summary>
    Public Descrizione As String = CType(-1, String)
    Public DettaglioDescrizione As String = ""
    Public TipoPagamento As String = ""

    Public Anno As Integer = Now.Year


    Public Sub New()
        Me.id = -1


        Me.DataCassa = Nothing

        Me.qta = 0
        Me.pzzounitario = 0
        Me.Tot = 0

        ' The implicit conversion again stores the string "-1".
        Me.Descrizione = -1
        Me.DettaglioDescrizione = ""
        Me.TipoPagamento = ""

        Me.Anno = Now.Year

    End Sub

    Public Sub New(ByVal IId As Integer)
    End Sub

    ''' <summary>
    ''' The schema has columns with no matching field here (IdRiferimento, TipoOperazione, Iduser).
    ''' Error handling works as in TBL_ORDINI._GetSchema.
    ''' </summary>
    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim Ris As Boolean = True
        Try
            dtSchema = New DataTable("TBL_CASSAGIORNALIERA")
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("IdRiferimento", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("TipoOperazione", Type.GetType("System.String"))
            dtSchema.Columns.Add("DataCassa", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("Qta", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("pzzounitario", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Tot", Type.GetType("System.Double"))

            dtSchema.Columns.Add("Descrizione", Type.GetType("System.String"))
            dtSchema.Columns.Add("DettaglioDescrizione", Type.GetType("System.String"))
            dtSchema.Columns.Add("TipoPagamento", Type.GetType("System.String"))

            dtSchema.Columns.Add("Anno", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Iduser", Type.GetType("System.Int32"))
        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try
        Return Ris
    End Function

    ''' <summary>
    ''' Returns a single Double for the given day, with any error message in Err.
    ''' </summary>
    Public Function _GetCassaByGiorno(iDAta As Date, ByRef Err As String) As Double
        Dim Query As New Query.Tbl_CassaGiornaliera
        Return Query.GetCassaGiorno(iDAta, Err)
    End Function

    ''' <summary>
    ''' Same date input as _GetCassaByGiorno, but returns the rows instead of a total.
    ''' </summary>
    Public Function _GetCassaByGiornoDettaglio(iDAta As Date, ByRef Err As String) As DataTable
        Dim Query As New Query.Tbl_CassaGiornaliera
        Return Query.GetCassaGiornoDettaglio(iDAta, Err)
    End Function

    ''' <summary>
    ''' Uses the reservation query class and always passes False as its second argument.
    ''' </summary>
    Public Function _GetElencoPrenotazioniJOIN_asDataTable(IPrenotazioni As TBL_PRENOTAZIONI, ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim Query As New Query.Tbl_Prenotazioni
        Return Query.GetRecordBYFiltriJoin(IPrenotazioni, False, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Despite the suffix in its name, this returns an Integer count.
    ''' </summary>
    Public Function _GetCountPrenotazioni_asDataTable(IPrenotazioni As TBL_PRENOTAZIONI, ByRef Err As String, iFlagLike As Boolean) As Integer
        Dim Query As New Query.Tbl_Prenotazioni
        Return Query.GetCountByFiltri(IPrenotazioni, Err, iFlagLike)
    End Function


    ''' <summary>
    ''' Always passes False as the middle argument to GetTotaliCliente.
    ''' </summary>
    Public Function _GetTotaliPerCliente_asDataTable(iCodCli As Integer, ByRef Err As String) As DataTable
        Dim Query As New Query.Tbl_Prenotazioni
        Return Query.GetTotaliCliente(iCodCli, False, Err)
    End Function

    ''' <summary>
    ''' The table is passed ByVal, so the query layer cannot replace the caller's reference.
    ''' </summary>
    Public Function _InserisciMassivo(iDtInsert As DataTable, ByRef Err As String) As Boolean
        Dim query As New Query.Tbl_CassaGiornaliera
        Return query.InsertMassivo(iDtInsert, Err)
    End Function

    ''' <summary>
    ''' Updates a reservation record through Query.Tbl_Prenotazioni, not a cash entry.
    ''' </summary>
    Public Function _Modifica(iPrenotazione As Mapping.TBL_PRENOTAZIONI, ByRef Err As String) As Boolean
        Dim query As New Query.Tbl_Prenotazioni
        Return query.Modifica(iPrenotazione, Err)
    End Function

End Class

End Namespace
