' Builds one invoice for a single client as rows of the in-memory table DtFattura and keeps two
' running totals beside it. Rows come from three sources: the bookings passed to the constructor
' (added on load), books picked through the book search, and service lines typed in and added with
' CmdOk. CmdElabora validates the invoice and takes a number, either typed or the next one for the
' current year. It then writes the final header data into every row, saves all rows in one call
' and opens the print form. The shared error string _pErrore is reset before each data call, and
' on a failed save it holds the message that is shown.
Imports System.Data.SqlClient
Imports dbutility
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.PublicVariabili
Imports Calriria.PublicDataTable

Imports System.drawing
Public Class FrmAddFatturazione

    ''' <summary>
    ''' -1 means no client is selected; every check compares with "&lt; 0", and the client search
    ''' writes the chosen id back here.
    ''' </summary>
    Private _idCliente As Int32 = -1
    ''' <summary>
    ''' Loaded in the constructor only for a positive id, and reloaded after the client search or
    ''' after the registry is edited during save validation.
    ''' </summary>
    Private _cCliente As ANACLI0F
    ''' <summary>
    ''' A non-empty array makes the load handler turn each booking into an invoice row; Nothing or
    ''' empty leaves the invoice to be built by hand.
    ''' </summary>
    Private _ArrayidPrenotazioni() As Integer
    ''' <summary>
    ''' Given its column layout by _GetSchema in the constructor before any row is added; bound to
    ''' the grid and passed whole to _InserisciMassivo on save.
    ''' </summary>
    Private DtFattura As DataTable
    ''' <summary>
    ''' Used for the schema, the next number and the bulk insert; both validation functions declare
    ''' a local of the same name that hides this field.
    ''' </summary>
    Private _cFattura As New TBL_FATTURAZIONE
    ''' <summary>
    ''' Running sum of Importo × QTA for every row; the Scont discount is never applied. lTotIva
    ''' below adds VAT except at rate 4, where only the net amount is added, so price 10, qty 2 adds
    ''' 20 at rate 4 and 24.4 at rate 22.
    ''' </summary>
    Private lTotale As Double = 0
    Private lTotIva As Double = 0
    Public Sub New(ByVal iidCliente As Integer, ByVal iArrayPrenotazioni() As Integer)
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        _idCliente = iidCliente
        _ArrayidPrenotazioni = iArrayPrenotazioni
        _pErrore = ""
        ' The schema must be in place before Load adds rows, because NewRow takes its columns from
        ' it.
        _cFattura._GetSchema(DtFattura, _pErrore)
        ' Only a positive id loads a client record.
        If _idCliente > 0 Then
            _cCliente = New ANACLI0F(_idCliente)
        End If

    End Sub
    Private Sub FrmAddFatturazione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DOGGI.Value = Now

        ' With no client, warehouse unloading and book search stay available.
        If _idCliente < 0 Then
            Ck_ScaricaMAG.Enabled = True
            GrBoxLibriCerca.Enabled = True
        Else
            UAnagraficaCli.popola(_cCliente)

            UAnagraficaCli.SetTipoOperazione = "LETTURA"
            UAnagraficaCli.MettiInLettura(True, "", "")

            If _ArrayidPrenotazioni Is Nothing OrElse _ArrayidPrenotazioni.Length = 0 Then
                Ck_ScaricaMAG.Enabled = True
                GrBoxLibriCerca.Enabled = True
            Else
                ' Booking rows carry their own quantity and discount, and the warehouse option is
                ' switched off for them.
                Ck_ScaricaMAG.Enabled = False
                Dim _cPrenotazione As New TBL_PRENOTAZIONI
                _pErrore = ""
                Dim dtPrenotazioni As DataTable = _cPrenotazione._GetElencoPrenotazioniByArrayId(_ArrayidPrenotazioni, _pErrore)
                For irw As Integer = 0 To dtPrenotazioni.Rows.Count - 1
                    ' The filter is cleared and set to the booking's ISBN, so pDWlibri(0) below is
                    ' read as the matching book for price and title.
                    pDWlibri.RowFilter = ""
                    pDWlibri.RowFilter = "CODISBN='" & dtPrenotazioni.Rows(irw)("ISBN") & "'"


                    Dim NRow As DataRow
                    NRow = DtFattura.NewRow
                    ' ID is the loop index, so these rows are numbered from 0.
                    NRow.Item("ID") = irw
                    NRow.Item("NumeroDoc") = ""
                    NRow.Item("RifFattura") = ""
                    NRow.Item("TipoDocumento") = "FATTURA"
                    NRow.Item("IdCliente") = _idCliente

                    NRow.Item("Cliente") = UAnagraficaCli.TxtDenominazione.Text
                    NRow.Item("Indirizzo") = _cCliente.INDI
                    NRow.Item("Comune") = _cCliente.COMUNE
                    NRow.Item("Provincia") = _cCliente.PRO

                    NRow.Item("Cap") = _cCliente.CAP.ToString
                    ' The fiscal code goes into pIVA only when present; CmdElabora later writes
                    ' either the fiscal code or the VAT number into this column.
                    If _cCliente.CODFIS.ToString.Trim.Length > 0 Then
                        NRow.Item("pIVA") = _cCliente.CODFIS.ToString
                    End If

                    ' Book rows always use rate 4 with this fixed exemption text, the same text
                    ' DIva_ValueChanged fills for rate 4.
                    NRow.Item("DicuturaIva") = "Operazione fuori campo IVA,IVA assolta dall'editore a norma dello articolo 74 comma 1 lettera C del DPR n°633 del 26/10/1972"
                    NRow.Item("ISBN") = dtPrenotazioni.Rows(irw)("ISBN").ToString.Trim
                    NRow.Item("Articolo") = pDWlibri(0)("CODISBN") & "-" & pDWlibri(0)("TITOLO")
                    NRow.Item("QTA") = dtPrenotazioni.Rows(irw)("Quantita")
                    NRow.Item("Importo") = pDWlibri(0)("EURO")
                    NRow.Item("Scont") = dtPrenotazioni.Rows(irw)("Sconto")
                    NRow.Item("IVA") = 4

                    ' Links the row to the booking it came from; rows from other sources use -1.
                    NRow.Item("FkPrenotazione") = CInt(dtPrenotazioni.Rows(irw)("id").ToString)

                    NRow.Item("NOTE") = ""
                    NRow.Item("Datains") = Now
                    NRow.Item("DataFattura") = Now
                    NRow.Item("isPagata") = False
                    DtFattura.Rows.Add(NRow)

                    ' Both totals grow by the same net amount because book rows use rate 4, e.g.
                    ' EURO 12.5 × Quantita 3 adds 37.5 to each.
                    lTotale += pDWlibri(0)("EURO") * dtPrenotazioni.Rows(irw)("Quantita")
                    LblTot.Text = lTotale.ToString.Trim
                    lTotIva += pDWlibri(0)("EURO") * dtPrenotazioni.Rows(irw)("Quantita")
                    lblIva.Text = lTotIva.ToString.Trim

                Next
                LblTot.Refresh()
                lblIva.Refresh()

                ' Binding also enables the save button, because rows now exist.
                ConnettiDataGrid()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Checks run before CmdOk adds a manual line and return False at the first failure, after
    ''' showing a message. They cover the client, a non-zero manual number that is free in the
    ''' current year, the date year, quantity ≥ 1, price ≥ 0 and a description.
    ''' </summary>
    Private Function ControllaValiditaDati() As Boolean
        If _idCliente < 0 Then
            MessageBox.Show("Attenzione !!! " & Chr(13) & Chr(10) & "Manca l'intestatario della fattura (CLIENTE)", "dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' A zero number is rejected only in manual mode; in automatic mode it is replaced at save
        ' time.
        If (iFattura.Value.ToString.Length = 0 OrElse iFattura.Value = 0) AndAlso opManule.Checked Then
            MessageBox.Show("Attenzione !!! E' necessario inserire un numero di fattura", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If


        Dim _cFattura As New TBL_FATTURAZIONE
        _cFattura.NumeroDoc = iFattura.Value.ToString
        _pErrore = ""
        ' Looks for an existing header with this number in the current year; any returned row
        ' means the number is taken.
        Dim dt As DataTable = _cFattura._GetHeaderFatturazione(_cFattura, Now.Year, _pErrore)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "il numero di fattura immesso è gia presente in Archivio ", "Dato Errato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' Comparing with Nothing tests for the default DateTime. A year earlier than the current
        ' one is refused, while a later year is accepted.
        If DOGGI.Value = Nothing OrElse DOGGI.Value.Year < Now.Year Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "La data di fatturazione non è valida", "DAto Errato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If iQTA.Value < 1 Then
            MessageBox.Show("Attenzione" & Chr(13) & Chr(10) & "Non è possibile inserire una Quantità non positivia", "Errore : Quantita", MessageBoxButtons.OK, MessageBoxIcon.Information)
            iQTA.Focus()
            Return False
        End If

        If Dprezzo.Value < 0 Then
            MessageBox.Show("Attenzione" & Chr(13) & Chr(10) & "Non è possibile inserire un Prezzo Negativo ", "Errore : Prezzo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dprezzo.Focus()
            Return False
        End If
        If txtServizio.Text.Trim.Length = 0 Then
            MessageBox.Show("Attenzione" & Chr(13) & Chr(10) & "E' necessario inserire una descrizione ", "Errore : Descrizione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtServizio.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs at save time. Besides the number and date checks, it requires at least one row, a
    ''' fiscal code or VAT number, and an address and town.
    ''' </summary>
    Private Function ControllaValidataSalvataggio() As Boolean
        If (iFattura.Value.ToString.Length = 0 OrElse iFattura.Value = 0) AndAlso opManule.Checked Then
            MessageBox.Show("Attenzione !!! E' necessario inserire un numero di fattura", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If DOGGI.Value = Nothing OrElse DOGGI.Value.Year < Now.Year Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "La data di fatturazione non è valida", "Dato Errato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Dim _cFattura As New TBL_FATTURAZIONE
        _cFattura.NumeroDoc = iFattura.Value.ToString
        _pErrore = ""
        Dim dt As DataTable = _cFattura._GetHeaderFatturazione(_cFattura, Now.Year, _pErrore)
        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "il numero di fattura immesso è gia presente in Archivio ", "Dato Errato", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If DtFattura.Rows.Count = 0 Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "E' necessario inserire dei dettagli Articoli per poter validare la stampa della fattura ", "Dato Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' When data is missing, the registry editor opens and the client is reloaded and
        ' redisplayed, yet False is still returned, so the user has to press save again.
        If _cCliente.CODFIS.Trim.Length = 0 AndAlso _cCliente.PIVA.Trim.Length = 0 Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "Il Cliente " & _cCliente.NOME & " risulta privo di Partita Iva e Codice Fiscale." & Chr(13) & Chr(10) & "Uno dei Due dati è Necessario." & Chr(13) & Chr(10) & "Inserire i Dati", "Dato Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim FrmMod As New FrmModAnagrafica(_idCliente)
            FrmMod.ShowDialog()

            _cCliente = New ANACLI0F(_idCliente)
            UAnagraficaCli.popola(_cCliente)
            Return False
        End If
        If _cCliente.INDI.Trim.Length = 0 OrElse _cCliente.COMUNE.Trim.Length = 0 Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "Il Cliente " & _cCliente.NOME & " risulta non avere i dati dell'indirizzo corretti " & Chr(13) & Chr(10) & "Inserire i Dati", "Dato Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim FrmMod As New FrmModAnagrafica(_idCliente)
            FrmMod.ShowDialog()
            _cCliente = New ANACLI0F(_idCliente)
            UAnagraficaCli.popola(_cCliente)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Save is enabled only while the table has rows, so an empty invoice cannot reach CmdElabora.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        DGVElencoClienti.DataSource = DtFattura

        If DtFattura.Rows.Count = 0 Then
            CmdElabora.Enabled = False
        Else
            CmdElabora.Enabled = True
        End If
        LayOutGrid()

    End Sub

    ''' <summary>
    ''' Hides the header and technical columns, leaving Articolo, QTA, IVA, Importo and Scont
    ''' visible. Hiding pIVA and DicuturaIva twice has no further effect.
    ''' </summary>
    Private Sub LayOutGrid()
        DGVElencoClienti.Columns("ID").Visible = False
        DGVElencoClienti.Columns("NumeroDoc").Visible = False
        DGVElencoClienti.Columns("TipoDocumento").Visible = False
        DGVElencoClienti.Columns("RifFattura").Visible = False
        DGVElencoClienti.Columns("IdCliente").Visible = False
        DGVElencoClienti.Columns("Cliente").Visible = False
        DGVElencoClienti.Columns("Indirizzo").Visible = False
        DGVElencoClienti.Columns("Comune").Visible = False
        DGVElencoClienti.Columns("Provincia").Visible = False
        DGVElencoClienti.Columns("Cap").Visible = False
        DGVElencoClienti.Columns("pIVA").Visible = False
        DGVElencoClienti.Columns("DicuturaIva").Visible = False
        DGVElencoClienti.Columns("ISBN").Visible = False
        DGVElencoClienti.Columns("pIVA").Visible = False
        DGVElencoClienti.Columns("DicuturaIva").Visible = False
        DGVElencoClienti.Columns("Articolo").HeaderText = "Articolo"
        DGVElencoClienti.Columns("Articolo").Width = 300


        DGVElencoClienti.Columns("QTA").HeaderText = "Q.ta"
        DGVElencoClienti.Columns("IVA").HeaderText = "Iva(%)"
        DGVElencoClienti.Columns("IVA").Width = 60
        DGVElencoClienti.Columns("Importo").HeaderText = "Costo Un (€)"
        DGVElencoClienti.Columns("Importo").Width = 70
        DGVElencoClienti.Columns("Scont").HeaderText = "Sconto (%)"

        DGVElencoClienti.Columns("FkPrenotazione").Visible = False
        DGVElencoClienti.Columns("Datains").Visible = False
        DGVElencoClienti.Columns("DataFattura").Visible = False
        DGVElencoClienti.Columns("isPagata").Visible = False
        DGVElencoClienti.Columns("NOTE").Visible = False

    End Sub
    Private Sub CmdElabora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdElabora.Click
        ' IIf inserts "NON" into the question when the paid box is unchecked; answering No leaves
        ' everything unchanged.
        If MessageBox.Show("Avviare il Salvataggio e la stampa della Fattura ? " & Chr(13) & Chr(10) & "Si sta marcando la fatturanzione come " & IIf(CK_PAGATA.Checked = False, "NON", "") & " PAGATA!", "Salvataggio", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If ControllaValidataSalvataggio() = False Then
            Exit Sub
        End If

        Dim iNumFattura As String = ""

        ' A zero number means automatic numbering: the highest FATTURA number for the current year
        ' plus one, e.g. 41 gives 42. The year comes from Now, not from DOGGI.
        If iFattura.Value.ToString.Length = 0 OrElse iFattura.Value = 0 Then
            _pErrore = ""
            iNumFattura = _cFattura._GetNextNumeroFattura(Now.Year, "FATTURA", _pErrore) + 1
            iFattura.Value = iNumFattura

        End If
        ' Every row receives the final number, date, paid flag and address. The client may have
        ' been reloaded during validation, so the latest registry data is copied in. The fiscal
        ' code is preferred and the VAT number is the fallback.
        For Each NRow As Object In DtFattura.Rows
            NRow("isPagata") = CK_PAGATA.Checked
            NRow("NumeroDoc") = iFattura.Value.ToString.Trim
            NRow("DataFattura") = DOGGI.Value
            NRow("Indirizzo") = _cCliente.INDI
            NRow("Comune") = _cCliente.COMUNE
            NRow("Provincia") = _cCliente.PRO
            If _cCliente.CAP.Trim.Length > 0 Then
                NRow("CAP") = _cCliente.CAP
            Else
                NRow("CAP") = ""
            End If
            If _cCliente.CODFIS.Trim.Length > 0 Then
                NRow("piva") = _cCliente.CODFIS.Trim
            Else
                If _cCliente.PIVA.Trim.Length > 0 Then
                    NRow("piva") = _cCliente.PIVA
                End If
            End If
        Next

        _pErrore = ""
        ' A failed save shows its message and leaves the form open, with nothing printed.
        If Not _cFattura._InserisciMassivo(DtFattura, _pErrore) Then
            MessageBox.Show("Attenzione !!!" & Chr(13) & Chr(10) & "La fattura non è stata salvata: " & _pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        ' The print form receives the document number, type, a title built from number and date,
        ' and the year of the invoice date.
        Dim FrmStampa As New FrmStampaFatture("FATTURACLIENTE", iFattura.Value.ToString, "FATTURA", "Stampa Fattura N°" & iFattura.Value.ToString & " del " & DOGGI.Value, DOGGI.Value.Year)
        ' Any exception raised while the print dialog is shown is caught and ignored, so the form
        ' still closes after a successful save.
        Try
            FrmStampa.ShowDialog()
        Catch ex As Exception
        End Try


        ' The form is disposed and then closed once the invoice has been saved and printed.
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub CmdDelRiga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDelRiga.Click
        If DGVElencoClienti.RowCount = 0 Then
            MessageBox.Show("Nessuna Riga Selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If DGVElencoClienti.SelectedRows.Count = 0 Then
                MessageBox.Show("Nessuna Riga Selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' The grid row is mapped to its DtFattura row through the bound DataRowView, so a
            ' grid sorted by a column header still removes the row that is selected.
            Dim iRow As Integer = DtFattura.Rows.IndexOf(CType(DGVElencoClienti.SelectedRows(0).DataBoundItem, DataRowView).Row)
            ' The row's net amount is taken off first; the VAT total below mirrors how CmdOk added
            ' it, e.g. Importo 10, qta 2, iva 22 removes 20 and 24.4.
            lTotale = lTotale - (DtFattura.Rows(iRow)("Importo") * DtFattura.Rows(iRow)("qta"))
            LblTot.Text = lTotale.ToString.Trim
            LblTot.Refresh()

            Select Case DtFattura.Rows(iRow)("iva")
                Case 4
                    lTotIva -= (DtFattura.Rows(iRow)("Importo") * DtFattura.Rows(iRow)("qta"))
                Case Else
                    lTotIva -= ((DtFattura.Rows(iRow)("Importo") * DtFattura.Rows(iRow)("qta") * DtFattura.Rows(iRow)("iva") / 100 + DtFattura.Rows(iRow)("Importo") * DtFattura.Rows(iRow)("qta")))

            End Select

            lblIva.Text = lTotIva.ToString.Trim
            lblIva.Refresh()

            DtFattura.Rows.RemoveAt(iRow)
            ' AcceptChanges marks every remaining row Unchanged; rebinding then refreshes the grid
            ' and the save button.
            DtFattura.AcceptChanges()
            ConnettiDataGrid()

        End If

    End Sub

    ''' <summary>
    ''' Closes without saving; rows built so far are discarded with the form.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Adds one free-text service line from the input fields after ControllaValiditaDati passes.
    ''' The VAT rate and description come from DIva and TxtIvaDescr.
    ''' </summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        If Not ControllaValiditaDati() Then
            Exit Sub
        End If
        Dim NRow As DataRow
        NRow = DtFattura.NewRow
        ' ID continues from the current row count, e.g. 3 rows give 4.
        NRow.Item("ID") = DtFattura.Rows.Count + 1
        NRow.Item("NumeroDoc") = ""
        NRow.Item("RifFattura") = ""
        NRow.Item("TipoDocumento") = "FATTURA"
        NRow.Item("IdCliente") = _idCliente
        NRow.Item("Cliente") = UAnagraficaCli.TxtDenominazione.Text
        NRow.Item("Indirizzo") = _cCliente.INDI
        NRow.Item("Comune") = _cCliente.COMUNE
        NRow.Item("Provincia") = _cCliente.PRO

        NRow.Item("Cap") = _cCliente.CAP.ToString
        If _cCliente.CODFIS.ToString.Trim.Length > 0 Then
            NRow.Item("pIVA") = _cCliente.CODFIS.ToString
        End If

        NRow.Item("DicuturaIva") = TxtIvaDescr.Text.Trim
        NRow.Item("ISBN") = ""
        NRow.Item("Articolo") = txtServizio.Text.Trim
        NRow.Item("QTA") = iQTA.Value
        NRow.Item("Importo") = Dprezzo.Value
        NRow.Item("Scont") = 0
        NRow.Item("IVA") = DIva.Value
        ' -1 marks a row not linked to a booking; ISBN is empty for services.
        NRow.Item("FkPrenotazione") = -1
        NRow.Item("NOTE") = ""
        NRow.Item("Datains") = Now
        NRow.Item("DataFattura") = Now
        NRow.Item("isPagata") = False

        DtFattura.Rows.Add(NRow)


        ' The VAT total follows the same rule as deletion: rate 4 adds the net, any other rate
        ' adds net plus net × rate / 100.
        lTotale += Dprezzo.Value * iQTA.Value
        LblTot.Text = lTotale.ToString.Trim

        Select Case DIva.Value
            Case 4
                lTotIva += (Dprezzo.Value * iQTA.Value)
            Case Else
                lTotIva += ((Dprezzo.Value * iQTA.Value * DIva.Value / 100 + Dprezzo.Value * iQTA.Value))

        End Select

        lblIva.Text = lTotIva.ToString.Trim
        LblTot.Text = lTotale.ToString.Trim
        LblTot.Refresh()
        lblIva.Text = lTotIva.ToString.Trim
        lblIva.Refresh()


        ConnettiDataGrid()
        LayOutGrid()
        ' Quantity returns to 0, so the next line needs a quantity of at least 1 before validation
        ' lets it through.
        iQTA.Value = 0
        Dprezzo.Value = 0
        txtServizio.Text = ""
        TxtIvaDescr.Text = ""
        iQTA.Focus()
    End Sub


    ''' <summary>
    ''' Needs a client. Each selected book becomes one row with quantity 1, no discount, rate 4 and
    ''' no booking link, priced from pDWlibri.
    ''' </summary>
    Private Sub CmdCercaLibri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCercaLibri.Click
        Me.Cursor = Cursors.WaitCursor

        If _idCliente < 0 Then
            MessageBox.Show("Attenzione !!! " & Chr(13) & Chr(10) & "Indicare il Cliente per cui si vuole emettere Fattura ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        Dim _frmRicerca As New FrmRicercaLibro
        Me.Cursor = Cursors.Arrow
        _frmRicerca.ShowDialog()

        ' The selection is read from the search form before it is closed and disposed; Nothing or
        ' empty adds no rows.
        Dim LibriSelezionati As Strutture.Prenotazioni.Ricerca() = _frmRicerca._oSetLibriSel
        _frmRicerca.Close()
        _frmRicerca.Dispose()
        If LibriSelezionati Is Nothing Then
            Exit Sub
        End If
        If LibriSelezionati.Length = 0 Then
            Exit Sub
        End If


        For irw As Integer = 0 To LibriSelezionati.Length - 1
            pDWlibri.RowFilter = ""
            pDWlibri.RowFilter = "CODISBN='" & LibriSelezionati(irw).Isbn & "'"


            Dim NRow As DataRow
            NRow = DtFattura.NewRow
            ' ID restarts from 0 for each search, as in the load loop.
            NRow.Item("ID") = irw
            NRow.Item("NumeroDoc") = ""
            NRow.Item("RifFattura") = ""
            NRow.Item("TipoDocumento") = "FATTURA"
            NRow.Item("IdCliente") = _idCliente

            NRow.Item("Cliente") = UAnagraficaCli.TxtDenominazione.Text
            NRow.Item("Indirizzo") = _cCliente.INDI
            NRow.Item("Comune") = _cCliente.COMUNE
            NRow.Item("Provincia") = _cCliente.PRO

            NRow.Item("Cap") = _cCliente.CAP.ToString
            If _cCliente.CODFIS.ToString.Trim.Length > 0 Then
                NRow.Item("pIVA") = _cCliente.CODFIS.ToString
            End If

            NRow.Item("DicuturaIva") = "Operazione fuori campo IVA,IVA assolta dall'editore a norma dello articolo 74 comma 1 lettera C del DPR n°633 del 26/10/1972"
            NRow.Item("ISBN") = LibriSelezionati(irw).Isbn.Trim
            NRow.Item("Articolo") = pDWlibri(0)("CODISBN") & "-" & pDWlibri(0)("TITOLO")
            NRow.Item("QTA") = 1
            NRow.Item("Importo") = pDWlibri(0)("EURO")
            NRow.Item("Scont") = 0
            NRow.Item("IVA") = 4


            NRow.Item("FkPrenotazione") = -1

            NRow.Item("NOTE") = ""
            NRow.Item("Datains") = Now
            NRow.Item("DataFattura") = Now
            NRow.Item("isPagata") = False
            DtFattura.Rows.Add(NRow)


            ' Quantity is fixed at 1, so each book adds its EURO price once to both totals.
            lTotale += pDWlibri(0)("EURO") * 1
            LblTot.Text = lTotale.ToString.Trim
            lTotIva += pDWlibri(0)("EURO") * 1
            lblIva.Text = lTotIva.ToString.Trim


        Next

        LblTot.Refresh()
        lblIva.Refresh()

        ConnettiDataGrid()

    End Sub


    ''' <summary>
    ''' The client chosen in the search replaces _idCliente; a negative id clears the client panel,
    ''' any other id loads and shows the record.
    ''' </summary>
    Private Sub CmdCercaM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCercaM.Click
        Dim FrmRic As New FrmCercaGenerico("Ricerca Cliente", "Seleziona il Cliente Da Fatturare", UAnagraficaCli.TxtDenominazione.Text, _
                                                        "TIPO_CLIENTE" _
                                                       )
        FrmRic.ShowDialog()
        _idCliente = FrmRic._id
        FrmRic.Close()


        If _idCliente < 0 Then
            UAnagraficaCli.PulisciControlli(False)
        Else
            _cCliente = New ANACLI0F(_idCliente)
            UAnagraficaCli.popola(_cCliente)
        End If
    End Sub

    Private Sub CmdSvuotaM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSvuotaM.Click
        ' Only the panel is cleared; _idCliente and _cCliente keep their values.
        UAnagraficaCli.PulisciControlli(False)
    End Sub

    Private Sub DIva_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DIva.ValueChanged
        ' Rate 4 fills the standard exemption text for the next manual line; any other rate clears
        ' it so a description can be typed.
        If DIva.Value = 4 Then
            TxtIvaDescr.Text = "Operazione fuori campo IVA,IVA assolta dall'editore a norma dello articolo 74 comma 1 lettera C del DPR n°633 del 26/10/1972"
        Else
            TxtIvaDescr.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Manual mode makes the number editable and resets it to 0; leaving it locks the field.
    ''' OpAutomaticoLoc_CheckedChanged keeps the opposite state, and a value of 0 triggers automatic
    ''' numbering at save.
    ''' </summary>
    Private Sub opManule_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opManule.CheckedChanged
        If opManule.Checked Then
            iFattura.IsInputReadOnly = False
            iFattura.Value = 0
            iFattura.BackColor = Color.White
            opManule.TextColor = Color.Navy
            OpAutomaticoLoc.TextColor = Color.Maroon
        Else
            iFattura.IsInputReadOnly = True
            iFattura.BackColor = Color.LightYellow
            opManule.TextColor = Color.Maroon
        End If
    End Sub

    Private Sub OpAutomaticoLoc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpAutomaticoLoc.CheckedChanged
        If OpAutomaticoLoc.Checked Then
            iFattura.IsInputReadOnly = True
            OpAutomaticoLoc.TextColor = Color.Navy
            opManule.TextColor = Color.Maroon
            iFattura.Value = 0
            iFattura.BackColor = Color.LightYellow

        Else
            iFattura.IsInputReadOnly = False
            iFattura.BackColor = Color.White
            OpAutomaticoLoc.TextColor = Color.Maroon
        End If
    End Sub

    ''' <summary>
    ''' Colour feedback only; the paid flag is read from Checked at save time.
    ''' </summary>
    Private Sub CK_PAGATA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK_PAGATA.CheckedChanged
        If CK_PAGATA.Checked Then
            CK_PAGATA.TextColor = Color.Red
        Else
            CK_PAGATA.TextColor = Color.Green
        End If
    End Sub


    ''' <summary>
    ''' Colour feedback only; this handler does nothing else with the checkbox.
    ''' </summary>
    Private Sub Ck_ScaricaMAG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_ScaricaMAG.CheckedChanged
        If Ck_ScaricaMAG.Checked Then
            Ck_ScaricaMAG.TextColor = Color.Red
        Else
            Ck_ScaricaMAG.TextColor = Color.Green
        End If
    End Sub

End Class
