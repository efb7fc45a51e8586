' Builds the data tables behind two printed documents. Each method fetches rows through a mapping
' class, adds string columns for company details, and fills every row from a freshly loaded
' APP_CONFIG stored in the shared _cAppConfig field. If asked, it writes the table's XML schema to
' NomeSchema before returning the table. The first method also sets Iva from Scont, and the second
' copies the deposit fields of the first row onto all rows.
#Region " Imports "
Imports dbutility.CalriRia.Database.Mapping
#End Region

Namespace Stampe
Public Class Fatturazione

#Region "Stampe"
#Region "Fatturazione Schema"
    ''' <summary>
    ''' Carica lo schema del documento da stampare
    ''' </summary>
    Public Function CaricaSchemaFatturazione(ByVal Flag_CaricaSchema As Boolean, _
                             ByVal iNumFatt As String, _
                             ByVal iTipoDocumento As String, _
                             ByVal iAnno As Integer, _
                             ByVal NomeSchema As String) As DataTable
        ' _pErrore is emptied first so text left from an earlier call does not carry into this
        ' one.
        _pErrore = ""
        Dim ds As DataTable
        '-- 27/05/2014 - modificata procedura per il recupero del documento statico
        Dim cFatt As New TBL_FATTURAZIONE
        cFatt.NumeroDoc = iNumFatt
        cFatt.TipoDocumento = iTipoDocumento
        ds = cFatt._GetFatturazione_asDataTable(cFatt, iAnno, _pErrore, False)
        ' The company columns are added after the query, so they also appear in the written
        ' schema; DataColumnCollection.Add throws if the table already has a column with one of
        ' these names.
        ds.Columns.Add("AZIENDA", Type.GetType("System.String"))
        ds.Columns.Add("INDIRIZZO_AZ", Type.GetType("System.String"))
        ds.Columns.Add("PIVA_AZ", Type.GetType("System.String"))
        ds.Columns.Add("TEL_AZ", Type.GetType("System.String"))
        ds.Columns.Add("FAX_AZ", Type.GetType("System.String"))
        ds.Columns.Add("Mail_AZ", Type.GetType("System.String"))

        '-- 22/09/2010 - Recupera i dati azienda dal file di configurazione ini
        _cAppConfig = New APP_CONFIG(True, _pErrore)
        For Idx As Integer = 0 To ds.Rows.Count - 1
            ds.Rows(Idx)("AZIENDA") = _cAppConfig.RagSoc
            ds.Rows(Idx)("INDIRIZZO_AZ") = _cAppConfig.Indirizzo
            ds.Rows(Idx)("PIVA_AZ") = _cAppConfig.Part_Iva
            ds.Rows(Idx)("TEL_AZ") = _cAppConfig.TelUff1
            ds.Rows(Idx)("FAX_AZ") = _cAppConfig.TelFax
            ds.Rows(Idx)("Mail_AZ") = _cAppConfig.Email
            ' Only the values 22 and 4 in Scont are carried into Iva. A row with Scont 22 gets Iva
            ' 22, while a row with Scont 10 keeps the Iva it was fetched with.
            If ds.Rows(Idx)("Scont") = 22 Then
                ds.Rows(Idx)("Iva") = 22
            End If
            If ds.Rows(Idx)("Scont") = 4 Then
                ds.Rows(Idx)("Iva") = 4
            End If
        Next
        ' The schema is written after the columns are added and filled, so the file describes both
        ' the fetched and the added columns; with Flag_CaricaSchema False only the table is
        ' returned.
        If Flag_CaricaSchema Then
            ds.WriteXmlSchema(NomeSchema)
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Carica lo schema per il riepilogo 
    ''' </summary>
    Public Function CaricaSchema_Per_Riepilogo(ByVal Flag_CaricaSchema As Boolean, _
                            ByVal iCodCli As Integer, _
                            ByVal NomeSchema As String) As DataTable
        Dim ds As New DataTable("Prenotazioni")
        Dim cPrenotazioni As New TBL_PRENOTAZIONI

        cPrenotazioni.CodCli = iCodCli
        ds = cPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(cPrenotazioni, False, _pErrore, False)

        ds.Columns.Add("AZIENDA", Type.GetType("System.String"))
        ds.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
        ds.Columns.Add("PIVA", Type.GetType("System.String"))
        ds.Columns.Add("TEL", Type.GetType("System.String"))
        ds.Columns.Add("FAX", Type.GetType("System.String"))
        ds.Columns.Add("Mail", Type.GetType("System.String"))

        '-- 22/09/2010 - Recupera i dati azienda dal file di configurazione ini
        _cAppConfig = New APP_CONFIG(True, _pErrore)
        For Idx As Integer = 0 To ds.Rows.Count - 1
            ds.Rows(Idx)("AZIENDA") = _cAppConfig.RagSoc
            ds.Rows(Idx)("INDIRIZZO") = _cAppConfig.Indirizzo
            ds.Rows(Idx)("PIVA") = _cAppConfig.Part_Iva
            ds.Rows(Idx)("TEL") = _cAppConfig.TelUff1
            ds.Rows(Idx)("FAX") = _cAppConfig.TelFax
            ds.Rows(Idx)("Mail") = _cAppConfig.Email
            ' The three deposit amounts and dates of row 0 are copied to every row, so each row
            ' carries the same values; with an empty result the loop never runs and row 0 is not
            ' read.
            ds.Rows(Idx)!Caparra1 = ds.Rows(0)!Caparra1
            ds.Rows(Idx)!Caparra2 = ds.Rows(0)!Caparra2
            ds.Rows(Idx)!Caparra3 = ds.Rows(0)!Caparra3
            ds.Rows(Idx)!DataCaparra1 = ds.Rows(0)!DataCaparra1
            ds.Rows(Idx)!DataCaparra2 = ds.Rows(0)!DataCaparra2
            ds.Rows(Idx)!DataCaparra3 = ds.Rows(0)!DataCaparra3
        Next

        If Flag_CaricaSchema Then
            ds.WriteXmlSchema(NomeSchema)
        End If
        Return ds
    End Function
#End Region

#End Region
End Class
End Namespace
