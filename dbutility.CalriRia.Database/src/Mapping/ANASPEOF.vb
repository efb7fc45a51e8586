' Holds the five columns of an Anaspe0F record as public fields and forwards reads and writes to
' the Query namespace's Anaspe0F class, creating a new query object in each method. Unlike the
' ANAGEN0F mapping, the loading constructor throws when the query reports an error in Err; the
' other methods return the query's result and leave errors in Err. GetRecord_AsDataTable can
' replace the filter's SPE with a decoded value before querying. GetRecordJoinAdozioni_AsDataTable
' takes an ANADO0F filter instead of this type.
Namespace Mapping
Public Class ANASPEOF
    Public Cod As Integer
    Public SPE As String
    Public sperimentazione As String
    Public specializzazione As String
    Public Descri As String

    Sub New()
        Cod = -1
        SPE = ""
        sperimentazione = ""
        specializzazione = ""
        Descri = ""
        Cod = -1
        SPE = ""
        sperimentazione = ""
        specializzazione = ""
        Descri = ""
    End Sub

    ''' <summary>
    ''' Loads the record for Cod. A non-empty Err from GetRecord is turned into an exception
    ''' carrying that message. A missing or empty table is not treated as an error and leaves the
    ''' defaults, Cod = -1 and empty strings.
    ''' </summary>
    Sub New(ByVal Cod As Double)
        ' Me is needed because the parameter Cod shadows the field.
        Me.Cod = -1
        SPE = ""
        sperimentazione = ""
        specializzazione = ""
        Descri = ""
        Dim Err As String = ""
        Dim oANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Dim oTable As DataTable = oANASPEOF.GetRecord(Cod, Err)
        If Not String.IsNullOrEmpty(Err) Then Throw New Exception(Err)
        If oTable Is Nothing = True OrElse oTable.Rows.Count = 0 Then Exit Sub
        '
        Me.Cod = oTable.Rows(0)("Cod")
        SPE = oTable.Rows(0)("SPE")
        sperimentazione = oTable.Rows(0)("sperimentazione")
        specializzazione = oTable.Rows(0)("specializzazione")
        Descri = oTable.Rows(0)("Descri")
    End Sub
    ''' <summary>
    ''' The table name is spelled with a zero, matching the query class, whereas this class's name
    ''' uses the letter O.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim Ris As Boolean = True
        Try
            dtSchema = New DataTable("Anaspe0F")
            dtSchema.Columns.Add("Cod", System.Type.GetType("System.Int32"))
            dtSchema.Columns.Add("SPE", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("sperimentazione", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("specializzazione", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Descri", System.Type.GetType("System.String"))
        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' This changes the caller's filter, because iFilter is a reference. When SPE is non-blank and
    ''' the decoding object reports a non-blank CODICE_SPE, SPE is replaced by DECODIFICA before the
    ''' query runs. For example, a filter with SPE "A" whose decoding gives DECODIFICA "B" is
    ''' queried with, and left holding, SPE "B". SPE must not be Nothing, since Trim is called on
    ''' it.
    ''' </summary>
    Public Function GetRecord_AsDataTable(ByVal iFilter As ANASPEOF, ByRef Err As String) As DataTable
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        If iFilter.SPE.Trim.Length > 0 Then
            Dim oTestDecodificaSpe As New DIZ_DECODIFICA_SPECILIZZAZIONI(iFilter.SPE, Err)
            If oTestDecodificaSpe.CODICE_SPE.Trim.Length > 0 Then
                iFilter.SPE = oTestDecodificaSpe.DECODIFICA
            End If

        End If
        Return queryANASPEOF.GetRecord(iFilter, Err)
    End Function

    ''' <summary>
    ''' Returns whatever the query's GetLastCod yields; any error is reported only through Err.
    ''' </summary>
    Public Function GetLastCod(ByRef Err As String) As Integer
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Return queryANASPEOF.GetLastCod(Err)
    End Function
    Public Function GetRecordJoinAdozioni_AsDataTable(ByVal iFilter As ANADO0F, ByRef Err As String) As DataTable
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Return queryANASPEOF.GetRecordJoinAdozioni(iFilter, Err)
    End Function
    Public Function _InsertMassivo(ByRef DtAnaSpeOF As DataTable, ByRef Err As String) As Boolean
        Dim oquery As New dbutility.CalriRia.Database.Query.Anaspe0F
        Return oquery.InsertMassivo(DtAnaSpeOF, Err)
    End Function
    Public Function _Inserisci(ByVal iRecord As ANASPEOF, ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Ris = queryANASPEOF.Inserisci(iRecord, Err)
        Return Ris
    End Function
    Public Function _Modifica(ByVal iRecord As ANASPEOF, ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Ris = queryANASPEOF.Modifica(iRecord, Err)
        Return Ris
    End Function
    ''' <summary>
    ''' Takes no filter and returns the query's CancellaAll result as is.
    ''' </summary>
    Public Function _CancellaAll(ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANASPEOF As New dbutility.CalriRia.Database.Query.Anaspe0F
        Ris = queryANASPEOF.CancellaAll(Err)
        Return Ris
    End Function

End Class
End Namespace
