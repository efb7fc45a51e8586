' Maps one ANMAT0F record to public fields and sends reads, inserts, updates and deletes to
' Database.Query.ANMAT0F. The constructor can load a record by COD, or a filled instance can be
' passed as a filter to get back a DataTable or a list of new instances. Each method creates its
' own query object, so instances share no state beyond their fields. Errors come back through the
' ByRef Err string.
Namespace Mapping
Public Class ANMAT0F

    Public UTENTE As String = ""
    Public DATA As Date
    Public ANN As String = ""
    Public COD As Integer = 0

    Public CODAGG As Integer = 0
    Public CODV As Integer = 0
    Public CODMATERIA As Integer = 0
    Public SIGLA As String = ""
    Public DESCRI As String = ""

    Public PRIORITA As String = ""

    Public Sub New()
        UTENTE = ""
        ANN = ""
        DATA = Nothing
        ' An empty instance starts with COD -1, unlike the field's declared default of 0.
        COD = -1
        CODAGG = 0
        CODV = 0
        CODMATERIA = 0
        SIGLA = ""
        DESCRI = ""

        PRIORITA = ""
    End Sub

    ''' <summary>
    ''' Loads the first row returned for COD. When the query gives Nothing or no rows, the fields
    ''' keep their declared defaults, so COD is 0 rather than -1, and the query's Err text is
    ''' dropped.
    ''' </summary>
    Public Sub New(COD As Integer)

        Dim Err As String = ""

        Dim db As New Database.Query.ANMAT0F
        Dim dtm As DataTable = db.GetRecord(COD, Err)
        If dtm Is Nothing OrElse dtm.Rows.Count = 0 Then
            Return
        End If

        Me.UTENTE = dtm.Rows(0).Item("UTENTE").ToString()
        Try
            ' A null or unreadable date falls back to Nothing, which for Date is its minimum
            ' value.
            Me.DATA = CDate(dtm.Rows(0).Item("DATA"))
        Catch ex As Exception
            Me.DATA = Nothing
        End Try
        Me.ANN = dtm.Rows(0).Item("ANN").ToString()
        Me.COD = CInt(dtm.Rows(0).Item("COD"))

        ' The three code columns are optional here: if a conversion fails, the field stays at 0.
        Try
            Me.CODAGG = CInt(dtm.Rows(0).Item("CODAGG"))
        Catch ex As Exception
        End Try

        Try
            Me.CODV = CInt(dtm.Rows(0).Item("CODV"))
        Catch ex As Exception
        End Try

        Try
            Me.CODMATERIA = CInt(dtm.Rows(0).Item("CODMATERIA"))
        Catch ex As Exception
        End Try

        Me.SIGLA = dtm.Rows(0).Item("SIGLA").ToString()

        ' Descriptions are upper-cased and priorities trimmed only on this path; GetRecord_Aslist
        ' copies them as stored.
        Me.DESCRI = dtm.Rows(0).Item("DESCRI").ToString().ToUpper

        Me.PRIORITA = dtm.Rows(0).Item("PRIORITA").ToString().Trim

    End Sub


    Public Function GetRecord_AsDataTable(ByVal iFilter As ANMAT0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim db As New Database.Query.ANMAT0F
        Return db.GetRecord(iFilter, Err, IFlagLike)
    End Function
    Public Function GetRecordJoin_AsDataTable(ByVal iFilter As ANMAT0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim db As New Database.Query.ANMAT0F
        Return db.GetRecordJoin(iFilter, Err, IFlagLike)
    End Function
    Public Function GetRecord_Aslist(ByVal iFilter As ANMAT0F, ByRef Err As String, ByVal IFlagLike As Boolean) As List(Of ANMAT0F)

        Dim mList As New List(Of ANMAT0F)

        Dim db As New Database.Query.ANMAT0F
        Dim dtM As DataTable = db.GetRecord(iFilter, Err, IFlagLike)

        ' An empty or failed query gives an empty list, never Nothing.
        If dtM Is Nothing OrElse dtM.Rows.Count = 0 Then
            Return mList
        End If

        ' Values are assigned by implicit conversion with no fallback, so a null or
        ' non-convertible column throws instead of taking a default.
        For Each dr In dtM.Rows
            Dim dl As New ANMAT0F

            dl.UTENTE = dr("UTENTE")
            dl.DATA = dr("DATA")
            dl.ANN = dr("ANN")
            dl.COD = dr("COD")

            dl.CODAGG = dr("CODAGG")
            dl.CODV = dr("CODV")
            dl.CODMATERIA = dr("CODMATERIA")
            dl.SIGLA = dr("SIGLA")
            dl.DESCRI = dr("DESCRI")

            dl.PRIORITA = dr("PRIORITA")


            mList.Add(dl)
        Next

        Return mList

    End Function

    Public Function _Inserisci(ByVal iRecord As ANMAT0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANMAT0F
        Return db.Inserisci(iRecord, Err)
    End Function

    Public Function _Modifica(ByVal iRecord As ANMAT0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANMAT0F
        Return db.Modifica(iRecord, Err)
    End Function

    Public Function _Cancella(ByVal iFilter As ANMAT0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANMAT0F
        Return db.Cancella(iFilter, bDeleteAll, Err)
    End Function
    
End Class
End Namespace
