' Shows a sales-counter print in a Crystal Reports viewer. The constructor stores the print type,
' source table, title, document number and date. Load then picks the .xsd schema and .rpt file for
' the type, has Stampe.Vendita rebuild the table from them, and checks that the report file
' exists. If the file is missing, the user may download it through FrmDownLoad, and the form then
' closes either way; otherwise the report is loaded, bound to the table and shown. FormClosed
' releases the report document.
Imports Calriria.PublicDir

Imports Calriria.MDIMain
Imports DevComponents.DotNetBar.Charting
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.IO

Public Class FrmStampaVendita
    ''' <summary>
    ''' Holds the caller's rows until Load replaces them with the table CaricaSchema returns, which
    ''' is the one bound to the report.
    ''' </summary>
    Dim _DtStampe As DataTable = Nothing
    Private _TipoStampa As String = ""
    Private _Title As String = ""
    Private _NDocumento As String = ""
    Private _DataDocumento As Date = Nothing
    Private _Indice As Integer = -1

    Private NPage As Integer = 1

    ''' <summary>
    ''' Created with the form and shared by Load and FormClosed; only FormClosed closes and disposes
    ''' it.
    ''' </summary>
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim NomeRpt As String = String.Empty


    Sub New(ByVal iTipoStampa As String, ByVal IdtStampe As DataTable, ByVal iTitle As String, ByVal iNumDoc As String, ByVal iDataDocumento As Date)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _TipoStampa = iTipoStampa
        _DtStampe = IdtStampe
        _Title = iTitle
        _NDocumento = iNumDoc
        _DataDocumento = iDataDocumento
        _Indice = -1
    End Sub
    Private Sub FrmStampaVendita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim percorsoXsd As String = PathXSD.Trim
        If _Title.Trim.Length > 0 Then
            Me.Text = _Title
        Else
            Me.Text = "Stampa"
        End If
        ' Only VENDITABANCO sets NomeRpt; for any other type NomeRpt stays empty and the
        ' constructor's table is left as it was.
        Select Case _TipoStampa
            Case "VENDITABANCO"
                ' Nothing is inserted between the parts, so PathXSD must end with a separator; for
                ' example "C:\Xsd\" gives "C:\Xsd\Sk_Rpt_StampaVenditaAlBanco.Xsd".
                percorsoXsd += "Sk_Rpt_StampaVenditaAlBanco.Xsd"
                NomeRpt = PathVarReport.Trim + "Vendita/Rpt_ElencoVendita_v6.rpt"
                Dim ObjStampa As New Stampe.Vendita
                _DtStampe = ObjStampa.CaricaSchema(True, percorsoXsd, _DtStampe, _NDocumento, _DataDocumento)
        End Select
        Dim ObjUtility As New FileUtility.Utility
        If Not ObjUtility.ControllaSeEsisteFile(NomeRpt) Then
            If MessageBox.Show("Attenzione !!! " & vbNewLine _
                               & "Il File di stampa richiesto non è installato sulla vostra macchina " & vbNewLine _
                               & "si desidera Scaricarlo ?", "File di Stampa Mancante", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                MessageBox.Show("Si è scelto di non scaricare il file ... L'elaborazione verrà interrotta", "Elaborazione interrotta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Dispose()
                Me.Close()
                Exit Sub
            Else
                Dim PathDown As String = ""
                ' This takes the last folder plus the file name. For example
                ' ".../Vendita/Rpt_ElencoVendita_v6.rpt" gives "Vendita/Rpt_ElencoVendita_v6.rpt".
                Dim NDir As Integer = NomeRpt.Split("/").Length - 1
                PathDown = NomeRpt.Split("/")(NDir - 1) + "/" + NomeRpt.Split("/").Last

                Dim Fdown As New FrmDownLoad(NomeRpt, PathDown)
                Fdown.ShowDialog()

                Dim Stato As String = Fdown._Stato
                Dim Messaggio As String = Fdown._MessaggioFinale
                Fdown.Close()
                Fdown.Dispose()
                ' Whether or not the download worked, the form closes without showing the report,
                ' so the print has to be requested again once the file is in place.
                If Stato = "X" Then
                    MessageBox.Show(Messaggio, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Dispose()
                    Me.Close()
                    Exit Sub
                Else
                    MessageBox.Show(Messaggio, "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Dispose()
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        Report.Load(NomeRpt)
        Report.SetDataSource(_DtStampe)
        Try
            ' If the viewer throws on the report, the catch prints one copy of all pages straight
            ' to the printer instead (start and end page 0).
            CR.ReportSource = Report
            CR.DisplayGroupTree = False
        Catch ex As Exception
            Report.PrintToPrinter(1, False, 0, 0)
        End Try
    End Sub
    Private Sub FrmStampaVendita_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close, including the early closes in Load, so the document is
        ' released even when no report was loaded.
        Report.Close()
        Report.Dispose()
    End Sub
End Class
