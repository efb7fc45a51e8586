' Collects one customer code per distributor and writes each code back through ANADIS0F. The
' constructor receives parallel arrays of distributor codes and names and builds an empty
' three-column table. On load, one row per distributor fills the table, which is bound to the grid
' with only the customer-code column editable. Saving first validates every row, then persists row
' by row, filling _ArrayCodCli in grid order. Both buttons only hide the form, so the caller reads
' _Esito and _ArrayCodCli afterwards.
Imports dbutility.CalriRia.Database.Mapping
Public Class FrmCodiciDistriBMultipli
    ''' <summary>
    ''' Filled by save with trimmed customer codes in grid row order, and reset to Nothing on exit.
    ''' </summary>
    Public _ArrayCodCli() As String = Nothing
    ''' <summary>
    ''' Set to True only after every row has been saved.
    ''' </summary>
    Public _Esito As Boolean = False
    Dim DtCodiciDitributori As DataTable
    Private _ArraycodiceDistr As Integer()
    Private _ArrayNomeDistributore As String()
    Private CDistributore As New ANADIS0F

    ''' <summary>
    ''' The two arrays are indexed together, so the names array needs at least as many entries as
    ''' the codes array or PopolaTabella fails.
    ''' </summary>
    Public Sub New(ByVal iCodiceDistributore As Integer(), ByVal InomeDistributore As String())
        InitializeComponent()
        _ArraycodiceDistr = iCodiceDistributore
        _ArrayNomeDistributore = InomeDistributore
        ' The table columns must exist before Load calls PopolaTabella.
        CostruisciTabella()
    End Sub

    Private Sub FrmCodiciDistriBMultipli_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblTitolo.Text = "E' NECESSARIO INSERIRE IL CODICE CLIENTE PER I SEGUENTI DISTRIBUTORE "
        PopolaTabella()
    End Sub

    Private Sub FrmCodiciDistriBMultipli_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        fGrid.Focus()
    End Sub

    Private Sub CostruisciTabella()
        DtCodiciDitributori = New DataTable("Distributori")
        DtCodiciDitributori.Columns.Add("CodiceDistributore")
        DtCodiciDitributori.Columns.Add("NomeDistributore")
        DtCodiciDitributori.Columns.Add("CodCli")
    End Sub

    Private Sub PopolaTabella()
        ' Row i pairs code i with name i, and CodCli starts empty so the empty check in save makes
        ' the user fill every row.
        For i As Integer = 0 To _ArraycodiceDistr.Length - 1
            Dim NewRiga As DataRow = DtCodiciDitributori.NewRow
            NewRiga.Item("CodiceDistributore") = _ArraycodiceDistr(i)
            NewRiga.Item("NomeDistributore") = _ArrayNomeDistributore(i)
            NewRiga.Item("CodCli") = ""
            DtCodiciDitributori.Rows.Add(NewRiga)
        Next
        fGrid.FillWithData(DtCodiciDitributori)
        ' The distributor code stays in the data but is hidden, and save reads codes from the
        ' arrays rather than the grid.
        fGrid.Cols("CodiceDistributore").Visible = False
        fGrid.Cols("NomeDistributore").Text = "Distributore"
        fGrid.Cols("NomeDistributore").CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
        fGrid.Cols("NomeDistributore").AutoWidth(True)
        fGrid.Cols("CodCli").Text = "Cod. Cliente"
        fGrid.Cols("CodCli").Width = 100
        fGrid.Cols("CodCli").CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
    End Sub


    Private Sub cmdSalva_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalva.Click
        lblWait.Visible = True
        lblWait.Refresh()
        Dim MyHash As New Hashtable
        For i As Integer = 0 To fGrid.Rows.Count - 1
            ' Empty check and the duplicate check below both use the trimmed code, so codes are
            ' compared trimmed and case-sensitive.
            If CType(fGrid.Rows(i).Cells(2).Value, String).ToString.Trim.Length = 0 Then
                MessageBox.Show("Attenzione !!!" + Chr(13) + "Necessario inserire un codice distibutore per " &
                                CType(fGrid.Rows(i).Cells(1).Value, String).ToString.Trim, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lblWait.Visible = False
                lblWait.Refresh()
                Exit Sub
            End If
            ' The first code is added without a lookup and later ones are checked, so entries "A1"
            ' then " A1 " clash because both trim to "A1".
            If MyHash Is Nothing OrElse MyHash.Count = 0 Then
                MyHash.Add(CType(fGrid.Rows(i).Cells(2).Value, String).ToString.Trim, fGrid.Rows(i).Cells(2).Value)
            Else
                If MyHash.ContainsKey(CType(fGrid.Rows(i).Cells(2).Value, String).ToString.Trim) Then
                    MessageBox.Show("Attezione !!!" + Chr(13) +
                                     "E' stato assegnato al " & CType(fGrid.Rows(i).Cells(1).Value, String).ToString.Trim & " un codice cliente gia presente in griglia.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    lblWait.Visible = False
                    lblWait.Refresh()
                    Exit Sub
                End If
                MyHash.Add(CType(fGrid.Rows(i).Cells(2).Value, String).ToString.Trim, fGrid.Rows(i).Cells(2).Value)
            End If
        Next
        ' This loop runs only after all rows pass validation, and grid row i is matched to
        ' _ArraycodiceDistr(i), so row order must stay as filled. A zero result from _Modifica
        ' stops the loop with earlier rows already saved, _ArrayCodCli holding only those, and
        ' _Esito still False.
        For i As Integer = 0 To fGrid.Rows.Count - 1
            CDistributore = New ANADIS0F(_ArraycodiceDistr(i))
            CDistributore.CodCli = CType(fGrid.Rows(i).Cells(2).Value, String).ToString.Trim
            If CDistributore._Modifica(CDistributore, _pErrore) = 0 Then
                MessageBox.Show("Errore durante il salvataggio del codice cliente per " & CType(fGrid.Rows(i).Cells(1).Value, String).ToString.Trim, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lblWait.Visible = False
                lblWait.Refresh()
                Exit Sub
            End If
            ' Grows the array by one per saved row, and Resize on Nothing creates it.
            Array.Resize(_ArrayCodCli, i + 1)
            _ArrayCodCli(i) = CDistributore.CodCli
        Next
        _Esito = True
        ' Hiding rather than closing keeps the public fields readable by the caller.
        Me.Hide()
    End Sub

    Private Sub CmdEsci_Click(sender As System.Object, e As System.EventArgs) Handles cmdEsci.Click
        ' Clears any codes left from an earlier partial save, so the caller sees no result.
        _ArrayCodCli = Nothing
        _Esito = False
        Me.Hide()
    End Sub

End Class
