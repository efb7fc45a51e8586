' Shows reservation prints in a Crystal Reports viewer. Each of the three constructors fills a
' different set of fields: a state list with name filter and date range, a ready table, or a
' client code. Load maps the print type to an .xsd schema and .rpt file and asks
' Stampe.Prenotazioni to build the table from the fields that type needs. It then checks that the
' report file exists and offers a download through FrmDownLoad if it does not. When the file is
' present, the report is loaded, bound to the table and shown in the viewer.
Imports Calriria.PublicDir

Imports Calriria.MDIMain
Imports DevComponents.DotNetBar.Charting
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports System.IO

Public Class FrmStampePrenotazioni
    Dim _DtStampe As DataTable = Nothing
    Private _TipoStampa As String = ""
    Private _Title As String = ""
    Private _CodCli As Integer = -1

    ''' <summary>
    ''' Reservation state codes read by the three TUTTELEPRENOTAZIONI types; only the first
    ''' constructor sets them.
    ''' </summary>
    Dim _ArrayStati() As Integer
    Dim _DataDa As Date = Nothing
    Dim _dataA As Date = Nothing
    Dim _DenominazioneFiltro As String = ""

    Private NPage As Integer = 1

    ''' <summary>
    ''' Created with the form; Load fills it from NomeRpt and binds it to _DtStampe.
    ''' </summary>
    Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim NomeRpt As String = String.Empty


    ''' <summary>
    ''' Used for the grouped list prints; the client code stays -1 and the title is fixed whatever
    ''' the type.
    ''' </summary>
    Sub New(ByVal iTipoStampa As String, ByVal iArrayStaty() As Integer, ByVal iDenominazioneFiltro As String, ByVal iDataDa As Date, ByVal iDataA As Date)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _TipoStampa = iTipoStampa
        ' Clone copies the Integer array, so later changes to the caller's array don't reach this
        ' print; a Nothing array throws here.
        _ArrayStati = iArrayStaty.Clone
        _Title = " Stampa Prenotazione Per Stati"
        _CodCli = -1
        _DenominazioneFiltro = iDenominazioneFiltro
        _dataA = iDataA
        _DataDa = iDataDa
    End Sub
    ''' <summary>
    ''' The table passed here is kept only for print types that Load doesn't handle, since each of
    ''' the four handled types replaces it.
    ''' </summary>
    Sub New(ByVal iTipoStampa As String, ByVal IdtStampe As DataTable, Optional ByVal iTitle As String = "")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _TipoStampa = iTipoStampa
        _DtStampe = IdtStampe
        _Title = iTitle
        _CodCli = -1
    End Sub
    ''' <summary>
    ''' Used for the client sheet, whose table is built in Load from iCodCli.
    ''' </summary>
    Sub New(ByVal iTipoStampa As String, ByVal iCodCli As Integer, Optional ByVal iTitle As String = "")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _TipoStampa = iTipoStampa
        _CodCli = iCodCli
        _Title = iTitle
        _DtStampe = Nothing
    End Sub
    Private Sub FrmStampePrenotazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim percorsoXsd As String = PathXSD.Trim
        If _Title.Trim.Length > 0 Then
            Me.Text = _Title
        Else
            Me.Text = "Stampa"
        End If
        ' Each case sets both the schema path and the report path; a type not listed leaves
        ' NomeRpt empty.
        Select Case _TipoStampa
            Case "SCHEDAPRENOTAZIONECLIENTE"
                percorsoXsd += "Sk_Rpt_StampaSchedaCliente.Xsd"
                NomeRpt = PathVarReport.Trim + "Prenotazioni/RptRiepilogoPrenotazione_V6.rpt"
                Dim ObjStampa As New Stampe.Prenotazioni
                ' Only this case reads _CodCli; the other constructors leave it at -1.
                _DtStampe = ObjStampa.CaricaSchema_Per_Riepilogo(False, _CodCli, percorsoXsd)

            Case "TUTTELEPRENOTAZIONI_GROUPBYCLI"
                percorsoXsd += "Sk_Rpt_StampaTutteLePrenotazioni_CLI.Xsd"
                NomeRpt = PathVarReport.Trim + "Prenotazioni/RptElencoPrenotazioniCLI_v2.rpt"
                Dim ObjStampa As New Stampe.Prenotazioni
                ' The grouped cases differ only in schema, report file and the first argument,
                ' which is True here and False for the EDI and LIBRO groupings; all pass the same
                ' state, name and date filters.
                _DtStampe = ObjStampa.CaricaSchema(True, _ArrayStati, _DenominazioneFiltro, _DataDa, _dataA, percorsoXsd)

            Case "TUTTELEPRENOTAZIONI_GROUPBYEDI"
                percorsoXsd += "Sk_Rpt_StampaTutteLePrenotazioni_EDI.Xsd"
                NomeRpt = PathVarReport.Trim + "Prenotazioni/RptElencoPrenotazioniEDI_v2.rpt"
                Dim ObjStampa As New Stampe.Prenotazioni
                _DtStampe = ObjStampa.CaricaSchema(False, _ArrayStati, _DenominazioneFiltro, _DataDa, _dataA, percorsoXsd)

            Case "TUTTELEPRENOTAZIONI_GROUPBYLIBRO"
                percorsoXsd += "Sk_Rpt_StampaTutteLePrenotazioni_LIB.Xsd"
                NomeRpt = PathVarReport.Trim + "Prenotazioni/RptElencoPrenotazioniLIB_v5.rpt"
                Dim ObjStampa As New Stampe.Prenotazioni
                _DtStampe = ObjStampa.CaricaSchema(False, _ArrayStati, _DenominazioneFiltro, _DataDa, _dataA, percorsoXsd)

        End Select
        Dim ObjUtility As New FileUtility.Utility
        If Not ObjUtility.ControllaSeEsisteFile(NomeRpt) Then
            If MessageBox.Show("Attenzione !!! " & vbNewLine _
                               & "Il File di stampa richiesto non è installato sulla vostra macchina " & vbNewLine _
                               & "si desidera Scaricarlo ?", "File di Stampa Mancante", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                MessageBox.Show("Si è scelto di non scaricare il file ... L'elaborazione verrà interrotta", "Elaborazione interrotta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Here and below the form is closed, not disposed: the caller's ShowDialog is still
                ' showing it, and a close inside Load ends that dialog at once.
                Me.Close()
                Exit Sub
            Else
                Dim PathDown As String = ""
                ' NDir is the index of the last path part, so NDir - 1 is its folder. For example
                ' ".../Prenotazioni/RptElencoPrenotazioniCLI_v2.rpt" gives
                ' "Prenotazioni/RptElencoPrenotazioniCLI_v2.rpt". The path needs at least one
                ' slash.
                Dim NDir As Integer = NomeRpt.Split("/").Length - 1
                PathDown = NomeRpt.Split("/")(NDir - 1) + "/" + NomeRpt.Split("/").Last

                Dim Fdown As New FrmDownLoad(NomeRpt, PathDown)
                Fdown.ShowDialog()

                Dim Stato As String = Fdown._Stato
                Dim Messaggio As String = Fdown._MessaggioFinale
                Fdown.Close()
                Fdown.Dispose()
                ' Stato "X" marks a failed download and any other value is treated as success, yet
                ' both branches close without showing the report.
                If Stato = "X" Then
                    MessageBox.Show(Messaggio, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                Else
                    MessageBox.Show(Messaggio, "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If
            End If

        End If

        Report.Load(NomeRpt)
        Report.SetDataSource(_DtStampe)
        Try
            ' Should the viewer throw, the catch prints one copy of all pages (start and end page
            ' 0) instead of showing the report.
            CR.ReportSource = Report
            CR.DisplayGroupTree = False
        Catch ex As Exception
            Report.PrintToPrinter(1, False, 0, 0)
        End Try

    End Sub
End Class
