' Shows the province list in a grid. The records are loaded into a DataView when the form is
' constructed, but they are bound to the grid only once the form is first shown. While binding, a
' loading indicator is visible and the exit, select and grid controls are disabled; afterwards the
' controls are re-enabled and the grid gets focus.
Imports dbutility.CalriRia.Database.Mapping
Imports System.Threading
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Interface
Imports libreria
Imports DevComponents.DotNetBar
Public Class FrmDistributoriEditoriAuto
    Dim ObjProvince As New PROVINCIA
    Dim DVProvince As DataView

    Public Sub New()
        InitializeComponent()
        DVProvince = ObjProvince.GetRecord_AsDataTable(ObjProvince, _pErrore, False).DefaultView
    End Sub
    Private Sub FrmDistributoriEditoriAuto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.CP_Caricamento.Visible = True
        Me.Timer_Avanzamento.Enabled = True
        Me.CmdEsci.Enabled = False
        Me.CmdSeleziona.Enabled = False
        Me.DgvProvince.Enabled = False
        ' The pause and DoEvents calls let the indicator and disabled controls repaint before
        ' ConnettiDataGrid holds the UI thread.
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        Application.DoEvents()
        Me.ConnettiDataGrid()
        Me.Timer_Avanzamento.Enabled = False
        Me.CP_Caricamento.Visible = False
        Application.DoEvents()
        Me.CmdEsci.Enabled = True
        Me.CmdSeleziona.Enabled = True
        Me.DgvProvince.Enabled = True
        Me.DgvProvince.Focus()
    End Sub

    Private Sub ConnettiDataGrid()
        Me.DgvProvince.BeginUpdate()
        Me.DgvProvince.PrimaryGrid.DataSource = Me.DVProvince
        Me.DgvProvince.EndUpdate()
        Me.DgvProvince.Refresh()
        ' Column layout is applied only when pLibri is set; otherwise the grid keeps every bound
        ' column as-is.
        If pLibri Is Nothing Then Exit Sub
        Call ModificaLayoutDataGrid()
    End Sub
    Private Sub ModificaLayoutDataGrid()
        Dim NomeColonna As String
        For C_Col As Int16 = 0 To Me.DgvProvince.PrimaryGrid.Columns.Count - 1
            ' Upper-casing and trimming make the match ignore case and outer spaces; for example
            ' "NomeProvincia " matches NOMEPROVINCIA.
            NomeColonna = Me.DgvProvince.PrimaryGrid.Columns(C_Col).Name.ToUpper.Trim
            Select Case NomeColonna
                Case "NOMEPROVINCIA"
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).HeaderText = "Provincia"
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).Visible = True
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.None
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).DisplayIndex = 0
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).Width = 200
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).ToolTip = "Denominazione Provincia"
                ' Every other column is hidden, so the province name is the only visible one.
                Case Else
                    Me.DgvProvince.PrimaryGrid.Columns(C_Col).Visible = False
            End Select
        Next
    End Sub
    Private Sub CmdEsci_Click(sender As Object, e As EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
