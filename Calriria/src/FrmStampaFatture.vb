' Prints one customer invoice in a Crystal Reports viewer. No table is passed in. The constructor
' keeps the invoice number, document type and billing year, and Load has Stampe.Fatturazione build
' the data from them before binding it to the report. When the .rpt file is missing, the user is
' offered a download through FrmDownLoad, and the form then closes whatever the outcome. The
' report document is released when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmStampaFatture
    Dim _DtStampe As DataTable = Nothing
    Dim _TipoStampa As String = ""
    Dim _Title As String = ""
    Dim _CodCli As Integer = -1
    ''' <summary>
    ''' The current-year default never survives construction, because the only constructor
    ''' overwrites it with the caller's billing year.
    ''' </summary>
    Dim _iAnno As Integer = Now.Year
    Dim _numFatt As String = ""
    Dim _TipoDocumento As String = ""

    Dim NPage As Integer = 1
    Dim _ArrayStati() As Integer
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim NomeRpt As String = String.Empty

    ''' <summary>
    ''' The table starts as Nothing and is filled only in Load, so the form cannot be shown with
    ''' data prepared elsewhere.
    ''' </summary>
    Public Sub New(ByVal iTipoStampa As String, ByVal inumFatt As String, ByVal iTipoDocumento As String, ByVal iTitle As String, ByVal iAnnoFatturazione As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _TipoStampa = iTipoStampa
        _TipoDocumento = iTipoDocumento
        _numFatt = inumFatt
        _Title = iTitle
        _CodCli = -1
        _iAnno = iAnnoFatturazione
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmStampaFatture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PathNelProgetto As String = PublicDir.PathXSD.Trim()
        If _Title.Trim.Length > 0 Then Me.Text = _Title Else Me.Text = "Stampa"
        Dim fl As Calriria.FileUtility.Utility
        Select Case _TipoStampa
            ' The loader receives the invoice number, document type and the year from the
            ' constructor together, so all three must describe the same document.
            Case "FATTURACLIENTE"

                PathNelProgetto &= "Sk_Rpt_StampaFattura_CLI.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Prenotazioni/rpt_fattura_v6.rpt"
                'ttenzione ad inserire l'anno stampake viene dal mask
                'caricare dtstampe con mystampefatturazione.caricaschemafatturazione()
                Dim myStampe As New Stampe.Fatturazione()
                _DtStampe = myStampe.CaricaSchemaFatturazione(False, _numFatt, _TipoDocumento, _iAnno, PathNelProgetto)

            ' Any other print type leaves NomeRpt empty and _DtStampe as Nothing.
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
                ' Builds the remote name from the last two "/"-separated segments. For example,
                ' ".../Prenotazioni/rpt_fattura_v6.rpt" gives "Prenotazioni/rpt_fattura_v6.rpt",
                ' which is then passed to FrmDownLoad together with the local path.
                Dim IndexLast As Integer = NomeRpt.Split("/").Length - 1
                NomeFileRemoto = NomeRpt.Split("/")(IndexLast - 1) & "/" & NomeRpt.Split("/").Last
                Dim fd As New FrmDownLoad(NomeRpt, NomeFileRemoto)
                fd.ShowDialog()
                Dim StatoCaricamento As String = fd._Stato
                Dim Messaggio As String = fd._MessaggioFinale
                fd.Close()
                fd.Dispose()
                ' "X" marks a failed download and is reported as an error. Every other state is
                ' reported as success, yet the form closes in both cases without showing the
                ' invoice.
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
            ' When assigning the document to the viewer throws, a single copy is printed directly
            ' so the invoice is still produced.
            Try
                CR.ReportSource = Report
                CR.DisplayGroupTree = False
            Catch ex As Exception
                Report.PrintToPrinter(1, False, 0, 0) ' Public Overridable Sub PrintToPrinter (ByVal nCopies As Short, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Releases the report document when the form closes, after the viewer has finished with it.
    ''' </summary>
    Private Sub FrmStampaFatture_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Report.Close()
        Report.Dispose()
    End Sub
End Class
