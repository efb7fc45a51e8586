' Prints order, return, load-document and discount-voucher reports in a Crystal Reports viewer,
' choosing the XSD schema, .rpt file and Stampe loader from a print-type string. Callers use the
' short constructor for prints that need no supplier, order date or index, and the long one for
' the per-supplier and order prints. Load reshapes the caller's table through Stampe.Magazzino or
' Stampe.Ordini, or binds it unchanged for the discount voucher. It then either shows the report
' or, when the .rpt is missing, offers a download and closes the form. On FormClosed the viewer is
' detached and the report document released.
Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmStampeOrdini
    Dim _DtStampe As DataTable = Nothing
    Dim _TipoStampa As String = ""
    Dim _Title As String = ""
    Dim _DataOrdine As String = ""
    Dim _Indice As Integer = -1
    Dim _CheckAncheGiaEvase As Boolean = False
    Dim _isStampaDefinitiva As Boolean
    ''' <summary>
    ''' Together with _DataOrdine and _Indice, these are the filters handed to the Stampe.Ordini
    ''' loaders.
    ''' </summary>
    Dim _CodiceDistributore As Integer = -1
    Dim NPage As Integer = 1
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim NomeRpt As String = String.Empty

    ''' <summary>
    ''' Leaves _CodiceDistributore at -1 and _DataOrdine empty, which is what the order loaders then
    ''' receive if this constructor is used for an order print.
    ''' </summary>
    Public Sub New(ByVal iTipoStampa As String, ByVal IdtStampe As DataTable, ByVal iTitle As String, ByVal i_CheckAncheGiaEvase As Boolean, ByVal IsStampaDefinitiva As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _TipoStampa = iTipoStampa
        _DtStampe = IdtStampe
        _Title = iTitle
        _Indice = -1
        _isStampaDefinitiva = IsStampaDefinitiva
        _CheckAncheGiaEvase = i_CheckAncheGiaEvase
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Supplies supplier code, order date and index. All three reach STAMPAORDINEPEREDITORE and
    ''' STAMPAORDINETUTTELERIGHE, while RIEPILOGOORDINI uses only the date.
    ''' </summary>
    Public Sub New(ByVal iTipoStampa As String, ByVal IdtStampe As DataTable, ByVal iCodiceDistributore As Integer, ByVal iDataOrdine As String, ByVal iIndice As Integer, ByVal iTitle As String, ByVal i_CheckAncheGiaEvase As Boolean, ByVal IsStampaDefinitiva As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _TipoStampa = iTipoStampa
        _DtStampe = IdtStampe
        _Title = iTitle
        _DataOrdine = iDataOrdine
        _Indice = iIndice
        _CodiceDistributore = iCodiceDistributore
        _CheckAncheGiaEvase = i_CheckAncheGiaEvase
        _isStampaDefinitiva = IsStampaDefinitiva
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmStampeOrdini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PathNelProgetto As String = PublicDir.PathXSD.Trim()
        If _Title.Trim.Length > 0 Then Me.Text = _Title Else Me.Text = "Stampa"
        Dim fl As Calriria.FileUtility.Utility
        Select Case _TipoStampa
            ' The voucher report is bound to the caller's table as passed; no loader reshapes it.
            Case "BUONOSCONTO"
                PathNelProgetto &= "sk_Rpt_BuonoSconto.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Vendita/Rpt_BuonoSconto.rpt"
            Case "RESODAMAGAZINO"
                PathNelProgetto &= "Sk_Rpt_StampaResoDaMagazzino.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Magazzino/RptMagazzinoReso_V3.rpt"
                Dim myStampe As New Stampe.Magazzino
                _DtStampe = myStampe.CaricaSchemaPerReso(False, PathNelProgetto, _DtStampe)
            Case "RESODACLIENTE"
                PathNelProgetto &= "Sk_Rpt_StampaResoDaCliente.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Magazzino/RptMagazzinoResoDAcliente_V2.rpt"
                Dim myStampe As New Stampe.Magazzino
                _DtStampe = myStampe.CaricaSchemaPerResoDACliente(False, PathNelProgetto, _DtStampe)
            ' Uses the same schema and report as the return-from-customer print, but fills the
            ' table with the load-document loader.
            Case "DOCUEMENTODICARICO" 'dovrebbe essere equiparato al documento di carico
                PathNelProgetto &= "Sk_Rpt_StampaResoDaCliente.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Magazzino/RptMagazzinoResoDAcliente_V2.rpt"
                Dim myStampe As New Stampe.Magazzino
                _DtStampe = myStampe.CaricaSchemaPerDocumentoDiCarico(False, PathNelProgetto, _DtStampe)
            ' Both order prints share one schema and report and differ only in the loader. Each
            ' loader also receives whether already-processed rows are included and whether the
            ' print is definitive.
            Case "STAMPAORDINEPEREDITORE"
                PathNelProgetto &= "Sk_Rpt_StampaOrdiniPerEditore.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Ordini/RptOrdiniPerDistributore_V9.rpt"
                Dim myStampe As New Stampe.Ordini
                _DtStampe = myStampe.CaricaSchemaPerEditore(False, PathNelProgetto, _DtStampe, _CodiceDistributore, _DataOrdine, _Indice, _CheckAncheGiaEvase, _isStampaDefinitiva)
            Case "STAMPAORDINETUTTELERIGHE"
                PathNelProgetto &= "Sk_Rpt_StampaOrdiniPerEditore.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Ordini/RptOrdiniPerDistributore_V9.rpt"
                Dim myStampe As New Stampe.Ordini
                _DtStampe = myStampe.CaricaSchemaTutteLeRighe(False, PathNelProgetto, _DtStampe, _CodiceDistributore, _DataOrdine, _Indice, _CheckAncheGiaEvase, _isStampaDefinitiva)
            ' The summary is filtered by order date only, so _DataOrdine must come from the long
            ' constructor.
            Case "RIEPILOGOORDINI"

                PathNelProgetto &= "Sk_Rpt_RiepilogoOrdini.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Ordini/RtpRiepilogoOrdine_V7.rpt"

                Dim myStampe As New Stampe.Ordini
                _DtStampe = myStampe.CaricaSchema(False, PathNelProgetto, _DtStampe, _DataOrdine)
            ' Any other print type leaves NomeRpt empty and the table untouched.
            Case Else

        End Select
        fl = New Calriria.FileUtility.Utility
        If fl.ControllaSeEsisteFile(NomeRpt) = False Then
            If MessageBox.Show("Attenzione !!! " & vbCrLf & "Il File di stampa richiesto non è installato sulla vostra macchina " & vbCrLf & "si desidera Scaricarlo ?", "File di Stampa Mancante", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                MessageBox.Show("Si è scelto di non scaricare il file ... L'elaborazione verrà interrotta", "Elaborazione interrotta", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Dispose()
                Me.Close()
                Exit Sub
            Else
                Dim NomeFileRemoto As String = ""
                ' The remote name is the last folder plus the file name:
                ' ".../Ordini/RptOrdiniPerDistributore_V9.rpt" becomes
                ' "Ordini/RptOrdiniPerDistributore_V9.rpt". NomeRpt needs at least one "/", or the
                ' index IndexLast - 1 is negative.
                Dim IndexLast As Integer = NomeRpt.Split("/").Length - 1
                NomeFileRemoto = NomeRpt.Split("/")(IndexLast - 1) & "/" & NomeRpt.Split("/").Last
                Dim fd As New FrmDownLoad(NomeRpt, NomeFileRemoto)
                fd.ShowDialog()
                Dim StatoCaricamento As String = fd._Stato
                Dim Messaggio As String = fd._MessaggioFinale
                fd.Close()
                fd.Dispose()
                ' The download form's _Stato decides the message. "X" is shown as an error,
                ' anything else as success with its final message, and the form closes in both
                ' cases.
                Select Case StatoCaricamento
                    Case "X" : MessageBox.Show(Messaggio, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Dispose() : Me.Close() : Exit Sub
                    Case Else
                        MessageBox.Show(Messaggio, "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Dispose() : Me.Close()
                End Select
            End If
        Else
            Report.Load(NomeRpt)
            Report.SetDataSource(_DtStampe)
            ' If the viewer rejects the document, one copy is printed directly instead of being
            ' shown.
            Try
                CR.ReportSource = Report
                CR.DisplayGroupTree = False
            Catch ex As Exception
                Report.PrintToPrinter(1, False, 0, 0) ' Public Overridable Sub PrintToPrinter (ByVal nCopies As Short, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Detaches the viewer before closing the document, so it no longer refers to a report that has
    ''' been closed and disposed.
    ''' </summary>
    Private Sub FrmStampeOrdini_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CR.ReportSource = Nothing
        Report.Close()
        Report.Dispose()
    End Sub
End Class
