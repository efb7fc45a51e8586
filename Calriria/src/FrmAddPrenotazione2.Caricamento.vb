' Loads the data behind the booking form, which works in two modes: new booking, where no customer
' is fixed, and editing an existing customer's bookings. The constructors build empty DataTable
' schemas through a TBL_PRENOTAZIONI instance. The Shown handler then binds the customer combo
' and, for a given customer, runs CaricaPrenotazioneCliente. That routine fills the notes,
' deposit, extras, bookings, delivery total and payments grid in a fixed order. Between steps the
' progress bar advances and DoEvents is pumped so the window repaints during the load.
Imports dbutility.CalriRia.CollectionEntities
Imports dbutility.CalriRia.Database.Mapping

Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' New-booking mode: _CodCli = -1 is the marker that later adds the placeholder combo row and
    ''' skips loading any customer data.
    ''' </summary>
    Sub New()


        InitializeComponent()

        _cPrenotazioni = New TBL_PRENOTAZIONI
        '**creo la struttura della tabella, passandogli il datatable interessato
        _cPrenotazioni._GetSchema(_Dtprenotazioni, PublicVariabili._pErrore)
        _cPrenotazioni._GetSchemaFrontEnd(_DtPrenotazioniFrontEnd, PublicVariabili._pErrore)
        '**creo la struttura del datatable che conterrà le nuovi prenotazioni
        _cPrenotazioni._GetSchema(_DtNuovePrenotazioniDaSalvare, PublicVariabili._pErrore)
        ' Starts with the back-end schema; CaricaPrenotazioneCliente replaces it with a copy of
        ' the front-end table when that table has rows.
        _cPrenotazioni._GetSchema(_DtPrenotazioniDaAggionare, PublicVariabili._pErrore)

        _CodCli = -1
    End Sub

    ''' <summary>
    ''' Edit mode for an existing customer; the code is stored before the form is shown so the Shown
    ''' handler can load that customer.
    ''' </summary>
    Sub New(ByVal iCodCli As Integer)

        InitializeComponent()

        _CodCli = iCodCli

        _cPrenotazioni = New TBL_PRENOTAZIONI
        _cPrenotazioni.CodCli = _CodCli
        '**creo la struttura della tabella, passandogli il datatable interessato
        _cPrenotazioni._GetSchema(_Dtprenotazioni, PublicVariabili._pErrore)
        _cPrenotazioni._GetSchemaFrontEnd(_DtPrenotazioniFrontEnd, PublicVariabili._pErrore)
        '**creo la struttura del datatable che conterrà le nuovi prenotazioni
        _cPrenotazioni._GetSchema(_DtNuovePrenotazioniDaSalvare, PublicVariabili._pErrore)
        _cPrenotazioni._GetSchema(_DtPrenotazioniDaAggionare, PublicVariabili._pErrore)

        ' Enabled here because the customer is already known; in new-booking mode ConnettiClienti
        ' enables them only for a code above zero.
        TInserisci.Enabled = True
        TInserisciDaPreno.Enabled = True

    End Sub

    Private Sub FrmAddPrenotazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

    End Sub


    ''' <summary>
    ''' Runs on Shown, after the form is first displayed, so the progress bar and wait label are
    ''' visible while the load runs.
    ''' </summary>
    Private Sub FrmAddPrenotazione_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown


        CP_Caricamento.Visible = True
        LabelXWait.Visible = True

        CP_Caricamento.Value = 0
        System.Windows.Forms.Application.DoEvents()
        '**se c'è un codice cliente da caricare carico i dati
        ConnettiClienti(_CodCli)
        If _CodCli >= 0 Then
            CaricaPrenotazioneCliente()
        Else
            ' Without a customer there is nothing to deliver, so the deliver-all button stays off.
            TConsegnaTutto.Enabled = False
        End If

        CP_Caricamento.Visible = False
        LabelXWait.Visible = False
        CP_Caricamento.Value = 0
        System.Windows.Forms.Application.DoEvents()

        If _CodCli < 0 Then ComboCliente.Focus()

    End Sub

    ''' <summary>
    ''' Edit-mode load; later steps depend on earlier ones, e.g. the delivery total reads the
    ''' bookings table that ElaboraPrenotazioni works on.
    ''' </summary>
    Private Sub CaricaPrenotazioneCliente()

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        Me.Text = "Modifica Prenotazione"

        cmdNuovo.Enabled = False

        CAnagrafica = New ANACLI0F(_CodCli)

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ' Notes that are blank after trimming hide the notes label and panel entirely.
        If CAnagrafica.NOTE.Trim.Length > 0 Then
            lblNoteCliente.Visible = True
            p_Note.Visible = True
            TxtNoteCliente.Text = CAnagrafica.NOTE
        Else
            lblNoteCliente.Visible = False
            p_Note.Visible = False
        End If

        ComboCliente.SelectedValue = _CodCli
        ' Locked so the customer cannot be switched while their bookings are being edited.
        ComboCliente.Enabled = False
        ComboCliente.BackColor = Color.LightYellow
        ComboCliente.ForeColor = Color.Navy

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        '**mostro la caparra
        dCaparra.Value = CAnagrafica.Caparra
        '**popolo il modulo extra
        UExtra.popola(CAnagrafica)

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        '**predispongo la prima volta la griglia a mostrare solo le prenotazioni non evase
        CkPrenotazioniEvase.Checked = True

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ' CalcolaTotaleInConsegna reads _DtPrenotazioniFrontEnd, so it follows this call.
        ElaboraPrenotazioni(_CodCli)

        '*****Calcolo Totale Da Consegnare****************************
        Call CalcolaTotaleInConsegna()

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        '***carico l'interfaccia degli incassi
        Call ConnettGriliaIncassi(_CodCli)

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ' Copy keeps both structure and rows; if the front-end table is empty or Nothing, the
        ' empty schema built in the constructor is kept.
        If _DtPrenotazioniFrontEnd Is Nothing = False Then
            If _DtPrenotazioniFrontEnd.Rows.Count > 0 Then
                _DtPrenotazioniDaAggionare = _DtPrenotazioniFrontEnd.Copy
            End If
        End If

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Balance still owed is the bookings total minus payments, e.g. 500 - 200 = 300; with no
    ''' customer loaded it stays 0.
    ''' </summary>
    Private Sub CalcolaTotDareAvere()
        Dim TotCaparra As Double = 0
        Dim TotAver As Double = 0

        If CAnagrafica Is Nothing = False Then
            TotCaparra = CAnagrafica.Caparra
            TotAver = dTotPren.Value - dIncassi.Value

        End If

        dAvere.Value = TotAver

    End Sub

    ''' <summary>
    ''' Sums the Totale of rows whose FKstato is RICEVUTO only; other states add nothing.
    ''' </summary>
    Private Sub CalcolaTotaleInConsegna()

        Dim TotConsegna As Double = 0
        Dim TotNoConsegna As Double = 0
        Dim i As Integer

        For i = 0 To _DtPrenotazioniFrontEnd.Rows.Count - 1
            If _DtPrenotazioniFrontEnd.Rows(i).Item("FKstato") = Strutture.Prenotazioni.Stato.RICEVUTO Then
                ' Commas become dots before an invariant-culture parse, so a value stored as
                ' "120,50" reads as 120.50.
                TotConsegna += Convert.ToDouble(_DtPrenotazioniFrontEnd.Rows(i).Item("Totale").ToString.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
            End If
        Next

        dTotInConsegna.Value = TotConsegna

    End Sub

    ''' <summary>
    ''' Binds the customer combo to the rows returned for the given CODCLI and, when the code is
    ''' positive, selects that customer and applies their discount.
    ''' </summary>
    Private Sub ConnettiClienti(ByVal iCodiceCliente As Integer)
        Dim ElencoNomi As New AutoCompleteStringCollection
        Dim ANAtable As ANACLI0F
        Dim sqldt As DataTable
        Dim rw As DataRow

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ANAtable = New ANACLI0F
        ANAtable.CODCLI = iCodiceCliente
        sqldt = ANAtable.GetRecord_AsDataTable(ANAtable, PublicVariabili._pErrore, False)

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ' In new-booking mode a placeholder row with code -1 is put at index 0, which the
        ' SelectedIndex = 0 below then shows.
        If _CodCli < 0 Then
            rw = sqldt.NewRow
            rw("CODCLI") = -1
            rw("NOME") = "-- SELEZIONARE CLIENTE --"
            sqldt.Rows.InsertAt(rw, 0)


            lblNoteCliente.Visible = False
            p_Note.Visible = False
        Else
            UExtra.RM_Operazioni.Visible = True
        End If

        ComboCliente.ValueMember = "CODCLI"
        ComboCliente.DisplayMember = "NOME"

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        For Each rw In sqldt.Rows
            ElencoNomi.Add(CType(rw("NOME"), String))
        Next

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ComboCliente.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboCliente.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboCliente.AutoCompleteCustomSource = ElencoNomi
        ' DataSource is assigned after ValueMember and DisplayMember so the binding uses those
        ' columns.
        ComboCliente.DataSource = sqldt

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

        ' Only codes above zero are selected here; a code of 0 falls to the else branch and
        ' selects the first row.
        If iCodiceCliente > 0 Then

            CP_Caricamento.Value += 1
            System.Windows.Forms.Application.DoEvents()

            ComboCliente.SelectedValue = iCodiceCliente
            UExtra.Focus()
            ' The customer is reread from the selected row's CodCLi to take Sconto1 as the default
            ' discount.
            Dim Cliente As ANACLI0F = New ANACLI0F(CInt(ComboCliente.SelectedItem("CodCLi")))
            DpercSconto.Value = Cliente.Sconto1

            TInserisci.Enabled = True
            TInserisciDaPreno.Enabled = True

            CP_Caricamento.Value += 1
            System.Windows.Forms.Application.DoEvents()

        Else
            ComboCliente.SelectedIndex = 0
        End If

        CP_Caricamento.Value += 1
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Fills the payments grid for a customer and sets dIncassi to their sum; if the query returns
    ''' Nothing, the grid is cleared and dIncassi is left unchanged.
    ''' </summary>
    Private Sub ConnettGriliaIncassi(ByVal icodCLi As Integer)
        Dim cTblIncasso As New TBL_INCASSI
        Dim dtIncasso As DataTable
        Dim totIncassiGriglia As Double
        Dim i As Integer

        '**setto il codice cliente
        cTblIncasso.FkCliente = icodCLi

        dtIncasso = cTblIncasso._GetRecord(cTblIncasso, PublicVariabili._pErrore)
        If dtIncasso Is Nothing Then
            IGridincassi.Rows.Clear()
            Exit Sub
        End If

        IGridincassi.FillWithData(dtIncasso)
        IGridincassi.Rows.AutoHeight()

        Dim NomeColonna As String
        ' Columns are matched by upper-cased header text; only INCASSO and DATAINCASSO stay
        ' visible, and every other column is hidden.
        For i = 0 To IGridincassi.Cols.Count - 1
            NomeColonna = IGridincassi.Cols(i).Text.ToString.ToUpper
            Select Case NomeColonna
                Case "INCASSO"
                    IGridincassi.Cols(i).Text = "incasso"
                    IGridincassi.Cols(i).Visible = True
                    IGridincassi.Cols(i).AutoWidth(True)
                    IGridincassi.Cols(i).CellStyle.ForeColor = Color.Navy
                    IGridincassi.Cols(i).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    IGridincassi.Cols(i).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    ' Formats e.g. 1234.5 as €1,234.50 under a culture that groups with commas.
                    IGridincassi.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                Case "DATAINCASSO"
                    IGridincassi.Cols(i).Text = "Data."
                    IGridincassi.Cols(i).Visible = True
                    IGridincassi.Cols(i).AutoWidth(True)
                Case Else
                    IGridincassi.Cols(i).Visible = False
            End Select
        Next

        If dtIncasso Is Nothing OrElse dtIncasso.Rows.Count = 0 Then
            dIncassi.Value = 0
        Else
            totIncassiGriglia = 0
            ' Grid row i is read from dtIncasso row i, which relies on FillWithData keeping the
            ' table's order. Positive amounts turn green and zero or negative ones coral, e.g. 100
            ' and -30 total 70.
            For i = 0 To IGridincassi.Rows.Count - 1
                totIncassiGriglia += dtIncasso.Rows(i).Item("Incasso")
                If IGridincassi.Rows(i).Cells.Item("Incasso").Value > 0 Then
                    IGridincassi.Rows(i).Cells("Incasso").BackColor = Color.LightGreen
                    IGridincassi.Rows(i).Cells("Incasso").ForeColor = Color.Navy

                Else
                    IGridincassi.Rows(i).Cells("Incasso").BackColor = Color.LightCoral
                    IGridincassi.Rows(i).Cells("Incasso").ForeColor = Color.Black

                End If
            Next

            dIncassi.Value = totIncassiGriglia


        End If


    End Sub

End Class
