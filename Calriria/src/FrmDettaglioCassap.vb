' Shows the cash-register detail for one day, starting from the current date, in an iGrid with
' subtotal rows. The Shown event and the back and forward buttons follow the same sequence: set
' the day in _DataDelGiorno, print it in the title, load the day's rows into _DtCassaDelGiorno
' through the mapping class, then bind the grid. ConnettiCassaGiornaliera must run before
' ConnettiGriglia, because the grid reads only the table that the load left behind. After each
' fill, ModificaLayOut renames, orders and hides columns by their source names, and AdjustSubtotal
' rebuilds the subtotals.
Imports TenTec.Windows.iGridLib
Imports dbutility.CalriRia.Database.Mapping
Imports System.Data

Public Class FrmDettaglioCassap
    ''' <summary>
    ''' Holds the day being shown, which starts as the date and time when the form is created. Only
    ''' the date part is printed, and the navigation buttons move it by whole days.
    ''' </summary>
    Private _DataDelGiorno As DateTime = Now
    ''' <summary>
    ''' Holds the result of the last load. When it is Nothing, ConnettiGriglia empties the grid
    ''' instead of filling it.
    ''' </summary>
    Private _DtCassaDelGiorno As DataTable
    Private _cCassaDelgiorno As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA
    Public Sub New()
        InitializeComponent()
        ' The title is set here so it shows the starting day, even though the data loads only when
        ' the form is first shown.
        StampaTitolo()
    End Sub

    Private Sub FrmDettaglioCassap_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ConnettiCassaGiornaliera()
        ConnettiGriglia()
    End Sub

    Private Sub ConnettiCassaGiornaliera()
        ' Cleared before the call so that text from an earlier load is not shown again. The call
        ' reports a failure by leaving non-empty text here.
        _pErrore = ""
        _DtCassaDelGiorno = _cCassaDelgiorno._GetCassaByGiornoDettaglio(_DataDelGiorno, _pErrore)
        If Not String.IsNullOrEmpty(_pErrore) Then
            MessageBox.Show(_pErrore, "Dettaglio della cassa", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub ConnettiGriglia()

        ' With no table, any rows from the previous day are removed so the grid does not show
        ' stale data.
        If _DtCassaDelGiorno Is Nothing Then
            If iGridDettaglio.Rows.Count > 0 Then
                iGridDettaglio.Rows.Clear()
            End If
        Else

            ' The layout and subtotal steps come after the fill because they work on the columns
            ' and rows that the fill produced.
            iGridDettaglio.FillWithData(_DtCassaDelGiorno)
            ModificaLayOut()
            iGSubtotalManager.ForeColor = Color.Black
            iGSubtotalManager.BackColor = Color.LightGreen
            AdjustSubtotal()

        End If
    End Sub

    Private Sub ModificaLayOut()

        ' Columns are matched on their header text in upper case, so "DettaglioDescrizione"
        ' becomes DETTAGLIODESCRIZIONE and is shown as "Descrizione" in position 1. Order values 0
        ' to 5 place the six known columns from left to right, and every other column is hidden.
        For i As Integer = 0 To iGridDettaglio.Cols.Count - 1
            Select Case iGridDettaglio.Cols(i).Text.ToString.ToUpper
                Case "DESCRIZIONE"
                    iGridDettaglio.Cols(i).Text = "Tipo vendita"
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 90
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Navy
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                    iGridDettaglio.Cols(i).CellStyle.TextFormatFlags = CType(4096, iGStringFormatFlags)
                    iGridDettaglio.Cols(i).Order = 0
                Case "DETTAGLIODESCRIZIONE"
                    iGridDettaglio.Cols(i).Text = "Descrizione"
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 150
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Navy
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                    iGridDettaglio.Cols(i).CellStyle.TextFormatFlags = CType(4096, iGStringFormatFlags)
                    iGridDettaglio.Cols(i).Order = 1
                Case "PZZOUNITARIO"
                    iGridDettaglio.Cols(i).Text = "P.zzo Unit."
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 80
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Blue
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    ' Shown with a euro sign, thousands grouping and two decimals, using the
                    ' current culture's separators. For example, 1234.5 in an en-US culture
                    ' appears as "€ 1,234.50".
                    iGridDettaglio.Cols(i).CellStyle.FormatString = "{0:€ #,##0.00}"
                    iGridDettaglio.Cols(i).Order = 2
                Case "QTA"
                    iGridDettaglio.Cols(i).Text = "Q.ta"
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 60
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Blue
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    ' Shown with thousands grouping and no decimals, after a leading space.
                    iGridDettaglio.Cols(i).CellStyle.FormatString = "{0: #,##0}"
                    iGridDettaglio.Cols(i).Order = 3
                Case "TOT"
                    iGridDettaglio.Cols(i).Text = "Tot Vendita"
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 60
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Blue
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    iGridDettaglio.Cols(i).CellStyle.FormatString = "{0:€ #,##0.00}"
                    iGridDettaglio.Cols(i).Order = 4
                Case "DATACASSA"
                    iGridDettaglio.Cols(i).Text = "Data Operazione "
                    iGridDettaglio.Cols(i).Visible = True
                    iGridDettaglio.Cols(i).Width = 130
                    iGridDettaglio.Cols(i).CellStyle.ForeColor = Color.Navy
                    iGridDettaglio.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleLeft
                    iGridDettaglio.Cols(i).Order = 5
                Case Else
                    iGridDettaglio.Cols(i).Visible = False
            End Select
        Next
    End Sub
    Private Sub AdjustSubtotal()

        ' Removes the old subtotal rows first, so each reload starts from a grid without them.
        iGSubtotalManager.HideSubtotals(iGridDettaglio)
        iGSubtotalManager.ShowSubtotalsInCells = True

        iGSubtotalManager.ShowSubtotals(iGridDettaglio, New Integer() {6})
    End Sub
    Private Sub StampaTitolo()
        ' In this custom pattern, "/" is replaced by the current culture's date separator, and day
        ' and month always have two digits.
        LblTitolo.Text = " Dettaglio della cassa del Giorno " & _DataDelGiorno.ToString("dd/MM/yyyy")
    End Sub
    Private Sub cmdIndietro_Click(sender As Object, e As EventArgs) Handles cmdIndietro.Click
        ' Repeats the Shown sequence after the day moves back, so the title, data and grid stay on
        ' the same date.
        _DataDelGiorno = _DataDelGiorno.AddDays(-1)
        StampaTitolo()
        ConnettiCassaGiornaliera()
        ConnettiGriglia()
    End Sub

    Private Sub cmdAvanti_Click(sender As Object, e As EventArgs) Handles cmdAvanti.Click
        _DataDelGiorno = _DataDelGiorno.AddDays(1)
        StampaTitolo()
        ConnettiCassaGiornaliera()
        ConnettiGriglia()
    End Sub

    Private Sub CmdEsci_Click(sender As Object, e As EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
