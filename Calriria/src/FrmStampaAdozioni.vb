' Shows the class-adoption report for one school and specialization in a Crystal Reports viewer.
' The constructor only stores the caller's table and filters. Load then picks the schema and .rpt
' path from the print type, has Stampe.Adozioni rebuild the table, and binds the result to the
' viewer. If the .rpt file is not found locally, the user may download it through FrmDownLoad, and
' the form closes afterwards either way. The report document lives as long as the form and is
' released in the Disposed handler.
Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmStampaAdozioni
    Dim _DtStampe As DataTable = Nothing
    Dim _TipoStampa As String = ""
    Dim _Title As String = ""
    Dim _DataOrdine As String = ""
    Dim _CodScuola As Integer = -1
    Dim _Specializzazione As String = ""
    Dim NPage As Integer = 1
    ''' <summary>
    ''' Shared by Load and the Disposed handler, and loaded only when the .rpt file exists.
    ''' </summary>
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim NomeRpt As String = String.Empty

    Public Sub New(ByVal iTipoStampa As String, ByVal IdtStampe As DataTable, ByVal iTitle As String, ByVal iCodScuola As Integer, ByVal iSpecializzazione As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _TipoStampa = iTipoStampa
        _DtStampe = IdtStampe
        _Title = iTitle
        _CodScuola = iCodScuola
        _Specializzazione = iSpecializzazione
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmStampaAdozioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PathNelProgetto As String = PublicDir.PathXSD.Trim()
        If _Title.Trim.Length > 0 Then Me.Text = _Title Else Me.Text = "Stampa"
        Dim fl As Calriria.FileUtility.Utility
        ' Only "ADOZIONIPERCLASSI" sets NomeRpt and reshapes the table; any other value leaves
        ' NomeRpt empty and the table as passed.
        Select Case _TipoStampa
            Case "ADOZIONIPERCLASSI"
                PathNelProgetto &= "Sk_Rpt_AdozioniPerClassi.Xsd"
                NomeRpt = PublicDir.PathVarReport.Trim() & "Adozioni/RptAdozioniPerClassi_V4.rpt"
                Dim myStampeAdozioni As New Stampe.Adozioni()
                _DtStampe = myStampeAdozioni.CaricaSchema(True, PathNelProgetto, _DtStampe, _CodScuola, _Specializzazione)
            Case Else
                'Stampa non presente o non implemetata 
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
                ' The remote name keeps only the last folder and the file name. With "/"
                ' separators, a NomeRpt ending in ".../Adozioni/RptAdozioniPerClassi_V4.rpt"
                ' yields "Adozioni/RptAdozioniPerClassi_V4.rpt". A path with no "/" makes
                ' IndexLast 0, and indexing at -1 throws.
                Dim IndexLast As Integer = NomeRpt.Split("/").Length - 1
                NomeFileRemoto = NomeRpt.Split("/")(IndexLast - 1) & "/" & NomeRpt.Split("/").Last
                Dim fd As New FrmDownLoad(NomeRpt, NomeFileRemoto)
                fd.ShowDialog()
                Dim StatoCaricamento As String = fd._Stato
                Dim Messaggio As String = fd._MessaggioFinale
                fd.Close()
                fd.Dispose()
                ' "X" from the download form means failure. After any other state the success
                ' message is shown, but the form still closes without loading the report, so the
                ' print has to be requested again.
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
            ' If handing the document to the viewer throws, one uncollated copy is sent straight
            ' to the printer instead.
            Try
                CR.ReportSource = Report
                CR.DisplayGroupTree = False
            Catch ex As Exception
                Report.PrintToPrinter(1, False, 0, 0) ' Public Overridable Sub PrintToPrinter (ByVal nCopies As Short, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes and frees the report document whatever path Load took.
    ''' </summary>
    Private Sub FrmStampaAdozioni_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Report.Close()
        Report.Dispose()
    End Sub
End Class
