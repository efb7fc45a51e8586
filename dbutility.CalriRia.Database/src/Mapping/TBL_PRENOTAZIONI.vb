' Represents one reservation row as public fields with sentinel defaults: -1 for keys, 0 for
' amounts, empty strings for text, and Nothing for dates. The Integer constructor fills these
' fields from the row returned by Query.Tbl_Prenotazioni.GetRecordBYId. The _GetSchema methods
' build empty DataTables shaped like the record. Every other method creates a new
' Query.Tbl_Prenotazioni on each call and returns its result unchanged, often taking an instance
' of this class as the filter or the record to write. Error text travels back to the caller
' through ByRef string parameters, and no state is kept between calls.
Imports dbUtility.CalriRia.Database.Query

Namespace Mapping
Public Class TBL_PRENOTAZIONI

    ''' <summary>
    ''' A value of -1 means the instance was not loaded: the Integer constructor leaves it at -1
    ''' when no row is found, so callers can test it.
    ''' </summary>
    Public id As Integer = -1
    Public CodCli As Integer = -1
    Public Denominazione As String = ""
    Public Isbn As String = ""
    Public FkANALIB As Integer = -1
    Public FkMat As Integer = -1
    Public Materia As String = ""
    Public Quantita As Integer = 0
    Public PzzoUnitario As Double = 0
    Public Sconto As Double = 0
    Public Totale As Double = 0
    ''' <summary>
    ''' For a Date field, Nothing is the type's default value (Date.MinValue), not a null, so "no
    ''' date" must be tested by comparing against that value.
    ''' </summary>
    Public DataPrenotazione As Date = Nothing
    Public DataOrdine As Date = Nothing
    Public DataConsegna As Date = Nothing
    Public DataRicevuto As Date = Nothing
    Public FkStato As Integer = -1
    Public Stato As String = ""
    Public Caparra1 As Double = 0
    Public DataCaparra1 As Date = Nothing
    Public Caparra2 As Double = 0
    Public DataCaparra2 As Date = Nothing
    Public Caparra3 As Double = 0
    Public DataCaparra3 As Date = Nothing

    ''' <summary>
    ''' Sets every field to the same values its initializer already gave, so a new instance has the
    ''' same state with or without this body. DataRicevuto and DataConsegna are reset in a different
    ''' order from their declarations, which has no effect.
    ''' </summary>
    Public Sub New()

        Me.id = -1
        Me.CodCli = -1
        Me.Denominazione = ""
        Me.Isbn = ""

        Me.FkANALIB = -1
        Me.FkMat = -1
        Me.Materia = ""

        Me.Quantita = 0
        Me.PzzoUnitario = 0
        Me.Sconto = 0
        Me.Totale = 0

        Me.DataPrenotazione = Nothing
        Me.DataOrdine = Nothing
        Me.DataRicevuto = Nothing
        Me.DataConsegna = Nothing

        Me.FkStato = -1
        Me.Stato = ""


        Me.Caparra1 = 0
        Me.DataCaparra1 = Nothing
        Me.Caparra2 = 0
        Me.DataCaparra2 = Nothing
        Me.Caparra3 = 0
        Me.DataCaparra3 = Nothing

    End Sub

    ''' <summary>
    ''' Field initializers run before this body, so if the body exits early the instance keeps all
    ''' defaults, including id = -1. Only the first row of the result is read.
    ''' </summary>
    Public Sub New(ByVal IId As Integer)

        ' strErr receives the query layer's message but is never read afterwards, so a failed
        ' query and a missing row both end in the early exit below.
        Dim strErr As String = ""
        Dim TblPre As New Query.Tbl_Prenotazioni
        Dim dtRis As DataTable = TblPre.GetRecordBYId(IId, strErr)

        ' Both a Nothing table and an empty one leave the instance unloaded instead of raising an
        ' error.
        If (dtRis Is Nothing) OrElse (dtRis.Rows.Count = 0) Then Exit Sub

        Me.id = IId
        ' These assignments convert from Object with no guard, so a DBNull in CodCli,
        ' Denominazione, FkANALIB, FkMat, the amounts, DataPrenotazione, Fkstato, stato or
        ' Caparra1 throws an InvalidCastException out of the constructor.
        Me.CodCli = dtRis.Rows(0).Item("CodCli")
        Me.Denominazione = dtRis.Rows(0).Item("Denominazione")
        ' ToString turns a DBNull into an empty string, so a null isbn gives "" instead of
        ' throwing.
        Me.Isbn = dtRis.Rows(0).Item("isbn").ToString

        Me.FkANALIB = dtRis.Rows(0).Item("FkANALIB")
        Me.FkMat = dtRis.Rows(0).Item("FkMat")
        ' The column is looked up as "MAteria". DataTable column lookup ignores case when the name
        ' matches only one column, so this still finds "Materia".
        Me.Materia = dtRis.Rows(0).Item("MAteria").ToString

        Me.Quantita = dtRis.Rows(0).Item("Quantita")
        Me.PzzoUnitario = dtRis.Rows(0).Item("PzzoUnitario")
        Me.Sconto = dtRis.Rows(0).Item("Sconto")
        Me.Totale = dtRis.Rows(0).Item("Totale")

        Me.DataPrenotazione = dtRis.Rows(0).Item("DataPrenotazione")
        ' A DBNull date fails the conversion and lands in the Catch, which stores the Date
        ' default. Any other conversion error is handled the same way.
        Try
            Me.DataOrdine = dtRis.Rows(0).Item("DataOrdine")
        Catch ex As Exception
            Me.DataOrdine = Nothing
        End Try

        Try
            Me.DataConsegna = dtRis.Rows(0).Item("DataConsegna")
        Catch ex As Exception
            Me.DataConsegna = Nothing
        End Try

        Try
            ' "Dataricevuto" matches a "DataRicevuto" column through the same case-insensitive
            ' lookup.
            Me.DataRicevuto = dtRis.Rows(0).Item("Dataricevuto")
        Catch ex As Exception
            Me.DataRicevuto = Nothing
        End Try

        Me.FkStato = dtRis.Rows(0).Item("Fkstato")
        Me.Stato = dtRis.Rows(0).Item("stato")


        Me.Caparra1 = dtRis.Rows(0).Item("Caparra1")
        Try
            Me.DataCaparra1 = dtRis.Rows(0).Item("DataCaparra1")
        Catch ex As Exception
            Me.DataCaparra1 = Nothing
        End Try
        ' The Catch is empty, so a DBNull here leaves Caparra2 at its initializer value of 0.
        Try
            Me.Caparra2 = dtRis.Rows(0).Item("Caparra2")
        Catch ex As Exception

        End Try
        Try
            Me.DataCaparra2 = dtRis.Rows(0).Item("DataCaparra2")
        Catch ex As Exception
            Me.DataCaparra2 = Nothing
        End Try
        ' Like Caparra2, a failed conversion leaves Caparra3 at 0.
        Try
            Me.Caparra3 = dtRis.Rows(0).Item("Caparra3")
        Catch ex As Exception

        End Try
        Try
            Me.DataCaparra3 = dtRis.Rows(0).Item("DataCaparra3")
        Catch ex As Exception
            Me.DataCaparra3 = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Replaces dtSchema with a new, empty "TBL_PRENOTAZIONI" table and does not read the
    ''' instance's fields. If Columns.Add throws, for example on a duplicate name, dtSchema keeps
    ''' the columns added so far, Err gets the message and the method returns False.
    ''' </summary>
    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean

        Dim Ris As Boolean = True
        Try
            dtSchema = New Data.DataTable("TBL_PRENOTAZIONI")
            ' Type.GetType with a full core type name such as "System.Int32" resolves without an
            ' assembly name, so each column gets the same CLR type as the matching field.
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODCLI", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DENOMINAZIONE", Type.GetType("System.String"))
            dtSchema.Columns.Add("Isbn", Type.GetType("System.String"))
            dtSchema.Columns.Add("FkANALIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkMat", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Materia", Type.GetType("System.String"))

            dtSchema.Columns.Add("Quantita", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PzzoUnitario", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Sconto", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Totale", Type.GetType("System.Double"))

            ' The column order differs from the field order here (DataRicevuto before
            ' DataConsegna), and FKSTATO and STATO come last. Code that reads these columns by
            ' position must follow this order.
            dtSchema.Columns.Add("DataPrenotazione", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataRicevuto", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataConsegna", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("Caparra1", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra1", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Caparra2", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra2", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Caparra3", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra3", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("FKSTATO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("STATO", Type.GetType("System.String"))

        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try

        Return Ris

    End Function
    ''' <summary>
    ''' Builds the same columns as _GetSchema, plus Titolo and Autore placed between FkMat and
    ''' Materia. No field of this class holds those two values, so whoever fills the table must
    ''' supply them.
    ''' </summary>
    Public Function _GetSchemaFrontEnd(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean

        Dim Ris As Boolean = True
        Try
            dtSchema = New Data.DataTable("TBL_PRENOTAZIONI")
            dtSchema.Columns.Add("ID", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODCLI", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DENOMINAZIONE", Type.GetType("System.String"))
            dtSchema.Columns.Add("Isbn", Type.GetType("System.String"))
            dtSchema.Columns.Add("FkANALIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FkMat", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Titolo", Type.GetType("System.String"))
            dtSchema.Columns.Add("Autore", Type.GetType("System.String"))
            dtSchema.Columns.Add("Materia", Type.GetType("System.String"))

            dtSchema.Columns.Add("Quantita", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PzzoUnitario", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Sconto", Type.GetType("System.Double"))
            dtSchema.Columns.Add("Totale", Type.GetType("System.Double"))

            dtSchema.Columns.Add("DataPrenotazione", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataOrdine", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataRicevuto", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataConsegna", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("Caparra1", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra1", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Caparra2", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra2", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("Caparra3", Type.GetType("System.Double"))
            dtSchema.Columns.Add("DataCaparra3", Type.GetType("System.DateTime"))

            dtSchema.Columns.Add("FKSTATO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("STATO", Type.GetType("System.String"))

        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try

        Return Ris

    End Function

    ''' <summary>
    ''' This and every method below creates its own Query.Tbl_Prenotazioni for the single call and
    ''' returns the query layer's result as is, with error text passed back through the ByRef
    ''' parameter.
    ''' </summary>
    Public Function _GetElencoCDPAR_NonCoerenti(ByRef Err As String) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetElencoCdPar_NOT_Coerenti(Err)
    End Function
    ''' <summary>
    ''' IPrenotazioni acts as the filter object, and iFlagLike is passed through unchanged. How
    ''' fields left at their sentinel defaults are treated is decided by GetGroupByFiltri.
    ''' </summary>
    Public Function _GetElencoPrenotazioniGroupBy_asDataTable(ByVal IPrenotazioni As TBL_PRENOTAZIONI, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetGroupByFiltri(IPrenotazioni, Err, iFlagLike)
    End Function

    Public Function _GetElencoPrenotazioniByArrayId(iArrayPrenotazioni As Integer(), ByRef Err As String) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetRecord_ByArrayId(iArrayPrenotazioni, Err)
    End Function

    ''' <summary>
    ''' The state array and FlagUsaArrayConClausolaNOT are handed to GetRecordBYFiltri together.
    ''' That method decides how the flag applies to the array.
    ''' </summary>
    Public Function _GetElencoPrenotazioni_asDataTable(ByVal IPrenotazioni As TBL_PRENOTAZIONI, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal FlagUsaArrayConClausolaNOT As Boolean, iArrayNotInStato As Integer()) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetRecordBYFiltri(IPrenotazioni, Err, iFlagLike, FlagUsaArrayConClausolaNOT, iArrayNotInStato)
    End Function
    ''' <summary>
    ''' Overload that takes only the flag iFlagEscludPrenotazioniEvase. Callers who need a state
    ''' list, a distributor code or a date range must use the next overload.
    ''' </summary>
    Public Function _GetElencoPrenotazioniJOIN_asDataTable(ByVal IPrenotazioni As TBL_PRENOTAZIONI, ByVal iFlagEscludPrenotazioniEvase As Boolean, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni

        Return TblPre.GetRecordBYFiltriJoin(IPrenotazioni, iFlagEscludPrenotazioniEvase, Err, iFlagLike)
    End Function
    ''' <summary>
    ''' Overload that forwards the state array, the ICodiceDistriburore code and the iDataDA to
    ''' iDataA range, in addition to the filter object.
    ''' </summary>
    Public Function _GetElencoPrenotazioniJOIN_asDataTable(ByVal IPrenotazioni As TBL_PRENOTAZIONI, iArrayStati As Integer(), ICodiceDistriburore As Integer, ByVal iDataDA As Date, ByVal iDataA As Date, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni

        Return TblPre.GetRecordBYFiltriJoin(IPrenotazioni, iArrayStati, ICodiceDistriburore, iDataDA, iDataA, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Despite its name, returns an Integer count from GetCountByFiltri, not a DataTable.
    ''' </summary>
    Public Function _GetCountPrenotazioni_asDataTable(ByVal IPrenotazioni As TBL_PRENOTAZIONI, ByRef Err As String, ByVal iFlagLike As Boolean) As Integer
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetCountByFiltri(IPrenotazioni, Err, iFlagLike)
    End Function

    Public Function _GetTotaliPerCliente_asDataTable(ByVal iCodCli As Integer, ByVal iFlagEscludiEvasi As Boolean, ByRef Err As String) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetTotaliCliente(iCodCli, iFlagEscludiEvasi, Err)
    End Function

    ''' <summary>
    ''' iCampiSelect and iCampiWhere are passed as raw text, so their content reaches the query
    ''' layer exactly as the caller wrote it.
    ''' </summary>
    Public Function _GetParametrico(ByVal iCampiSelect As String, ByVal iCampiWhere As String, ByRef iErrore As String) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetParametrico(iCampiSelect, iCampiWhere, iErrore)
    End Function

    Public Function _GetCaparrePerCliente_asDataTable(ByVal iCodCli As Integer, ByRef Err As String) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' Always passes False as the second argument of GetCaparre, so callers of this method
        ' cannot choose that option.
        Return TblPre.GetCaparre(iCodCli, False, Err)
    End Function

    ''' <summary>
    ''' iErrore is ByRef, so any message the query layer writes to it reaches the caller.
    ''' </summary>
    Public Function _GetDistributoriDiPrenotazione(ByVal iPrenotazione As TBL_PRENOTAZIONI, iArrayStati As Integer(), ByRef iErrore As String) As DataTable
        Dim TblPreno As New Query.Tbl_Prenotazioni
        ' Both trailing Boolean arguments of GetDistributoriDiPrenotazione are always False here.
        Return TblPreno.GetDistributoriDiPrenotazione(iPrenotazione, iArrayStati, iErrore, False, False)
    End Function

    Public Function _GetClientiPrenotazioniWizard(ByVal iCodiceDistributore As Integer, iArrayStati As Integer(), ByRef iErrore As String) As DataTable
        Dim TblPreno As New Query.Tbl_Prenotazioni
        Return TblPreno.GetClientiPrenotazioniWizard(iCodiceDistributore, iArrayStati, iErrore)
    End Function


    Public Function _GetIsbnDaPrenotazioni(iArrayStati As Integer(), ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetElencoISbnDaPrenotazioni(iArrayStati, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Filters with an ANLIB0F instance instead of a reservation, together with the state array.
    ''' </summary>
    Public Function _GetElencoPrenotazioniDaRicevere(ByVal iLibri As ANLIB0F, iArrayStati As Integer(), ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.GetElencoPrenotazioniDaRicevere(iLibri, iArrayStati, Err, iFlagLike)
    End Function
    Public Function _InserisciMassivo(ByVal iDtInsert As DataTable, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' The whole table is handed to InsertMassivo as is. Its columns are not checked against
        ' _GetSchema here.
        Return TblPre.InsertMassivo(iDtInsert, Err)
    End Function


    Public Function _Cancella(ByVal iPrenotazione As TBL_PRENOTAZIONI, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        Return TblPre.CancellaById(iPrenotazione, Err)
    End Function

    Public Function _ModificaStato(ByVal idPrenotazione As Integer, iFkstato As Integer, iStato As String, iDataOrdine As Date, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' Changes only the state and order date of the row with the given id. iDataOrdine is
        ' forwarded even when it holds the Date default.
        Return TblPre.ModificaStati(idPrenotazione, iFkstato, iStato, iDataOrdine, Err)
    End Function

    Public Function _ModificaParametrico(ByVal iArrayCampi As String(), ByVal iArrayValori As String(), ByVal iArrayTipi As String(), ByVal iCondizioneWhere As String, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' The three arrays and the where condition are forwarded unchanged. How names, values and
        ' types are paired is decided by ModificaParametrico.
        Return TblPre.ModificaParametrico(iArrayCampi, iArrayValori, iArrayTipi, iCondizioneWhere, Err)
    End Function

    Public Function _ModificaParametricoLibero(ByVal iQuery As String, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' Passes a complete query string directly to ModificaParametricoLibero.
        Return TblPre.ModificaParametricoLibero(iQuery, Err)
    End Function

    Public Function _Modifica(ByVal iPrenotazione As TBL_PRENOTAZIONI, ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni
        ' Sends the whole instance, so fields left at their defaults are forwarded with those
        ' values.
        Return TblPre.Modifica(iPrenotazione, Err)
    End Function

    Public Function _AllineaPrezziConLibri(ByRef Err As String) As Boolean
        Dim TblPre As New Query.Tbl_Prenotazioni

        ' Takes no record or filter; its scope is decided entirely by AllineaPrezzoConLibri.
        Return TblPre.AllineaPrezzoConLibri(Err)
    End Function

End Class
End Namespace
