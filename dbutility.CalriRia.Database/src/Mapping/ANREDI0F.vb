' Represents one ANREDI0F record, keyed by CODRED, and hands all database work to
' Database.Query.ANREDI0F. The constructor loads a single record, and GetSchema gives an empty
' table with the same columns. The other methods pass an instance or a filter string to a new
' query object. They return tables, lists or integers, with errors reported in Err.
Namespace Mapping
Public Class ANREDI0F

    Public UTENTE As String = ""
    Public DATA As Date
    Public CODRED As Integer = -1
    Public CODAGG As Integer = 0
    Public RAGGEDIT As String = ""

    Public Sub New()
        UTENTE = ""
        DATA = Nothing
        CODRED = -1
        CODAGG = 0
        RAGGEDIT = ""
    End Sub

    ''' <summary>
    ''' When a row is found, CODRED is taken from the argument rather than read from the row. CODAGG
    ''' is converted with no fallback, so a null in that column throws.
    ''' </summary>
    Public Sub New(iCODRED As Integer)

        Dim Err As String = ""

        Dim db As New Database.Query.ANREDI0F
        Dim dtm As DataTable = db.GetRecord(iCODRED, Err)
        If dtm Is Nothing OrElse dtm.Rows.Count = 0 Then
            Return
        End If

        Me.UTENTE = dtm.Rows(0).Item("UTENTE").ToString()
        Try
            ' A null or bad date becomes Nothing, the minimum Date value.
            Me.DATA = CDate(dtm.Rows(0).Item("DATA"))
        Catch ex As Exception
            Me.DATA = Nothing
        End Try
        Me.CODRED = iCODRED

        Me.CODAGG = CInt(dtm.Rows(0).Item("CODAGG"))
        Me.RAGGEDIT = dtm.Rows(0).Item("RAGGEDIT").ToString()

    End Sub

    ''' <summary>
    ''' Returns an empty table with one typed column per field. It returns False, with the exception
    ''' message in Err, only if building the table throws.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        GetSchema = True
        Try
            dtSchema = New DataTable("ANREDI0F")

            dtSchema.Columns.Add("UTENTE", Type.GetType("System.String"))
            dtSchema.Columns.Add("DATA", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("CODRED", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODAGG", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("RAGGEDIT", Type.GetType("System.String"))

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The implicit return variable is passed as the first argument, so the result is whatever
    ''' GetMaxCOD leaves there, or 0 if it sets nothing.
    ''' </summary>
    Public Function GetMaxCod(ByRef Err As String) As Integer
        Dim db As New Database.Query.ANREDI0F
        db.GetMaxCOD(GetMaxCod, Err)
    End Function

    Public Function GetRecord_AsDataTable(ByVal iFilter As ANREDI0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim db As New Database.Query.ANREDI0F
        Return db.GetRecord(iFilter, Err, IFlagLike)
    End Function

    ''' <summary>
    ''' Copies each row into a new instance using implicit conversions. No rows gives an empty list,
    ''' and a value that cannot convert throws.
    ''' </summary>
    Public Function GetRecord_Aslist(ByVal iFilter As ANREDI0F, ByRef Err As String, ByVal IflagLike As Boolean) As List(Of ANREDI0F)

        Dim mList As New List(Of ANREDI0F)

        Dim db As New Database.Query.ANREDI0F
        Dim dtM As DataTable = db.GetRecord(iFilter, Err, IflagLike)

        If dtM Is Nothing OrElse dtM.Rows.Count = 0 Then
            Return mList
        End If

        For Each dr In dtM.Rows
            Dim dl As New ANREDI0F

            dl.UTENTE = dr("UTENTE")
            dl.DATA = dr("DATA")
            dl.CODRED = dr("CODRED")
            dl.CODAGG = dr("CODAGG")
            dl.RAGGEDIT = dr("RAGGEDIT")

            mList.Add(dl)
        Next

        Return mList

    End Function

    Public Function _Inserisci(ByVal iRecord As ANREDI0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANREDI0F
        Return db.Inserisci(iRecord, Err)
    End Function

    Public Function _InsertMassivo(ByRef dt As DataTable, ByRef Err As String) As Boolean
        Dim db As New Database.Query.ANREDI0F
        Return db.InsertMassivo(dt, Err)
    End Function

    Public Function _Modifica(ByVal iRecord As ANREDI0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANREDI0F
        Return db.Modifica(iRecord, Err)
    End Function

    Public Function _Cancella(ByVal iFilter As ANREDI0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANREDI0F
        Return db.Cancella(iFilter, bDeleteAll, Err)
    End Function
    
    ''' <summary>
    ''' Deletes by a raw filter string instead of a filled instance.
    ''' </summary>
    Public Function _CancellaParametrico(iFilter As String, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANREDI0F
        Return db.CancellaParametrico(iFilter, Err)
    End Function
    
End Class
End Namespace
