' Holds the values of one stock movement row (a load or a return) in public fields, builds empty
' DataTable layouts for three different grids, and hands every read or write to a fresh
' Query.Tbl_Carico created inside each call, so nothing is kept between calls. Callers build a
' table with one of the schema methods, fill its rows and pass it to _InserisciMassivo. Queries
' that take a TBL_CARICO receive the instance itself as their filter. New document numbers come
' from the stored maximum plus one, with separate counters for loads and returns.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
Public Class TBL_CARICO

    'Campi della tabella 
    Public DataINS As DateTime = Now
    Public NDOC As String = ""
    Public isbn As String = ""
    Public fk_Analib As Integer = -1
    Public qta_nuovo As Integer = 0
    Public qta_usato As Integer = 0
    Public qta_saggio As Integer = 0
    Public Prezzo As Double = 0
    Public FkDistrib As Integer = 0
    Public Idutete As Integer = 0
    Public Provenienza As String = ""
    ''' <summary>
    ''' DataINS and Anno take the clock value when the instance is created, so two instances built a
    ''' year apart differ even if nothing else is set.
    ''' </summary>
    Public Anno As Integer = Now.Year
    ''' <summary>
    ''' Nothing for a Date is its default value, 01/01/0001 00:00:00, not an empty value.
    ''' </summary>
    Public DataDocumento As Date = Nothing
    Public TIPO_OPERAZIONE As String = ""
    ''' <summary>
    ''' Declared as String, although the schema types FK_CODCLI as Int32; the constructor assigns
    ''' -1, which VB converts to the text "-1".
    ''' </summary>
    Public FK_CODCLI As String = ""
    Public idTipoSconto As Integer = -1


#Region " CRUD MESS "
    ''' <summary>
    ''' Repeats the field initializers, so both DataINS and Anno are read from Now a second time.
    ''' The one difference is FK_CODCLI, which ends as "-1" rather than "".
    ''' </summary>
    Public Sub New()
        DataINS = Now
        NDOC = ""
        isbn = ""
        fk_Analib = -1
        qta_nuovo = 0
        qta_usato = 0
        qta_saggio = 0
        Prezzo = 0
        FkDistrib = 0
        Idutete = 0
        Provenienza = ""
        Anno = Now.Year
        DataDocumento = Nothing
        TIPO_OPERAZIONE = ""
        FK_CODCLI = -1
        idTipoSconto = -1

    End Sub

#Region " GET SCHEMA "
    ''' <summary>
    ''' Builds a new empty table for storage-shaped rows and assigns it to dtSchema, replacing
    ''' whatever the caller passed. It returns True unless adding a column throws; in that case Err
    ''' holds the exception message and the result is False. Column names differ from some field
    ''' names ("idutente" against Idutete), so code that copies fields into rows must use these
    ''' column names.
    ''' </summary>
    Public Function _GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            dtSchema = New DataTable("TBL_CARICO")
            dtSchema.Columns.Add("DataIns", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("NDOC", Type.GetType("System.String"))
            dtSchema.Columns.Add("ISBN", Type.GetType("System.String"))
            dtSchema.Columns.Add("FK_ANALIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_NUOVO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_USATO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_SAGGIO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PREZZO", Type.GetType("System.Double"))
            dtSchema.Columns.Add("FKDISTRIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("idutente", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PROVENIENZA", Type.GetType("System.String"))
            dtSchema.Columns.Add("ANNO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DataDocumento", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("TIPO_OPERAZIONE", Type.GetType("System.String"))
            dtSchema.Columns.Add("FK_CODCLI", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("idTipoSconto", Type.GetType("System.Int32"))
        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function
    ''' <summary>
    ''' Layout for the entry grid: TITOLO, AUTORE and EDITORE are inserted after FK_ANALIB, and
    ''' DataDocumento and TIPO_OPERAZIONE are left out. A table built here therefore lacks two
    ''' columns that _GetSchema has.
    ''' </summary>
    Public Function _GetSchemaFrontEnd(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            dtSchema = New DataTable("TBL_CARICO")
            dtSchema.Columns.Add("DataIns", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("NDOC", Type.GetType("System.String"))
            dtSchema.Columns.Add("ISBN", Type.GetType("System.String"))
            dtSchema.Columns.Add("FK_ANALIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("TITOLO", Type.GetType("System.String"))
            dtSchema.Columns.Add("AUTORE", Type.GetType("System.String"))
            dtSchema.Columns.Add("EDITORE", Type.GetType("System.String"))
            dtSchema.Columns.Add("QTA_NUOVO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_USATO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_SAGGIO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PREZZO", Type.GetType("System.Double"))
            dtSchema.Columns.Add("FKDISTRIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("idutente", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PROVENIENZA", Type.GetType("System.String"))
            dtSchema.Columns.Add("ANNO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("FK_CODCLI", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("idTipoSconto", Type.GetType("System.Int32"))
        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function


    ''' <summary>
    ''' Layout for the sales grid, with no document, user or year columns. PREZZO_SCONTATO and TOT
    ''' are only declared here; nothing in this class computes them.
    ''' </summary>
    Public Function _GetSchemaVendite(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            dtSchema = New DataTable("TBL_CARICO")

            dtSchema.Columns.Add("ISBN", Type.GetType("System.String"))
            dtSchema.Columns.Add("FK_ANALIB", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("TITOLO", Type.GetType("System.String"))
            dtSchema.Columns.Add("AUTORE", Type.GetType("System.String"))
            dtSchema.Columns.Add("PREZZO", Type.GetType("System.Double"))
            dtSchema.Columns.Add("QTA_NUOVO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_USATO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("QTA_SAGGIO", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("PREZZO_SCONTATO", Type.GetType("System.Double"))
            dtSchema.Columns.Add("TOT", Type.GetType("System.Double"))
        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function
#End Region

    ''' <summary>
    ''' Reads the current highest load number as text and returns it plus one, for example "41"
    ''' gives 42. Only the conversion is inside Try: a value CInt cannot convert, such as an empty
    ''' string, makes the function return 1. An exception from GetMaxDoc itself still reaches the
    ''' caller.
    ''' </summary>
    Public Function _getMaxNumeroDocumento() As Integer

        Dim maxid As String
        Dim manager As New Query.Tbl_Carico
        maxid = manager.GetMaxDoc()
        Try
            ' The sum is turned into a string and then implicitly back to Integer by the return
            ' type, so the result is still the plain number.
            Return ((CInt(maxid) + 1).ToString)
        Catch ex As Exception
            Return "1"
        End Try
    End Function


    ''' <summary>
    ''' Same steps as _getMaxNumeroDocumento but over the return documents, so loads and returns are
    ''' numbered independently and each starts at 1.
    ''' </summary>
    Public Function _getMaxNumeroDocumento_Reso() As Integer

        Dim maxid As String
        Dim manager As New Query.Tbl_Carico
        maxid = manager.GetMaxDoc_RESO()
        Try
            Return ((CInt(maxid) + 1).ToString)
        Catch ex As Exception
            Return "1"
        End Try
    End Function


    Public Function _GetMagazzino(ByVal iClasse As TBL_CARICO, ByRef iErrore As String) As DataTable


        Dim manager As New Query.Tbl_Carico
        Return manager.GetMagazzino(iClasse, iErrore)

    End Function

    ''' <summary>
    ''' Passes the provenance and the operation type through unchanged next to the filter instance.
    ''' Any error text comes back in iErrore.
    ''' </summary>
    Public Function _GetConteggiProvenienzaIN(ByVal iClasse As TBL_CARICO, ByVal iProvenienza As String, ByVal iTipoOperazione As String, ByRef iErrore As String) As DataTable

        Dim manager As New Query.Tbl_Carico
        Return manager.GetConteggiProvenienzaIN(iClasse, iProvenienza, iTipoOperazione, iErrore)

    End Function


    Public Function _GetConteggi(ByVal iClasse As TBL_CARICO, ByRef iErrore As String) As DataTable

        Dim manager As New Query.Tbl_Carico
        Return manager.GetConteggi(iClasse, iErrore)

    End Function

    Public Function _GetDettaglioCarico(ByVal iClasse As TBL_CARICO, ByRef iErrore As String) As DataTable

        Dim manager As New Query.Tbl_Carico
        Return manager.GetDetailMagazzinoCarico(iClasse, iErrore)

    End Function


    Public Function _InserisciMassivo(ByVal iDtInsert As DataTable, ByRef Err As String) As Boolean
        'Inserisce massivamente i carichi o i resi 
        Dim manager As New Query.Tbl_Carico
        Return manager.InsertMassivo(iDtInsert, Err)

    End Function

    Public Function _Modifica(ByVal iCarico As TBL_CARICO, ByRef Err As String) As Boolean

        Dim manager As New Query.Tbl_Carico

    End Function

    ''' <summary>
    ''' Argument order matters: the new number goes first and the old one second, and swapping them
    ''' renames in the opposite direction.
    ''' </summary>
    Public Function _ModificaNDoc_DopoModifica(ByVal iNumDocNuovo As String, ByVal iNumDocVecchio As String, ByRef Err As String) As Boolean

        Dim manager As New Query.Tbl_Carico
        Return manager.ModificaNumeroDoc(iNumDocNuovo, iNumDocVecchio, Err)

    End Function

    ''' <summary>
    ''' The whole instance is passed, so the Query layer decides which fields select the rows to
    ''' delete.
    ''' </summary>
    Public Function _Cancella(ByVal iCarico As TBL_CARICO, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Carico
        Return manager.Cancella(iCarico, Err)
    End Function
#End Region

End Class
End Namespace
