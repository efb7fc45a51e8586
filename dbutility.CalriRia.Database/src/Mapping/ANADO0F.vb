' Holds one record of the ANADO0F table as public fields. All methods except GetSchema forward to
' a Query.ANADO0F instance created fresh inside that method, so no state is shared between calls.
' Instances serve both as the records returned and as filters handed to the query layer. Error
' text comes back through the ByRef Err argument, which each method passes straight to the query
' layer. GetSchema builds an empty DataTable whose column names match the fields, and
' GetRecord_Aslist turns query rows back into instances.
Namespace Mapping
Public Class ANADO0F

    ''' <summary>
    ''' A new instance used as a filter carries these defaults in every field it does not set: -1
    ''' for numbers, an empty string for text and False for FLAG.
    ''' </summary>
    Public ANN As String = ""        '  	CHARACTER (2)   	FALSE   	FALSE
    Public NPROG As Integer = -1        '  	NUMERIC (7, 0)   	FALSE   	FALSE
    Public CODSCU As Integer = -1    '  	NUMERIC (5, 0)   	FALSE   	FALSE
    Public CODLIB As Integer = -1    '  	NUMERIC (7, 0)   	FALSE   	FALSE
    Public CODED As Integer = -1     '  	NUMERIC (6, 0)   	FALSE   	FALSE
    Public CLASSE As String = ""     '  	CHARACTER (1)   	FALSE   	FALSE
    Public SEZ As String = ""        '  	CHARACTER (1)   	FALSE   	FALSE
    Public SPE As Integer = -1       '  	NUMERIC (5, 0)   	FALSE   	FALSE
    Public ADOZ As String = ""       '  	CHARACTER (12)   	FALSE   	FALSE
    Public PAGINA As Integer = -1    '  	NUMERIC (4, 0)   	FALSE   	FALSE
    Public EDISCU As Integer = -1    '  	NUMERIC (4, 0)   	FALSE   	FALSE
    Public TIPO As String = ""       '  	CHARACTER (1)   	FALSE   	FALSE
    Public STAMPATO As String = ""   '  	CHARACTER (1)   	FALSE   	FALSE
    Public RAG As String = ""        '  	CHARACTER (50)   	FALSE   	FALSE
    Public ANNOADO As String = ""    '  	CHARACTER (2)   	TRUE   	TRUE
    Public FLAG As Boolean = False   '  	LOGICAL   	FALSE   	FALSE
    Public Possesso As String = ""   '  	CHARACTER (1)   	FALSE   	FALSE
    Public Consigliato As String = ""   '  	CHARACTER (1)   	FALSE   	FALSE
    Public Tipologia As String = ""   '  	CHARACTER (1)   	FALSE   	FALSE
    Public IdAdozioni As Integer = -1    '  	FALSE   	TRUE   	FALSE

    ''' <summary>
    ''' Replaces whatever table the caller passed in dtSchema with a new, empty one named ANADO0F,
    ''' adding one column per field in field order. Returns True unless adding a column throws. In
    ''' that case Err gets the exception message, the result is False, and dtSchema may hold a
    ''' partly built table.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As Data.DataTable, ByRef Err As String) As Boolean
        GetSchema = True
        Try
            dtSchema = New Data.DataTable("ANADO0F")

            dtSchema.Columns.Add("ANN", Type.GetType("System.String"))
            dtSchema.Columns.Add("NPROG", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODSCU", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODLIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODED", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CLASSE", Type.GetType("System.String"))
            dtSchema.Columns.Add("SEZ", Type.GetType("System.String"))
            dtSchema.Columns.Add("SPE", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("ADOZ", Type.GetType("System.String"))
            dtSchema.Columns.Add("PAGINA", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("EDISCU", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("TIPO", Type.GetType("System.String"))
            dtSchema.Columns.Add("STAMPATO", Type.GetType("System.String"))
            dtSchema.Columns.Add("RAG", Type.GetType("System.String"))
            dtSchema.Columns.Add("ANNOADO", Type.GetType("System.String"))
            dtSchema.Columns.Add("FLAG", Type.GetType("System.Boolean"))
            dtSchema.Columns.Add("Possesso", Type.GetType("System.String"))
            dtSchema.Columns.Add("Consigliato", Type.GetType("System.String"))
            dtSchema.Columns.Add("Tipologia", Type.GetType("System.String"))
            ' This column is typed Double while the IdAdozioni field is Integer, so rows built on
            ' this schema hold the value as Double.
            dtSchema.Columns.Add("IdAdozioni", Type.GetType("System.Double"))

        Catch ex As Exception
            Err = ex.Message
            GetSchema = False
        End Try
    End Function
    ''' <summary>
    ''' Both join searches take a second filter of type ANLIB0F alongside this one. IFlaglike and,
    ''' in the GroupBy form, idComune reach the query layer unchanged.
    ''' </summary>
    Public Function GetRecordJoinRicerca_AsDataTable(ByVal iFilterADO As ANADO0F, ByVal IfilterLIB As ANLIB0F, ByRef Err As String, ByVal IFlaglike As Boolean) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetRecordJoinRicerca(iFilterADO, IfilterLIB, Err, IFlaglike)
    End Function
    Public Function GetRecordJoinRicerca_AsDataTableGroupBy(ByVal iFilterADO As ANADO0F, ByVal IfilterLIB As ANLIB0F, ByVal idComune As Integer, ByRef Err As String, ByVal IFlaglike As Boolean) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetRecordJoinRicercaGroupBy(iFilterADO, IfilterLIB, idComune, Err, IFlaglike)
    End Function
    ''' <summary>
    ''' Municipality and province ids arrive here as strings, unlike the Integer ids of the
    ''' neighbouring methods, and are passed on as given.
    ''' </summary>
    Public Function GetCountAdozioni_2(ByVal isbn As String, ByVal iCdPAr As Integer, ByVal iidComune As String, ByVal iidProvincia As String, ByVal iFlagEscludiComuneDaProvincia As Boolean, ByVal iFlagPersonali As Boolean, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        Return db.GetCountAdozioni_2(isbn, iCdPAr, iidComune, iidProvincia, iFlagEscludiComuneDaProvincia, iFlagPersonali, Err)
    End Function
    Public Function GetElencoScuolePerAdozioneLibro(ByVal iCodiceLibro As Integer, ByVal iidComune As Integer, ByVal iidProvincia As Integer, ByRef err As String) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetElencoScuolePerAdozioneLibro(iCodiceLibro, iidComune, iidProvincia, err)
    End Function
    Public Function GetElencoScuoleConAdozioneRicerca_AsDataTable(ByVal iFilterADO As ANADO0F, ByRef Err As String, ByVal IFlaglike As Boolean) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetElencoScuoleConAdozioneRicerca(iFilterADO, Err, IFlaglike)
    End Function
    ''' <summary>
    ''' This overload adds municipality, province and the iFlagPersonali switch. Each overload calls
    ''' the matching overload of the query class.
    ''' </summary>
    Public Function GetElencoScuoleConAdozioneRicerca_AsDataTable(ByVal iFilterADO As ANADO0F, ByVal IidComune As Integer, IidProvincia As Integer, ByVal iFlagPersonali As Boolean, ByRef Err As String, ByVal IFlaglike As Boolean) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetElencoScuoleConAdozioneRicerca(iFilterADO, IidComune, IidProvincia, iFlagPersonali, Err, IFlaglike)
    End Function
    Public Function GetRecord_AsDataTable(ByVal iFilter As ANADO0F, ByRef Err As String) As DataTable
        Dim db As New Query.ANADO0F
        Return db.GetRecord(iFilter, Err)
    End Function
    Public Function GetCount(ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        Return db.GetCount(Err)
    End Function
    ''' <summary>
    ''' Converts the rows of the same query that GetRecord_AsDataTable returns into instances.
    ''' Nothing and an empty table both give an empty list, so only Err tells a failed query from
    ''' one with no matches.
    ''' </summary>
    Public Function GetRecord_Aslist(ByVal iFilter As ANADO0F, ByRef Err As String) As List(Of ANADO0F)
        '   restituisce una List(of BO)
        Dim db As New Query.ANADO0F
        Dim Dt As DataTable = db.GetRecord(iFilter, Err)
        Dim List As New List(Of ANADO0F)
        '   Richiamare il dbquery per recuperare un datatable
        If Dt Is Nothing Then
            Return List
        ElseIf Dt.Rows.Count = 0 Then
            Return List
        Else
            '   per i record del datatable
            '   creare un oggetto BO
            '   aggiungere l'oggetto BO alla list
            '   restituire la list dell'oggetto BO
            For Each row In Dt.Rows
                Dim bo As New ANADO0F
                bo.ANN = row("ANN")
                bo.NPROG = row("NPROG")
                bo.CODSCU = row("CODSCU")
                bo.CODLIB = row("CODLIB")
                bo.CODED = row("CODED")
                bo.CLASSE = row("CLASSE")
                bo.SEZ = row("SEZ")
                bo.SPE = row("SPE")
                bo.ADOZ = row("ADOZ")
                bo.PAGINA = row("PAGINA")
                bo.EDISCU = row("EDISCU")
                bo.TIPO = row("TIPO")
                bo.STAMPATO = row("STAMPATO")
                bo.RAG = row("RAG")
                bo.ANNOADO = row("ANNOADO")
                bo.FLAG = row("FLAG")
                bo.Possesso = row("Possesso")
                bo.Consigliato = row("Consigliato")
                bo.Tipologia = row("Tipologia")
                ' If the query returns this column as Double, the implicit conversion rounds to
                ' the nearest Integer with halves going to even, so 2.5 becomes 2 and 3.5 becomes
                ' 4.
                bo.IdAdozioni = row("IdAdozioni")
                List.Add(bo)
            Next
            Return List
        End If
    End Function
    ''' <summary>
    ''' Passes the whole table by reference to the query layer in one call and returns its Boolean
    ''' outcome, whereas the single-record writes return an Integer.
    ''' </summary>
    Public Function _InsertMassivo(ByRef DtANADO0F As Data.DataTable, ByRef Err As String) As Boolean
        Dim db As New Query.ANADO0F
        _InsertMassivo = db.InsertMassivo(DtANADO0F, Err)
    End Function
    Public Function _Inserisci(ByVal iRecord As ANADO0F, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        _Inserisci = db.Inserisci(iRecord, Err)
    End Function
    Public Function _Modifica(ByVal iRecord As ANADO0F, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        _Modifica = db.Modifica(iRecord, Err)
    End Function
    ''' <summary>
    ''' bDeleteAll is forwarded as given, and the query layer decides how it combines with the
    ''' filter.
    ''' </summary>
    Public Function _Cancella(ByVal iFilter As ANADO0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        _Cancella = db.Cancella(iFilter, bDeleteAll, Err)
    End Function
    ''' <summary>
    ''' These two deletions take a single code instead of a filter object and call their own query
    ''' methods.
    ''' </summary>
    Public Function _Cancella_bYCodiceScuola(ByVal iCodiceScuola As Integer, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        _Cancella_bYCodiceScuola = db.CancellaPerCodiceScuola(iCodiceScuola, Err)
    End Function
    Public Function _Cancella_bYCodiceComune(ByVal iCodiceComune As Integer, ByRef Err As String) As Integer
        Dim db As New Query.ANADO0F
        _Cancella_bYCodiceComune = db.CancellaPerCodiceComune(iCodiceComune, Err)
    End Function
End Class
End Namespace
