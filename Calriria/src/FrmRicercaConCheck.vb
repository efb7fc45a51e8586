Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database.Mapping.Specific
Imports dbutility.CalriRia.Database.Mapping
Imports TenTec.Windows.iGridLib
Imports Calriria.Strutture
Imports DevComponents.DotNetBar

Public Class FrmRicercaConCheck
    ''' <summary>
    ''' Supplies the record-loading call used once in the constructor.
    ''' </summary>
    Private CGruppoDistributore As New ANADIS0F
    Private DtDistributore As System.Data.DataTable
    Private _TestoRicerca As String = ""

    Public Sub New(ByVal iTesto As String)
        InitializeComponent()
        _TestoRicerca = Trim(iTesto)
        ' Loads the full record set once; the search text is applied afterwards, in memory, on
        ' this table.
        DtDistributore = CGruppoDistributore.GetRecord_AsDataTable(CGruppoDistributore, PublicVariabili._pErrore, False)
        If _TestoRicerca <> "" Then
            ' Walks backwards so that RemoveAt only shifts rows already checked: removing row 2 of
            ' 5 moves rows 3 and 4 down, and both were visited before it.
            For r As Integer = DtDistributore.Rows.Count - 1 To 0 Step -1
                ' Keeps a row when DESCRI contains the text in any letter case, so "rossi" keeps
                ' "ROSSI SRL". An empty search text keeps every row.
                If DtDistributore.Rows(r)("DESCRI").ToString().IndexOf(_TestoRicerca, StringComparison.OrdinalIgnoreCase) < 0 Then
                    DtDistributore.Rows.RemoveAt(r)
                End If
            Next
        End If
    End Sub
    Private Sub FrmRicercaConCheck_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The indicator and timer are switched on, and messages are pumped, so the indicator can
        ' paint before the blocking grid load starts.
        CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()

        ConnettiDataGrid()

        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub ConnettiDataGrid()
        ' The SEL column is added after filtering, so it exists only on the kept rows. Its values
        ' start empty rather than False.
        DtDistributore.Columns.Add("SEL", Type.GetType("System.Boolean"))
        ' Marks the current rows as the baseline, so later changes to SEL can be told apart from
        ' the loaded data.
        DtDistributore.AcceptChanges()

        IGridRisultato.FillWithData(DtDistributore)

        LayOutGriglia()

    End Sub
    Private Sub LayOutGriglia()

        Dim i As Integer = 0

        IGridRisultato.BeginUpdate()

        ' Layout delle colonne da visualizzare
        For i = 0 To IGridRisultato.Cols.Count - 1
            ' Headers are matched by table column name, uppercased. SEL becomes the only editable
            ' column, as a checkbox. Any column not listed is hidden and read-only.
            Select Case IGridRisultato.Cols(i).Text.ToString().ToUpper()
                Case "SEL"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Selezionato"
                    IGridRisultato.Cols(i).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                Case "DESCRI"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Distributore"
                    IGridRisultato.Cols(i).Width = 280
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.True

                Case "COMUNE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Comune"
                    IGridRisultato.Cols(i).Width = 150
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.True
                Case Else
                    IGridRisultato.Cols(i).Visible = False
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.True
            End Select

        Next

        IGridRisultato.EndUpdate()
    End Sub
End Class
