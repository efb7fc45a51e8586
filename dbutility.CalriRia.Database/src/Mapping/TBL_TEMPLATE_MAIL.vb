' Maps rows of a mail-template table (ID, AZIONE, Oggetto, MailContent, recipients) and forwards
' every read and write to a query class. Most calls go to Query.tbl_Template_Mail, and the
' free-form update goes to Query.tbl_Ordini. The id constructor fills one template by passing
' itself as the filter. _GetSchema builds an empty DataTable whose columns and types match the
' fields. Integer-returning wrappers convert the query result with CInt.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
    Public Class TBL_TEMPLATE_MAIL
        Public ID As Integer = -1
        ''' <summary>
        ''' "RICEVUTO" is the AZIONE default for new instances and survives on instances whose id
        ''' matches no row.
        ''' </summary>
        Public AZIONE As String = "RICEVUTO"
        Public Oggetto As String = ""
        Public MailContent As String = ""
        Public MailSendTO As String = ""
        Public MailSentCC As String = ""
        Public Sub New()
            ID = -1
            AZIONE = "RICEVUTO"
            Oggetto = ""
            MailContent = ""
            MailSendTO = ""
            MailSentCC = ""
        End Sub
        ''' <summary>
        ''' ID is set before the query because this instance is passed as the filter. _Errore is
        ''' ByRef, so error text from GetRecord reaches the caller. With no matching
        ''' row, the other fields keep their defaults.
        ''' </summary>
        Public Sub New(ByVal iid As Integer, ByRef _Errore As String)
            ID = iid
            Dim objdb As New Query.tbl_Template_Mail
            Dim dt As DataTable = objdb.GetRecord(Me, _Errore)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ID = iid
                AZIONE = CStr(dt.Rows(0).Item("AZIONE"))
                Oggetto = CStr(dt.Rows(0).Item("Oggetto"))
                MailContent = CStr(dt.Rows(0).Item("MailContent"))
                ' MailSendTO uses ToString, so a DBNull becomes "". The CStr calls on the other
                ' columns throw InvalidCastException on DBNull, which escapes the constructor.
                MailSendTO = dt.Rows(0).Item("MailSendTO").ToString
                MailSentCC = CStr(dt.Rows(0).Item("MailSentCC"))
            End If
        End Sub


        ''' <summary>
        ''' Builds a new, empty table named TBL_TEMPLATE_MAIL with the six field columns, replacing
        ''' whatever dtSchema referenced. It returns False with the exception message in Err only if
        ''' building the table throws.
        ''' </summary>
        Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
            Dim Ris As Boolean = True
            Try
                dtSchema = New DataTable("TBL_TEMPLATE_MAIL")
                dtSchema.Columns.Add("ID", System.Type.GetType("System.Int32"))
                dtSchema.Columns.Add("AZIONE", System.Type.GetType("System.String"))
                dtSchema.Columns.Add("Oggetto", System.Type.GetType("System.String"))
                dtSchema.Columns.Add("MailContent", System.Type.GetType("System.String"))
                dtSchema.Columns.Add("MailSendTO", System.Type.GetType("System.String"))
                dtSchema.Columns.Add("MailSentCC", System.Type.GetType("System.String"))
            Catch ex As Exception
                Err = ex.Message
                Ris = False
            End Try
            Return Ris
        End Function
        Public Function _GetRecord_AsDataTable(ByVal iFilter As TBL_TEMPLATE_MAIL, ByRef Err As String) As DataTable
            Dim obJdb As New Query.tbl_Template_Mail
            Return obJdb.GetRecord(iFilter, Err)
        End Function
        ''' <summary>
        ''' Both strings go to GetParametrico unchanged. The caller supplies the selected columns
        ''' and the condition text.
        ''' </summary>
        Public Function _GetParametrico(ByVal iCampiSelect As String, iCampiWhere As String, ByRef iErrore As String) As DataTable
            Dim objdb As New Query.tbl_Template_Mail
            Return objdb.GetParametrico(iCampiSelect, iCampiWhere, iErrore)
        End Function

        Public Function _InsertMassivo(ByRef DtOrdini As DataTable, ByRef Err As String) As Boolean
            Dim objdb As New Query.tbl_Template_Mail
            Return objdb.InsertMassivo(DtOrdini, Err)
        End Function
        ''' <summary>
        ''' CInt converts whatever Inserisci returns. A result that cannot become an Integer throws
        ''' here rather than in the query class.
        ''' </summary>
        Public Function _Inserisci(ByVal iRecord As TBL_TEMPLATE_MAIL, ByRef Err As String) As Integer
            Dim objdb As New Query.tbl_Template_Mail
            Return CInt(objdb.Inserisci(iRecord, Err))
        End Function
        Public Function _ModificaById(ByVal iRecord As TBL_TEMPLATE_MAIL, ByRef Err As String) As Integer
            Dim objdb As New Query.tbl_Template_Mail
            Return CInt(objdb.ModificaById(iRecord, Err))
        End Function
        ''' <summary>
        ''' The three arrays and the condition are passed through as given. The method itself does
        ''' not check that the arrays have equal length.
        ''' </summary>
        Public Function _ModificaParametrico(ByVal iArrayCampi() As String, ByVal iArrayValori() As String, ByVal iArrayTipi() As String, ByVal iCondizioneWhere As String, ByRef Err As String) As Boolean
            Dim objdb As New Query.tbl_Template_Mail
            Return objdb.ModificaParametrico(iArrayCampi, iArrayValori, iArrayTipi, iCondizioneWhere, Err)
        End Function
        ''' <summary>
        ''' This wrapper uses Query.tbl_Ordini, not tbl_Template_Mail. The caller supplies the full
        ''' statement text, which goes through unchanged.
        ''' </summary>
        Public Function _ModificaParametricoLibero(ByVal iQuery As String, ByRef Err As String) As Boolean
            Dim objdb As New Query.tbl_Ordini
            Return objdb.ModificaParametricoLibero(iQuery, Err)
        End Function

        ''' <summary>
        ''' The result of CancellaById is converted with CInt, like the other Integer-returning
        ''' wrappers.
        ''' </summary>
        Public Function _Cancella(ByVal iid As Integer, ByRef Err As String) As Integer
            Dim Objdb As New Query.tbl_Template_Mail
            Return CInt(Objdb.CancellaById(iid, Err))
        End Function
    End Class
End Namespace
