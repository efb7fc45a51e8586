' Holds one billing row as public fields and forwards reads, inserts, updates and deletes to the
' query classes Tbl_Fattuazioni and Query.Tbl_Prenotazioni. The constructor that takes an id loads
' one row with GetRecordBYId and copies its columns into the fields, while the parameterless one
' only sets defaults. Each other method creates a new query object for that call, forwards its
' arguments and returns the result. Errors come back through a ByRef string, and no state is
' shared between calls.
Imports dbutility.CalriRia.Database.Query
Namespace Mapping
Public Class TBL_FATTURAZIONE
#Region "Fields Classe"
    ''' <summary>
    ''' A value of -1 marks an object that was not filled from a row. The id constructor keeps -1
    ''' when the lookup finds nothing.
    ''' </summary>
    Public id As Integer = -1
    Public NumeroDoc As String = ""
    Public TipoDocumento As String = "FATTURA"

    Public RifFattura As String = ""
    Public IdCliente As Integer = -1
    Public Cliente As String = ""
    Public Indirizzo As String = ""
    Public Comune As String = ""
    Public Provincia As String = ""
    Public Cap As String = ""
    Public Piva As String = ""
    Public DicuturaIva As String = ""

    Public ISBN As String = ""
    Public Articolo As String = ""
    Public Qta As Integer = 0

    Public Importo As Double = 0
    Public Sconto As Double = 0
    ''' <summary>
    ''' Defaults to 22, and both constructors reset it to 22 before any load.
    ''' </summary>
    Public Iva As Double = 22

    Public FkPrenotazione As Integer = -1
    Public Note As String = ""

    ''' <summary>
    ''' Both dates take the construction time, so an object that was never loaded carries the moment
    ''' it was created.
    ''' </summary>
    Public Datains As Date = Now
    Public DataFattura As Date = Now

    Public isPagata As Boolean = False

#End Region


#Region "COSTUTTORI"
    ''' <summary>
    ''' Assigns each field the same value its declaration already gives, so the field initialisers
    ''' and this list must be kept in step when defaults change.
    ''' </summary>
    Public Sub New()
        id = -1
        NumeroDoc = ""
        TipoDocumento = "FATTURA"
        RifFattura = ""
        IdCliente = -1
        Cliente = ""
        Indirizzo = ""
        Comune = ""
        Provincia = ""
        Cap = ""
        Piva = ""
        DicuturaIva = ""
        ISBN = ""
        Articolo = ""
        Qta = 0
        Importo = 0
        Sconto = 0
        Iva = 22
        FkPrenotazione = -1
        Note = ""
        Datains = Now
        DataFattura = Now
        isPagata = False
    End Sub

    ''' <summary>
    ''' Defaults are restored first, so a lookup that returns Nothing or an empty table leaves a
    ''' default object with id -1 instead of a half-filled one.
    ''' </summary>
    Public Sub New(ByVal IId As Integer)
        id = -1
        NumeroDoc = ""
        TipoDocumento = "FATTURA"
        RifFattura = ""
        IdCliente = -1
        Cliente = ""
        Indirizzo = ""
        Comune = ""
        Provincia = ""
        Cap = ""
        Piva = ""
        DicuturaIva = ""
        ISBN = ""
        Articolo = ""
        Qta = 0
        Importo = 0
        Sconto = 0
        Iva = 22
        FkPrenotazione = -1
        Note = ""
        Datains = Now
        DataFattura = Now
        isPagata = False


        ' Err is local, and the message set by GetRecordBYId is dropped. The caller can't tell a
        ' failed query from a missing row except by id still being -1.
        Dim Err As String = ""
        Dim dtSelect As DataTable

        Dim qFattura As New Tbl_Fattuazioni
        dtSelect = qFattura.GetRecordBYId(IId, Err)
        If dtSelect Is Nothing Then Exit Sub
        If dtSelect.Rows.Count = 0 Then Exit Sub

        ' id is taken from the argument, not from the row, and only after a row has been found.
        id = IId '--Identificativo 
        ' Only the first row is read. Columns are looked up by name, so a renamed or missing
        ' column makes Item throw, and the constructor stops partway through.
        NumeroDoc = dtSelect.Rows(0).Item("NumeroDoc")
        TipoDocumento = dtSelect.Rows(0).Item("TipoDocumento")
        RifFattura = dtSelect.Rows(0).Item("RifFattura")
        IdCliente = dtSelect.Rows(0).Item("IdCliente")
        Cliente = dtSelect.Rows(0).Item("Cliente")
        Indirizzo = dtSelect.Rows(0).Item("Indirizzo")
        Comune = dtSelect.Rows(0).Item("Comune")
        Provincia = dtSelect.Rows(0).Item("Provincia")
        Cap = dtSelect.Rows(0).Item("Cap")
        Piva = dtSelect.Rows(0).Item("Piva")
        DicuturaIva = dtSelect.Rows(0).Item("DicuturaIva")
        ISBN = dtSelect.Rows(0).Item("ISBN")
        Articolo = dtSelect.Rows(0).Item("Articolo")
        Qta = dtSelect.Rows(0).Item("Qta")
        Importo = dtSelect.Rows(0).Item("Importo")
        ' The value comes from the column "Scont", the same name _GetSchema uses, not from a
        ' column named after the field.
        Sconto = dtSelect.Rows(0).Item("Scont")
        Iva = dtSelect.Rows(0).Item("Iva")
        FkPrenotazione = dtSelect.Rows(0).Item("FkPrenotazione")
        Note = dtSelect.Rows(0).Item("Note")
        Datains = dtSelect.Rows(0).Item("Datains")
        DataFattura = dtSelect.Rows(0).Item("DataFattura")
        isPagata = dtSelect.Rows(0).Item("isPagata")

    End Sub

    ''' <summary>
    ''' Always replaces whatever dtSchema referenced with a new empty table named TBL_FATTURAZIONI.
    ''' It returns False, with the message in Err, only if building the columns throws. Several
    ''' column names differ in case from the fields (pIVA, QTA, IVA, NOTE), and DataTable name
    ''' lookups ignore case when the match is unique.
    ''' </summary>
    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim ritornaDT As Boolean = True
        Try
            dtSchema = New DataTable("TBL_FATTURAZIONI")
            dtSchema.Columns.Add("ID", System.Type.GetType("System.Int32"))
            dtSchema.Columns.Add("NumeroDoc", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("TipoDocumento", System.Type.GetType("System.String"))

            dtSchema.Columns.Add("RifFattura", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("IdCliente", System.Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Cliente", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Indirizzo", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Comune", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Provincia", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Cap", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("pIVA", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("DicuturaIva", System.Type.GetType("System.String"))

            dtSchema.Columns.Add("ISBN", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("Articolo", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("QTA", System.Type.GetType("System.Int32"))

            dtSchema.Columns.Add("Importo", System.Type.GetType("System.Double"))
            dtSchema.Columns.Add("Scont", System.Type.GetType("System.Double"))
            dtSchema.Columns.Add("IVA", System.Type.GetType("System.Double"))

            dtSchema.Columns.Add("FkPrenotazione", System.Type.GetType("System.Int32"))
            dtSchema.Columns.Add("NOTE", System.Type.GetType("System.String"))

            dtSchema.Columns.Add("Datains", System.Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataFattura", System.Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("isPagata", System.Type.GetType("System.Boolean"))

        Catch ex As Exception
            Err = ex.Message
            ritornaDT = False
        End Try
        Return ritornaDT
    End Function

    ''' <summary>
    ''' Passes the filter object and year to SelezionaFattureGroupBy_PerFiltri. The returned table
    ''' and the error text come straight from that call.
    ''' </summary>
    Public Function _GetHeaderFatturazione(ByVal iFatturazione As TBL_FATTURAZIONE, ByVal iAnno As Integer, ByRef iErrore As String) As DataTable
        Dim q As New Tbl_Fattuazioni
        Return q.SelezionaFattureGroupBy_PerFiltri(iFatturazione, iAnno, iErrore)
    End Function

    ''' <summary>
    ''' Returns the value of GetMAxNamFAttura for the year and document type unchanged, and adds
    ''' nothing to it here.
    ''' </summary>
    Public Function _GetNextNumeroFattura(ByVal iAnno As Integer, ByVal iTipoDoc As String, ByRef IErr As String) As Integer
        Dim q As New Tbl_Fattuazioni
        Return q.GetMAxNamFAttura(iAnno, iTipoDoc, IErr)
    End Function

    ''' <summary>
    ''' iFlagLike is passed on with the filter object and year. How it changes the matching is
    ''' decided inside GetRecordBYFiltri.
    ''' </summary>
    Public Function _GetFatturazione_asDataTable(ByVal iFatturazione As TBL_FATTURAZIONE,
                                                 ByVal iAnno As Integer,
                                                 ByRef Err As String,
                                                 ByVal iFlagLike As Boolean) As DataTable

        Dim Q As New Tbl_Fattuazioni
        Return Q.GetRecordBYFiltri(iFatturazione, iAnno, Err, iFlagLike)
    End Function

    ''' <summary>
    ''' Works on Query.Tbl_Prenotazioni rather than the billing table, returning totals for one
    ''' customer code. iFlagEscludiEvasi is passed through to GetTotaliCliente.
    ''' </summary>
    Public Function _GetTotaliPerCliente_asDataTable(ByVal iCodCli As Integer,
                                                     ByVal iFlagEscludiEvasi As Boolean,
                                                     ByRef Err As String) As DataTable
        Dim QPrenotazioni As New Query.Tbl_Prenotazioni
        Return QPrenotazioni.GetTotaliCliente(iCodCli, iFlagEscludiEvasi, Err)
    End Function


#End Region

#Region "FUNZIONI CLASSE"
    ''' <summary>
    ''' The whole table is handed to InsertMassivo in one call. Its columns are not checked here
    ''' against the layout built by _GetSchema.
    ''' </summary>
    Public Function _InserisciMassivo(ByVal iDtInsert As DataTable,
                                      ByRef Err As String) As Boolean

        Dim qFatture As New Tbl_Fattuazioni
        Return qFatture.InsertMassivo(iDtInsert, Err)
    End Function

    ''' <summary>
    ''' The full object is passed, and CancellaByNumeroDoc picks which of its fields select the
    ''' rows.
    ''' </summary>
    Public Function _Cancella(ByVal iFatturazione As TBL_FATTURAZIONE,
                              ByRef Err As String) As Boolean
        Dim qFattura As New Tbl_Fattuazioni()
        Return qFattura.CancellaByNumeroDoc(iFatturazione, Err)
    End Function

    ''' <summary>
    ''' Changes the state of a prenotazione through Tbl_Prenotazioni. Nothing on this billing object
    ''' is read or changed.
    ''' </summary>
    Public Function _ModificaStato(ByVal idPrenotazione As Integer,
                                  ByVal iFkstato As Integer,
                                  ByVal iStato As String,
                                   ByVal iDataOrdine As Date,
                                  ByRef Err As String) As Boolean

        Dim qPrenotazione As New Query.Tbl_Prenotazioni()
        Return qPrenotazione.ModificaStati(idPrenotazione,
                                          iFkstato,
                                          iStato,
                                           iDataOrdine,
                                          Err)
    End Function

    ''' <summary>
    ''' The field, value and type arrays and the where text are forwarded as given. Their lengths
    ''' and contents are not checked here.
    ''' </summary>
    Public Function _ModificaParametrico(ByVal iArrayCampi As String(),
                                         ByVal iArrayValori As String(),
                                         ByVal iArrayTipi As String(),
                                         ByVal iCondizioneWhere As String,
                                         ByRef Err As String) As Boolean
        Dim qPrenotazioni As New Query.Tbl_Prenotazioni
        Return qPrenotazioni.ModificaParametrico(iArrayCampi, iArrayValori, iArrayTipi, iCondizioneWhere, Err)
    End Function

    ''' <summary>
    ''' The query text reaches ModificaParametricoLibero unchanged.
    ''' </summary>
    Public Function _ModificaParametricoLibero(ByVal iQuery As String,
                                        ByRef Err As String) As Boolean
        Dim qPrenotazioni As New Query.Tbl_Prenotazioni
        Return qPrenotazioni.ModificaParametricoLibero(iQuery, Err)
    End Function

    ''' <summary>
    ''' Sends the whole object to Modifica, which decides which row and which columns are written.
    ''' </summary>
    Public Function _Modifica(ByVal iFatturazione As TBL_FATTURAZIONE,
                            ByRef Err As String) As Boolean

        Dim qFatture As New Tbl_Fattuazioni
        Return qFatture.Modifica(iFatturazione, Err)

    End Function
#End Region
End Class
End Namespace
