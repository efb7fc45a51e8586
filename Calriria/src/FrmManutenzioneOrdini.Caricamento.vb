' Loads order data for the maintenance form: the constructor prepares the order table schema, and
' Load wires the date combos before clearing the loading flag. Picking a row in the orders grid
' takes its distributor code and fills the per-publisher grid for the selected date. That fill
' then selects the publisher grid's current row, loads its detail and recomputes the total.
' Failures reset the shared selection fields (_CodDistributore, _CodEditore, _Fkstato) to empty or
' -1.
#Region "IMPORT"
Imports TenTec.Windows.iGridLib
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports dbutility.CalriRia.Database.Mapping
#End Region

Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    Private WithEvents IGridDettaglio As TenTec.Windows.iGridLib.iGrid

#Region " PROPRIETA' PRIVATE SPECIFICHE DELLA CLASSE "


    Dim FlagControlloScroll As Boolean = False
    Dim _FormInLoading As Boolean = True



    Public Sub New()
        InitializeComponent()
        _Totale = 0
        _pErrore = ""
        ' _pErrore is cleared on the line above, so it enters this schema call empty.
        _ObjOrdini._GetSchema(_DtOrdiniManutenzione, _pErrore)
        pDWlibri.RowFilter = ""
    End Sub


    Private Sub FrmManutenzioneOrdini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ConnettiComboDate()

        ' Set only after ConnettiComboDate returns, so the flag stays True for the whole combo
        ' setup.
        _FormInLoading = False

    End Sub

    Private _Totale As Double = 0

    ''' <summary>
    ''' On any failure the selection fields are reset, but the warning appears only for an in-range
    ''' Indice, so a bad index fails without a message.
    ''' </summary>
    Private Sub SelezionaRigaOrdine(ByVal Indice As Integer)
        Try
            Application.DoEvents()
            Dim _DtOrdiniTemp As DataTable = _DtOrdini.Clone
            _CodDistributore = DGVOrdini.Rows(Indice).Cells("CodDistr").Value
            _Fkstato = -1

            Call PopolaDettaglioPerEditore(_CodDistributore)
            lblTot.ForeColor = Color.Navy
        Catch ex As Exception
            _Fkstato = -1
            _CodDistributore = ""
            _CodEditore = -1
            If Indice >= 0 AndAlso Indice < DGVOrdini.Rows.Count Then
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End Try
    End Sub
    ''' <summary>
    ''' When there is no current row the resulting exception is caught and the fields are reset
    ''' without a message.
    ''' </summary>
    Private Sub SelezionaRigaOrdine()
        Try
            Application.DoEvents()
            Dim _DtOrdiniTemp As DataTable = _DtOrdini.Clone
            _CodDistributore = DGVOrdini.CurrentRow.Cells("CodDistr").Value
            _Fkstato = -1

            Call PopolaDettaglioPerEditore(_CodDistributore)
            lblTot.ForeColor = Color.Navy
        Catch ex As Exception
            _Fkstato = -1
            _CodDistributore = ""
            _CodEditore = -1
            If DGVOrdini.CurrentRow IsNot Nothing Then
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End Try
    End Sub
    ''' <summary>
    ''' If the publisher grid has no current row, _CodEditore and _Fkstato fall back to -1 without a
    ''' message.
    ''' </summary>
    Private Sub SelezionaRigaOrdinePerEditore()
        Try
            Dim _DtOrdiniTemp As DataTable = _DtOrdini.Clone
            _CodEditore = DGvOrdiniConEditore.CurrentRow.Cells("CODED").Value

            _Fkstato = -1

            Call PopolaDettaglio()
            lblTot.ForeColor = Color.Navy
        Catch ex As Exception
            _Fkstato = -1
            _CodEditore = -1

        End Try
    End Sub


    Private Sub PopolaDettaglioPerEditore(ByVal iCodiceDistributore As String)

        Dim Resize As Integer()
        ' The checkbox picks five values instead of three, and the array is passed unchanged to
        ' the grouped query below.
        If CkOrdiniEvasi.Checked = True Then

            Array.Resize(Resize, 5)

            Resize(0) = 0
            Resize(1) = 50
            Resize(2) = 100
            Resize(3) = 500
            Resize(4) = 600

        Else
            Array.Resize(Resize, 3)

            Resize(0) = 0
            Resize(1) = 50
            Resize(2) = 100

        End If
        Dim _objOrdinePerEditore As New TBL_ORDINI
        ' CDate throws if _DataSelezionata cannot convert, and the exception reaches the catch in
        ' SelezionaRigaOrdine.
        _objOrdinePerEditore.DATAORD = CDate(_DataSelezionata)
        _objOrdinePerEditore.CodDistr = iCodiceDistributore
        _pErrore = ""

        _DtOrdiniPerEditore = _objOrdinePerEditore._GetElencoOrdiniGroupBY_asDataTable(_objOrdinePerEditore, Resize, _pErrore, False, True, True)
        DGvOrdiniConEditore.DataSource = _DtOrdiniPerEditore

        ' The grid is bound and laid out before its current row is read, and the total is summed
        ' last.
        Call LayOutGrigliaPerEditore()
        Call SelezionaRigaOrdinePerEditore()
        Call SommaTotale()
    End Sub


#End Region

End Class
