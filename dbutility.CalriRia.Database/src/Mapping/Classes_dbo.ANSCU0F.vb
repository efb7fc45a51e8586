' Holds one school record in public fields and moves it between code and the database, with every
' database call going through a new Database.Query.ANSCU0F instance. The parameterless constructor
' gives an empty record, and the two loading constructors fill one from the first row returned for
' a numeric code or for a CodMeccanografico search. The instance methods ignore the object's own
' fields and forward filters or records to the query class, returning its DataTable, list, integer
' or Boolean. Failures are reported through a ByRef Err string rather than by exceptions, except
' where a row value cannot be converted. GetSchema builds an empty table shaped like the record.
Imports System.Collections.Generic
Imports System.Linq
Namespace Mapping
    Public Class ANSCU0F

        ''' <summary>
        ''' Unloaded string fields are "", integer fields are -1 and AdozioniPersonali is False, so
        ''' -1 in CodScu marks a record that was never found.
        ''' </summary>
        Public Utente As String
        Public Data As DateTime
        Public Ann As String
        Public CodScu As Integer
        Public CodMeccanografico As String
        Public Scuola As String
        Public Indi As String
        Public Cap As String
        Public IdComune As Integer
        Public IdProvincia As Integer
        Public Tel As String
        Public Tel2 As String
        Public Fax As String
        Public Email As String
        Public Internet As String
        Public TipoIstituto As String
        Public AdozioniPersonali As Boolean
        Public Dis As String
        Public Zona As String
        Public ZonaAdo As String
        Public AdoPer As String
        Public CodAgg As Integer

        'campo estensione 
        Public eComune As String
        ''' <summary>
        ''' eComune and this field are read only by the two loading constructors, from the "Comune"
        ''' and "provincia" result columns. GetRecord_Aslist leaves both as "", and GetSchema has no
        ''' column for them.
        ''' </summary>
        Public eProvincia As String


        ''' <summary>
        ''' Data ends as Nothing, which for a DateTime is DateTime.MinValue. This is also the value
        ''' the loading constructors leave when the date cannot be read.
        ''' </summary>
        Public Sub New()

            Me.Utente = ""
            Me.Ann = ""
            Me.CodScu = -1
            Me.CodMeccanografico = ""
            Me.Scuola = ""
            Me.Indi = ""
            Me.Cap = ""
            Me.IdComune = -1
            Me.IdProvincia = -1
            Me.Tel = ""
            Me.Tel2 = ""
            Me.Fax = ""
            Me.Email = ""
            Me.Internet = ""
            Me.TipoIstituto = ""
            Me.AdozioniPersonali = False
            Me.Dis = ""
            Me.Zona = ""
            Me.ZonaAdo = ""
            Me.AdoPer = ""
            Me.CodAgg = -1

            Me.eComune = ""
            Me.eProvincia = ""

            Me.Utente = ""
            Me.Data = Nothing
            Me.Ann = ""
            Me.CodScu = -1
            Me.CodMeccanografico = ""
            Me.Scuola = ""
            Me.Indi = ""
            Me.Cap = ""
            Me.IdComune = -1
            Me.IdProvincia = -1
            Me.Tel = ""
            Me.Tel2 = ""
            Me.Fax = ""
            Me.Email = ""
            Me.Internet = ""
            Me.TipoIstituto = ""
            Me.AdozioniPersonali = False
            Me.Dis = ""
            Me.Zona = ""
            Me.ZonaAdo = ""
            Me.AdoPer = ""
            Me.CodAgg = -1
            Me.eComune = ""
            Me.eProvincia = ""

        End Sub
        ''' <summary>
        ''' The query's error text stays in a local variable. A failed query and a missing code
        ''' therefore both give an object still at its defaults, with CodScu = -1 rather than
        ''' iCodSCuo.
        ''' </summary>
        Public Sub New(ByVal iCodSCuo As Integer)

            Me.Utente = ""
            Me.Ann = ""
            Me.CodScu = -1
            Me.CodMeccanografico = ""
            Me.Scuola = ""
            Me.Indi = ""
            Me.Cap = ""
            Me.IdComune = -1
            Me.IdProvincia = -1
            Me.Tel = ""
            Me.Tel2 = ""
            Me.Fax = ""
            Me.Email = ""
            Me.Internet = ""
            Me.TipoIstituto = ""
            Me.AdozioniPersonali = False
            Me.Dis = ""
            Me.Zona = ""
            Me.ZonaAdo = ""
            Me.AdoPer = ""
            Me.CodAgg = -1
            Me.eComune = ""
            Me.eProvincia = ""

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.ANSCU0F
            Dim dtRecord As DataTable
            dtRecord = DBTABLE.GetRecord(iCodSCuo, Err)
            ' Only the first row is read, and any further rows are ignored.
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            ' Utente is the only string copied without Trim, so any padding stored in the column
            ' is kept.
            Me.Utente = dtRecord.Rows(0)("Utente").ToString
            ' A DBNull or a value CDate cannot parse throws here, and the catch leaves Data at
            ' DateTime.MinValue.
            Try
                Me.Data = CDate(dtRecord.Rows(0)("Data"))
            Catch ex As Exception
                Me.Data = Nothing
            End Try
            Me.Ann = dtRecord.Rows(0)("Ann").ToString.Trim
            ' CodScu comes from the argument, not from the row.
            Me.CodScu = iCodSCuo
            Me.CodMeccanografico = dtRecord.Rows(0)("CodMeccanografico").ToString.Trim
            Me.Scuola = dtRecord.Rows(0)("Scuola").ToString.Trim
            Me.Indi = dtRecord.Rows(0)("Indi").ToString.Trim
            Me.Cap = dtRecord.Rows(0)("Cap").ToString.Trim
            ' These two reads have no Try, unlike Data and CodAgg. A DBNull in IdComune or
            ' IdProvincia makes CInt throw out of the constructor.
            Me.IdComune = CInt(dtRecord.Rows(0)("IdComune"))
            Me.IdProvincia = CInt(dtRecord.Rows(0)("IdProvincia"))
            Me.Tel = dtRecord.Rows(0)("Tel").ToString.Trim
            Me.Tel2 = dtRecord.Rows(0)("Tel2").ToString.Trim
            Me.Fax = dtRecord.Rows(0)("Fax").ToString.Trim
            Me.Email = dtRecord.Rows(0)("Email").ToString.Trim
            Me.Internet = dtRecord.Rows(0)("Internet").ToString.Trim
            Me.TipoIstituto = dtRecord.Rows(0)("TipoIstituto").ToString.Trim
            ' Only a stored value equal to 1 (or a boolean true) becomes True. Any other value gives False.
            Me.AdozioniPersonali = IIf(Convert.ToInt32(dtRecord.Rows(0)("AdozioniPersonali")) = 1, True, False)
            Me.Dis = dtRecord.Rows(0)("Dis").ToString.Trim
            Me.Zona = dtRecord.Rows(0)("Zona").ToString.Trim
            Me.ZonaAdo = dtRecord.Rows(0)("ZonaAdo").ToString.Trim
            Me.AdoPer = dtRecord.Rows(0)("AdoPer").ToString.Trim
            Me.eComune = dtRecord.Rows(0)("Comune").ToString.Trim
            Me.eProvincia = dtRecord.Rows(0)("provincia").ToString.Trim
            ' Any failure here, such as a DBNull or a missing CodAgg column, is swallowed, and
            ' CodAgg keeps -1.
            Try
                Me.CodAgg = dtRecord.Rows(0)("CodAgg")
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' The search text is stored on Me first, because GetRecord takes this instance as its
        ''' filter. iFlagLike is passed through, and the comune and province filters are left empty.
        ''' When several rows match, only the first is used.
        ''' </summary>
        Public Sub New(ByVal iCodMeccanografico As String, ByVal iFlagLike As Boolean)

            Me.Utente = ""
            Me.Ann = ""
            Me.CodScu = -1
            Me.CodMeccanografico = ""
            Me.Scuola = ""
            Me.Indi = ""
            Me.Cap = ""
            Me.IdComune = -1
            Me.IdProvincia = -1
            Me.Tel = ""
            Me.Tel2 = ""
            Me.Fax = ""
            Me.Email = ""
            Me.Internet = ""
            Me.TipoIstituto = ""
            Me.AdozioniPersonali = False
            Me.Dis = ""
            Me.Zona = ""
            Me.ZonaAdo = ""
            Me.AdoPer = ""
            Me.CodAgg = -1
            Me.eComune = ""
            Me.eProvincia = ""

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.ANSCU0F
            Dim dtRecord As DataTable
            Me.CodMeccanografico = iCodMeccanografico
            dtRecord = DBTABLE.GetRecord(Me, Err, iFlagLike, "", "")
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            Me.Utente = dtRecord.Rows(0)("Utente").ToString
            Try
                Me.Data = CDate(dtRecord.Rows(0)("Data"))
            Catch ex As Exception
                Me.Data = Nothing
            End Try
            Me.Ann = dtRecord.Rows(0)("Ann").ToString.Trim
            ' This is a late-bound assignment without CInt, so a DBNull throws out of the
            ' constructor.
            Me.CodScu = dtRecord.Rows(0)("CodScu")
            ' The stored code replaces the search text, so after a like search the field holds the
            ' full value of the matched row.
            Me.CodMeccanografico = dtRecord.Rows(0)("CodMeccanografico").ToString.Trim
            Me.Scuola = dtRecord.Rows(0)("Scuola").ToString.Trim
            Me.Indi = dtRecord.Rows(0)("Indi").ToString.Trim
            Me.Cap = dtRecord.Rows(0)("Cap").ToString.Trim
            Me.IdComune = CInt(dtRecord.Rows(0)("IdComune"))
            Me.IdProvincia = CInt(dtRecord.Rows(0)("IdProvincia"))
            Me.Tel = dtRecord.Rows(0)("Tel").ToString.Trim
            Me.Tel2 = dtRecord.Rows(0)("Tel2").ToString.Trim
            Me.Fax = dtRecord.Rows(0)("Fax").ToString.Trim
            Me.Email = dtRecord.Rows(0)("Email").ToString.Trim
            Me.Internet = dtRecord.Rows(0)("Internet").ToString.Trim
            Me.TipoIstituto = dtRecord.Rows(0)("TipoIstituto").ToString.Trim
            ' The direct conversion runs first, and the comparison with 1 is used only if it
            ' throws. For a stored 2 this path gives True, while the numeric-code constructor
            ' gives False because it requires exactly 1.
            Try
                Me.AdozioniPersonali = dtRecord.Rows(0)("AdozioniPersonali")
            Catch ex As Exception
                Me.AdozioniPersonali = IIf(dtRecord.Rows(0)("AdozioniPersonali") = 1, True, False)
            End Try

            Me.Dis = dtRecord.Rows(0)("Dis").ToString.Trim
            Me.Zona = dtRecord.Rows(0)("Zona").ToString.Trim
            Me.ZonaAdo = dtRecord.Rows(0)("ZonaAdo").ToString.Trim
            Me.AdoPer = dtRecord.Rows(0)("AdoPer").ToString.Trim
            Me.eComune = dtRecord.Rows(0)("Comune").ToString.Trim
            Me.eProvincia = dtRecord.Rows(0)("provincia").ToString.Trim
            Try
                Me.CodAgg = dtRecord.Rows(0)("CodAgg")
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Builds an empty table named "ANSCU0F" with one typed column per persisted field. On any
        ''' exception it returns False with the message in Err. The spellings INDI, CAP and Codagg
        ''' still resolve with the fields' spellings, because DataTable column lookup falls back to
        ''' a case-insensitive match.
        ''' </summary>
        Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
            GetSchema = True
            Try
                dtSchema = New DataTable("ANSCU0F")
                dtSchema.Columns.Add("Utente", Type.GetType("System.String"))
                dtSchema.Columns.Add("Data", Type.GetType("System.DateTime"))
                dtSchema.Columns.Add("Ann", Type.GetType("System.String"))
                dtSchema.Columns.Add("CodScu", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("CodMeccanografico", Type.GetType("System.String"))
                dtSchema.Columns.Add("Scuola", Type.GetType("System.String"))
                dtSchema.Columns.Add("INDI", Type.GetType("System.String"))
                dtSchema.Columns.Add("CAP", Type.GetType("System.String"))
                dtSchema.Columns.Add("IdComune", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("IdProvincia", Type.GetType("System.Int32"))
                dtSchema.Columns.Add("Tel", Type.GetType("System.String"))
                dtSchema.Columns.Add("Tel2", Type.GetType("System.String"))
                dtSchema.Columns.Add("Fax", Type.GetType("System.String"))
                dtSchema.Columns.Add("Email", Type.GetType("System.String"))
                dtSchema.Columns.Add("Internet", Type.GetType("System.String"))
                dtSchema.Columns.Add("TipoIstituto", Type.GetType("System.String"))
                dtSchema.Columns.Add("AdozioniPersonali", Type.GetType("System.Boolean"))
                dtSchema.Columns.Add("Dis", Type.GetType("System.String"))
                dtSchema.Columns.Add("Zona", Type.GetType("System.String"))
                dtSchema.Columns.Add("ZonaAdo", Type.GetType("System.String"))
                dtSchema.Columns.Add("AdoPer", Type.GetType("System.String"))
                dtSchema.Columns.Add("Codagg", Type.GetType("System.Int32"))
            Catch ex As Exception
                Err = ex.Message
                GetSchema = False
            End Try
        End Function
        ''' <summary>
        ''' The non-default fields of iFilter serve as the search criteria. The optional comune and
        ''' province filters default to "".
        ''' </summary>
        Public Function GetRecord_AsDataTable(ByVal iFilter As ANSCU0F, ByRef Err As String, ByVal IFlagLike As Boolean, Optional ByVal IFilterComune As String = "", Optional ByVal iFiltroPRovincia As String = "") As DataTable
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetRecord(iFilter, Err, IFlagLike, IFilterComune, iFiltroPRovincia)
        End Function
        ''' <summary>
        ''' Both ids are passed as strings, exactly as given.
        ''' </summary>
        Public Function GetEleconByComuneEProv_AsDataTable(ByVal iFilterIdComune As String, ByVal IFilterIdProvincia As String, ByRef Err As String) As DataTable
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetFilterByComuneEProvincia(iFilterIdComune, IFilterIdProvincia, Err)
        End Function
        ''' <summary>
        ''' Returns whatever GetLastCodice yields, with any error text placed in Err.
        ''' </summary>
        Public Function GetMaxCod(ByRef Err As String) As Integer
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetLastCodice(Err)
        End Function
        Public Function GetEleconByComune_AsDataTable(ByVal iFilterIdComune As String, ByRef Err As String) As DataTable
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetFilterByComune(iFilterIdComune, Err)
        End Function

        Public Function GetEleconByProvincia_AsDataTable(ByVal iFilterIdProvincia As String, ByRef Err As String) As DataTable
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetFilterByProvincia(iFilterIdProvincia, Err)
        End Function
        Public Function GetElencoScuoleConAdozione_AsDataTable(ByRef Err As String) As DataTable
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.GetRecordElencoScuoleConAdozione(Err)
        End Function

        ''' <summary>
        ''' Unlike the loading constructors, values are copied without Trim and the eComune and
        ''' eProvincia fields are not read. If the query returns nothing, the result is an empty
        ''' list, never Nothing.
        ''' </summary>
        Public Function GetRecord_Aslist(ByVal iFilter As ANSCU0F, ByRef Err As String, ByVal IflagLike As Boolean) As List(Of ANSCU0F)
            Dim dbList As New List(Of ANSCU0F)

            Dim DBTABLE As New Database.Query.ANSCU0F
            Dim dtRecord As DataTable

            dtRecord = DBTABLE.GetRecord(iFilter, Err, IflagLike, "", "")

            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return dbList
            ' Row is untyped here, so every assignment below is a late-bound conversion. A DBNull
            ' in a non-string column throws and aborts the whole list; string columns read it as "".
            For Each row In dtRecord.Rows
                ' Each row starts from a default instance, so the fields not assigned below keep
                ' their empty values.
                Dim wScuola As New ANSCU0F
                wScuola.Utente = row("Utente").ToString
                wScuola.Data = row("Data")
                wScuola.Ann = row("Ann").ToString
                wScuola.CodScu = row("CodScu")
                wScuola.CodMeccanografico = row("CodMeccanografico").ToString
                wScuola.Scuola = row("Scuola").ToString
                wScuola.Indi = row("Indi").ToString
                wScuola.Cap = row("Cap").ToString
                wScuola.IdComune = row("IdComune")
                wScuola.IdProvincia = row("IdProvincia")
                wScuola.Tel = row("Tel").ToString
                wScuola.Tel2 = row("Tel2").ToString
                wScuola.Fax = row("Fax").ToString
                wScuola.Email = row("Email").ToString
                wScuola.Internet = row("Internet").ToString
                wScuola.TipoIstituto = row("TipoIstituto").ToString
                wScuola.AdozioniPersonali = row("AdozioniPersonali")
                wScuola.Dis = row("Dis").ToString
                wScuola.Zona = row("Zona").ToString
                wScuola.ZonaAdo = row("ZonaAdo").ToString
                wScuola.AdoPer = row("AdoPer").ToString
                wScuola.CodAgg = row("CodAgg")
                dbList.Add(wScuola)

            Next

            Return dbList
        End Function

        ''' <summary>
        ''' The current instance is not used; only iRecord is sent. The return value is the query's
        ''' integer result, passed back unchanged.
        ''' </summary>
        Public Function _Inserisci(ByVal iRecord As ANSCU0F, ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ANSCU0F
            Out = DBTABLE.Inserisci(iRecord, Err)
            Return Out
        End Function
        Public Function _Modifica(ByVal iRecord As ANSCU0F, ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ANSCU0F
            Out = DBTABLE.Modifica(iRecord, Err)
            Return Out
        End Function
        ''' <summary>
        ''' bDeleteAll is forwarded unchanged alongside the filter record, and its effect depends on
        ''' Cancella.
        ''' </summary>
        Public Function _Cancella(ByVal iFilter As ANSCU0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ANSCU0F
            Out = DBTABLE.Cancella(iFilter, bDeleteAll, Err)
            Return Out
        End Function
        ''' <summary>
        ''' Calls CancellaTUTTO with no filter at all.
        ''' </summary>
        Public Function _CancellaTutti(ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ANSCU0F
            Out = DBTABLE.CancellaTUTTO(Err)
            Return Out
        End Function
        ''' <summary>
        ''' dt is passed ByRef, so any table the query method assigns back reaches the caller.
        ''' </summary>
        Public Function _InsertMassivo(ByRef dt As DataTable, ByRef Err As String) As Boolean
            Dim DBTABLE As New Database.Query.ANSCU0F
            Return DBTABLE.InsertMassivo(dt, Err)
        End Function

    End Class
End Namespace
