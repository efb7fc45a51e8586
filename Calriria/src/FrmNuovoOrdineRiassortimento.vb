' Lets the user pick books for restocking, either by school or comune, by publisher, or by
' distributor and subject, and saves the quantities typed into the grid as reservation rows. The
' constructor loads the schools with adoptions and the comuni before Load binds the four filter
' combos. Cerca runs AvviaRicerca, which picks the adoption or book query by tab and checkbox and
' then calls ConnettiDataGrid to fill the grid grouped by Editore. Quantities typed into the Qta
' column add up in _TotaleLibriPrenotati, which Esci, Cerca and AvviaSalvataggio check before
' acting. _DtRicerca is shared by the grid fill, the quantity carry-over and the group-row counts.
Imports dbutility
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.funzioni_database
Imports TenTec.Windows.iGridLib

Public Class FrmNuovoOrdineRiassortimento

#Region "Variabili Private"
    ''' <summary>
    ''' Each ConnettiCombo* method sets this to True while it rebuilds its combo and back to False
    ''' before binding; the three checkbox handlers return at once while it is True.
    ''' </summary>
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Filled once in the constructor; ConnettiComboScuole binds a Copy of it, so the placeholder
    ''' row inserted there never reaches this table.
    ''' </summary>
    Private _DtSoloScuoleConAdozione As DataTable

    ''' <summary>
    ''' Holds every comune row from the COMUNI query; it feeds the TxtComune autocomplete list and
    ''' the prefix lookup in TxtComune_LostFocus.
    ''' </summary>
    Private _DtAutoCompletametoComuni As New DataTable
    ''' <summary>
    ''' Current search result: AvviaRicerca adds a Qta column to it, ConnettiDataGrid copies kept
    ''' quantities into it before filling the grid, and group rows count their books from it.
    ''' </summary>
    Private _DtRicerca As DataTable
    Private _DtQtaOrdiniRiassortimento As DataTable
    ''' <summary>
    ''' -1 means no comune chosen; controllaRicerca tests for &lt; 0, and every adoption search
    ''' passes this value to the query whatever the tab.
    ''' </summary>
    Private _CodComuneRicerca As Integer = -1
    Private _CodiceScuola As Integer = -1
    ''' <summary>
    ''' Each positive quantity committed in the grid is added here; Esci and Cerca warn while it is
    ''' above zero, and AvviaSalvataggio refuses to run while it is zero.
    ''' </summary>
    Private _TotaleLibriPrenotati As Integer = 0
    Private _LastQta As Integer = 0
#End Region

#Region "Eventi Maschera"

    ''' <summary>
    ''' Binds all four filter combos; the schools combo copies the table that the constructor has
    ''' already loaded.
    ''' </summary>
    Private Sub FrmNuovoOrdineRiassortimento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _InLoading = False
        ConnettiComboScuole()
        ConnettiComboEditore()
        ConnettiComboMaterie()
        ConnettiComboDistributori()
        _InLoading = False
    End Sub
#End Region
#Region "Gestione Eventi Finestra Ricerca e forzature "
    ''' <summary>
    ''' Loads data before the form is shown, so the schools table exists by the time Load calls
    ''' ConnettiComboScuole; errors from both queries are reported through _pErrore.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Dim objDati As New ANSCU0F
        _DtSoloScuoleConAdozione = objDati.GetElencoScuoleConAdozione_AsDataTable(_pErrore)
        CaricaDataTableAutoCompleteComuni()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when quantities have been entered; answering No keeps the form
    ''' open with the grid as it is.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        If _TotaleLibriPrenotati > 0 Then
            'There are unsaved changes!
            Dim myRes As DialogResult = BookMessageBox.ShowQuestion("Attenzione ", "Attenzione .<br/>Si sta uscendo senza <b>validare</b> la/e <b>" & _TotaleLibriPrenotati & "</b> Copie Prenotate. Chiudere la maschera ?", "", "")
            If myRes = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the filters, shows the wait label, offers to save any pending quantities, clears
    ''' the counters and then runs the search.
    ''' </summary>
    Private Sub CmdCerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCerca.Click

        If Not controllaRicerca() Then
            Exit Sub
        End If


        'Else è legittimata la ricerca e settata la chiave

        lblMessaggio.Visible = True
        lblMessaggio.Text = "... Ricerca In Corso ... Attendere ..."
        lblMessaggio.Refresh()
        ' DoEvents lets the label paint before the query blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Me.CmdCerca.Enabled = False
        Me.CmdEsci.Enabled = False
        'verifica che esista un ordine e se non è stato validato si cha chiede lo stato di salvataggio se si procedo con il codice in calce altrimenti lo annullo

        If _TotaleLibriPrenotati > 0 Then
            'There are unsaved changes!
            Dim myRes As DialogResult = BookMessageBox.ShowQuestion("Attenzione", "Si sta cambiando Filtro di ricerca senza aver salvato le quantità di Riassortimento.<br/>In Tal modo si <b>perderanno</b> le q.ta al momento inserite <b>(" & _TotaleLibriPrenotati & ")</b><br/>Se si intende <b> Salvare</b> la selezione Corrente ?", "", "")
            If myRes = Windows.Forms.DialogResult.Yes Then
                AvviaSalvataggio()
            End If
            ' The total must drop to zero before AvviaRicerca: ConnettiDataGrid carries grid
            ' quantities into the new table only while it is above zero, so the new results start
            ' with empty Qta cells whether or not the user chose to save.
            _TotaleLibriPrenotati = 0
            _LastQta = 0
        End If

        AvviaRicerca()

        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.Arrow
        ' AvviaSalvataggio disables these buttons when it saves, so they are enabled again here
        ' after the search.
        Me.CmdCerca.Enabled = True
        Me.CmdEsci.Enabled = True

    End Sub
    ''' <summary>
    ''' The form closes only after the bulk insert succeeds; on failure AvviaSalvataggio has already
    ''' shown the error and re-enabled the buttons.
    ''' </summary>
    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If Not AvviaSalvataggio() Then Exit Sub
        BookMessageBox.ShowInformation("Operazione Salvataggio Terminata con successo", "L'operazione di scrittura del Riassortimento è terminata con successo!<br/>Per creare Ordini da queste quantità opzionare il relativo check nel<b> Wizard Ordini </b>")
        Me.Close()
    End Sub

#End Region


#Region "Ricerca e listing Scuole"

    Private Sub btnScuole_CERCA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScuole_CERCA.Click
        'Apertura Maschera per ricerca Scuole Senza Filtro
        AvviaCercaScuolaConAdizione()
    End Sub
#End Region
#Region "Eventi Datagrid"

    ''' <summary>
    ''' The button text shows which state comes next: "COMPATTA" collapses the groups, anything else
    ''' expands them. The default state of the auto group rows is set first, and then the search
    ''' runs again so that the regrouped grid is built with that state.
    ''' </summary>
    Private Sub cmdEspandiChiudu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEspandiChiudu.Click
        lblMessaggio.Visible = True
        lblMessaggio.Text = "... Operazione  in corso ... Attendere ..."
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        If cmdEspandiChiudu.Text.ToUpper.Contains("COMPATTA") Then
            iGridRisultato.DefaultAutoGroupRow.Expanded = False
            cmdEspandiChiudu.Text = "Espandi Tutte le Righe"
            cmdEspandiChiudu.Image = ImgListEXP_CLOSE.Images(1)
            ' Running the search again goes through ConnettiDataGrid, so quantities already typed
            ' are copied into the new table while the total is above zero.
            AvviaRicerca()
        Else
            iGridRisultato.DefaultAutoGroupRow.Expanded = True
            cmdEspandiChiudu.Text = "Compatta Tutte le Righe"
            cmdEspandiChiudu.Image = ImgListEXP_CLOSE.Images(0)
            AvviaRicerca()
        End If
        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region

#Region "Pulisci Filtri Scuola,Editore,Distributore"

    ''' <summary>
    ''' Rebinding the school combo resets it to its placeholder row; the comune text and code are
    ''' cleared so controllaRicerca will block a school-tab search until a new filter is chosen.
    ''' </summary>
    Private Sub CmdPulisciFiltri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPulisciFiltri.Click
        ConnettiComboScuole()
        TxtComune.Text = ""
        _CodComuneRicerca = -1
        iGridRisultato.Rows.Clear()
    End Sub

    Private Sub CmdPulisciFiltri_PerEditore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPulisciFiltri_PerEditore.Click
        ConnettiComboEditore()
        iGridRisultato.Rows.Clear()
    End Sub

    Private Sub CmdPulisciFiltri_PerDistributori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPulisciFiltri_PerDistributori.Click
        ConnettiComboDistributori()
        iGridRisultato.Rows.Clear()
    End Sub

#End Region
#Region "Cerca Comune e Sincronizza Cerca Scuola"

    ''' <summary>
    ''' Opens the generic lookup prefilled with the typed text in upper case. Cancelling clears both
    ''' the comune text and its code, and selecting stores the returned code as an integer together
    ''' with its description.
    ''' </summary>
    Private Sub Btn_CercaComuni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CercaComuni.Click
        'Apertura Maschera per ricerca Comuni Generica e Generalizzata
        Dim myFrmComuni As New FrmCercaGenerico("Cerca Comune", "Seleziona un COMUNE e Clicca su <b>SELEZIONA</b>", TxtComune.Text.Trim.ToUpper, "TIPO_COMUNE_ACCESS")
        myFrmComuni.ShowDialog()
        If Not myFrmComuni._Selezionato Then
            _CodComuneRicerca = -1
            TxtComune.Text = ""
            myFrmComuni.Close()
            myFrmComuni.Dispose()
            Exit Sub
        End If

        'Else 
        _CodComuneRicerca = CInt(myFrmComuni._Codicestr)
        TxtComune.Text = myFrmComuni._Descrizione1
        myFrmComuni.Close()
        myFrmComuni.Dispose()
        Exit Sub


    End Sub

#End Region
#Region "Verifica CheckBox"

    ''' <summary>
    ''' Rebinds the publisher combo from either all publishers or only those with adoptions,
    ''' depending on the new checked state; the text colour shows which of the two lists is loaded.
    ''' </summary>
    Private Sub CkEditore_LibriAdottati_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkEditore_LibriAdottati.CheckedChanged
        If _InLoading Then Exit Sub

        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        ' The whole form is disabled while the combo reloads, because the DoEvents calls would
        ' otherwise let the user click other controls in the middle of the reload.
        Me.Enabled = False

        Dim mySelezionato As Boolean = False
        ' Read before DataSource is cleared, because rebinding returns the combo to its
        ' placeholder at index 0 and the earlier choice is then lost.
        If ComboEditore.SelectedIndex > 0 Then mySelezionato = True

        ComboEditore.DataSource = Nothing

        If CkEditore_LibriAdottati.Checked Then
            CkEditore_LibriAdottati.TextColor = Color.Navy
        Else
            CkEditore_LibriAdottati.TextColor = Color.Maroon

        End If

        ConnettiComboEditore()

        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        ' The warning appears only when a real publisher had been chosen, since index 0 is always
        ' the placeholder.
        If mySelezionato Then
            MessageBox.Show("Attenzione" & vbNewLine & "E' necessario riselezionare L'Editore", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' When checked, ConnettiComboMaterie disables the subject combo, and both search functions
    ''' ignore a disabled subject combo.
    ''' </summary>
    Private Sub CkMaterie_Tutte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkMaterie_Tutte.CheckedChanged
        If _InLoading Then Exit Sub

        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        ComboMaterie.DataSource = Nothing

        If CkMaterie_Tutte.Checked Then
            CkMaterie_Tutte.TextColor = Color.Navy
        Else
            CkMaterie_Tutte.TextColor = Color.Maroon

        End If

        ConnettiComboMaterie()

        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern as the publisher checkbox, but for the distributor list; the current
    ''' distributor choice is dropped without any warning.
    ''' </summary>
    Private Sub CkDistributore_LibriAdottati_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkDistributore_LibriAdottati.CheckedChanged
        If _InLoading Then Exit Sub

        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        ComboDistributore.DataSource = Nothing

        If CkDistributore_LibriAdottati.Checked Then
            CkDistributore_LibriAdottati.TextColor = Color.Navy
        Else
            CkDistributore_LibriAdottati.TextColor = Color.Maroon

        End If

        ConnettiComboDistributori()

        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

#End Region


#Region "Gestioni Datagrid"
    ''' <summary>
    ''' Matches the typed text as a case-insensitive-by-upper-casing prefix with LIKE, with single
    ''' quotes doubled so that the filter string stays valid. No match or a failed Select gives -1,
    ''' and exactly one match takes its idComune, turns the text green and disables the lookup
    ''' button. Several matches turn the text red, enable the lookup button and leave the current
    ''' code unchanged: for example "SAN" matching three comuni keeps whatever code was set before.
    ''' </summary>
    Private Sub TxtComune_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComune.LostFocus
        Dim myRowsArray() As Data.DataRow = Nothing
        Try
            myRowsArray = _DtAutoCompletametoComuni.Select("Comune  Like'" & TxtComune.Text.Replace("'", "''").ToUpper & "%'")
        Catch ex As Exception

        End Try
        If myRowsArray Is Nothing OrElse myRowsArray.Length = 0 Then
            _CodComuneRicerca = -1
        ElseIf myRowsArray.Length = 1 Then
            _CodComuneRicerca = CInt(myRowsArray(0)("idComune"))
            Btn_CercaComuni.Enabled = False
            TxtComune.ForeColor = Color.DarkGreen
        Else
            Btn_CercaComuni.Enabled = True
            TxtComune.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Builds filter objects for the adoption query from the active tab only. Tab 0 sets the
    ''' school, tab 1 sets the publisher on both the adoption and the book objects, and tab 2 sets
    ''' the distributor and, when the combo is enabled, the subject on the book object. A combo at
    ''' index 0 is the placeholder row and adds no filter.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaAdozioni() As Data.DataTable

        Dim myTabAdozioni As New ANADO0F
        Dim myTabLibri As New ANLIB0F
        Select Case TabFiltri.SelectedTabIndex

            Case 0
                If ComboScuole.SelectedIndex > 0 Then
                    myTabAdozioni.CODSCU = CInt(ComboScuole.SelectedValue.ToString)

                End If

            Case 1
                If ComboEditore.SelectedIndex > 0 Then
                    myTabAdozioni.CODED = CInt(ComboEditore.SelectedValue.ToString)
                    myTabLibri.CODED = CInt(ComboEditore.SelectedValue.ToString)
                End If

            Case 2
                If ComboDistributore.SelectedIndex > 0 Then
                    myTabLibri.CODDIS = ComboDistributore.SelectedValue.ToString
                End If
                If ComboMaterie.Enabled Then
                    If ComboMaterie.SelectedIndex > 0 Then myTabLibri.CODMAT = CInt(ComboMaterie.SelectedValue.ToString)
                End If

        End Select




        ' Possesso is set to "N" on every adoption search, whatever the tab.
        myTabAdozioni.Possesso = "N"

        'controllo se devo prendere solo i libri spogliati
        Return myTabAdozioni.GetRecordJoinRicerca_AsDataTableGroupBy(myTabAdozioni, myTabLibri, _CodComuneRicerca, _pErrore, True)


    End Function

    ''' <summary>
    ''' AvviaRicerca calls this only from tab 1 or 2 and only when that tab's checkbox is unchecked,
    ''' so the Select below takes its False branch. The publisher, subject and distributor filters
    ''' are read from all three combos regardless of which tab is active.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaLibri() As Data.DataTable

        Const M_SOLOCONADOZIONE As Boolean = True
        Dim myDtTmp As DataTable = Nothing
        Dim myTabLibri As New ANLIB0F
        If ComboEditore.SelectedIndex > 0 Then myTabLibri.CODED = CInt(ComboEditore.SelectedValue.ToString)
        If ComboMaterie.Enabled Then
            If ComboMaterie.SelectedIndex > 0 Then myTabLibri.CODMAT = CInt(ComboMaterie.SelectedValue.ToString)
        End If
        If ComboDistributore.SelectedIndex > 0 Then myTabLibri.CODDIS = ComboDistributore.SelectedValue.ToString

        'controllo se devo prendere solo i libri spogliati
        ' The active tab's own box decides, as in AvviaRicerca: the publisher's box is not read
        ' for a search from the distributor tab.

        Select Case If(TabFiltri.SelectedTabIndex = 2, CkDistributore_LibriAdottati, CkEditore_LibriAdottati).Checked

            Case False
                'prendo tutti i libri dell'editore selezionato 
                myDtTmp = myTabLibri.GetRecordJoinRicerca_AsDataTable(myTabLibri, _pErrore, True)
            Case M_SOLOCONADOZIONE
                Dim myAdozioni As New ANADO0F

        End Select
        Return myDtTmp

    End Function
#End Region
#Region "Ricerca e Visualizzazione dati in DataGrid"

    ''' <summary>
    ''' Tab 0 always searches adoptions; tabs 1 and 2 search adoptions only when their own "libri
    ''' adottati" box is checked, and otherwise search the book table.
    ''' </summary>
    Private Sub AvviaRicerca()

        Dim myTipoTab As Boolean = False

        Select Case TabFiltri.SelectedTabIndex

            Case 0
                myTipoTab = True
            Case 1
                If CkEditore_LibriAdottati.Checked Then myTipoTab = True
            Case 2
                If CkDistributore_LibriAdottati.Checked Then myTipoTab = True
        End Select

        If myTipoTab Then
            _DtRicerca = AvviaRicercaPerTabellaAdozioni()
        Else
            _DtRicerca = AvviaRicercaPerTabellaLibri()
        End If

        'qui devo aggiungere la colonna q.t.a. che poi dovrà essere su per il muro!!
        Try
            ' Columns.Add throws when Qta already exists, and also when the query returned
            ' Nothing; both cases are swallowed, and ConnettiDataGrid then clears the grid for a
            ' Nothing table.
            _DtRicerca.Columns.Add("Qta", Type.GetType("System.Int32"))
        Catch ex As Exception
            'credo che la colonna esista già e quindi non devo fare nulla.
        End Try

        ConnettiDataGrid()

        If iGridRisultato IsNot Nothing AndAlso iGridRisultato.Rows.Count > 0 Then
            LBLiNFO.Text = "Ricerca Effettuata"
            LBLiNFO.Refresh()
            ' With at least one row, the grid performs this action and then makes the first row
            ' current and selected.
            iGridRisultato.PerformAction(CType(13, iGActions))
            iGridRisultato.CurRow = iGridRisultato.Rows(0)
            iGridRisultato.Rows(0).Selected = True
        Else
            LBLiNFO.Text = "Nessun Risultato"
            LBLiNFO.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Returns False without touching the database when no quantities were entered. Otherwise it
    ''' builds a table with the reservation schema, makes sure customer 9999 exists, adds one row
    ''' per grid row whose Qta is above zero, and inserts them all in one call. Its return value is
    ''' the result of that insert.
    ''' </summary>
    Private Function AvviaSalvataggio() As Boolean
        If _TotaleLibriPrenotati = 0 Then
            BookMessageBox.ShowAlert("Attenzione", "Non risultano libri da salvare")
            Return False
        End If


        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        Dim myDtOrdine As New DataTable("Ordine")
        Dim iTabPrenotazioni As New TBL_PRENOTAZIONI
        iTabPrenotazioni._GetSchema(myDtOrdine, _pErrore)

        'In Teoria è giusto mettere non enabled tutte le operazioy di ricerca e le operazioni di calcolo con appendi e ricarica
        'verrà riattivata in caso di conferma di stampa o di cancellazione
        CmdCerca.Enabled = False

        ' The buttons are left disabled here. CmdCerca_Click enables Cerca and Esci again after
        ' its search, and Salva comes back with the next committed quantity edit. A failed
        ' insert enables all three again at the end.
        CmdEsci.Enabled = False
        cmdSalva.Enabled = False

        Dim myIndice As Integer = 0
        ' The customer is looked up by code 9999, and a CODCLI below zero is taken to mean that it
        ' was not found, in which case it is created with the company's name, phone and fax from
        ' the app config.
        Dim myCliente As New ANACLI0F(9999)

        'ora controllo che stia Prenotando per il Cliente Generico E Se non esiste lo creo
        If myCliente.CODCLI < 0 Then
            myCliente.CODCLI = 9999
            myCliente.TIPO = Strutture.TCliente.Cliente
            myCliente.NOME = InfoAzienda._cAppConfig.RagSoc
            ' The office phone read is wrapped in Try so that a missing value does not stop the
            ' customer insert; the fax is read without this protection.
            Try
                myCliente.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            myCliente.TEL2 = ""
            myCliente.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            myCliente._Inserisci(myCliente, _pErrore)
        End If


        'Qui rifaccio il loop anche se non ce ne sarebbe bisogno per esplicitare le cose.
        'Ciclo I Campi della Griglia una alla volta Per controllare, Leggere e Builddre gli Ordini

        Dim numOperazioni As Integer = iGridRisultato.Rows.Count - 1
        ' Walks every grid row; rows with a blank or non-positive Qta produce no reservation.
        For num As Integer = 0 To numOperazioni
            'Primo Controllo se è stata inserita una quantita maggiore di zero
            If Not String.IsNullOrEmpty(iGridRisultato.Rows(num).Cells("Qta").Value.ToString.Trim) _
            AndAlso iGridRisultato.Rows(num).Cells("Qta").Value > 0 Then


                lblMessaggio.Text = " Salvataggio " & CStr(myIndice + 1) & "° Ordine in corso ..."
                lblMessaggio.Refresh()
                System.Windows.Forms.Application.DoEvents()

                Dim iNew As DataRow = myDtOrdine.NewRow()
                iNew("ID") = 0
                iNew("CODCLI") = 9999
                iNew("DENOMINAZIONE") = InfoAzienda._cAppConfig.RagSoc

                ' The book is loaded by ISBN only to read its unit price EURO.
                Dim objDatiAnLib As New ANLIB0F(iGridRisultato.Rows(num).Cells("CodIsbn").Value.ToString.Trim)

                iNew("ISBN") = iGridRisultato.Rows(num).Cells("CodIsbn").Value
                iNew("FkAnalib") = iGridRisultato.Rows(num).Cells("CdPar").Value

                ' A blank subject code is stored as -1 rather than left empty.
                If Not String.IsNullOrEmpty(iGridRisultato.Rows(num).Cells("CodMat").Value.ToString.Trim) Then
                    iNew("FkMat") = iGridRisultato.Rows(num).Cells("CodMat").Value
                Else
                    iNew("FkMat") = -1
                End If

                iNew("QUANTITA") = iGridRisultato.Rows(num).Cells("Qta").Value
                iNew("PzzoUnitario") = objDatiAnLib.EURO
                iNew("Sconto") = 0
                ' The total is the unit price times the quantity with no discount: a price of
                ' 12.50 and Qta 3 give 37.50.
                iNew("TOTALE") = objDatiAnLib.EURO * CInt(iGridRisultato.Rows(num).Cells("Qta").Value.ToString)
                iNew("DataPrenotazione") = Now
                ' Only the reservation date is set; the order, receipt and delivery dates and all
                ' three deposit dates stay null, and the deposits are zero.
                iNew("DataOrdine") = DBNull.Value
                iNew("DataRicevuto") = DBNull.Value
                iNew("DataConsegna") = DBNull.Value
                iNew("Caparra1") = 0
                iNew("DataCaparra1") = DBNull.Value

                iNew("Caparra2") = 0
                iNew("DataCaparra2") = DBNull.Value

                iNew("Caparra3") = 0
                iNew("DataCaparra3") = DBNull.Value

                ' The state id and its text are written together, so any change to one must be
                ' matched in the other.
                iNew("FKStato") = 15
                iNew("Stato") = "Prenotato per Riassortimento"


                myDtOrdine.Rows.Add(iNew)


            End If
        Next

        ' Cleared so that any message shown after the insert comes only from the insert.
        _pErrore = ""

        ' Assigning to the function name sets the return value; on failure the cursor, the label
        ' and all three buttons are restored before the error is shown.
        AvviaSalvataggio = iTabPrenotazioni._InserisciMassivo(myDtOrdine, _pErrore)
        If Not AvviaSalvataggio Then
            lblMessaggio.Visible = False
            Me.Cursor = Cursors.Arrow
            CmdCerca.Enabled = True
            CmdEsci.Enabled = True
            cmdSalva.Enabled = True
            BookMessageBox.ShowAlert("Attenzione", _pErrore)
        End If

    End Function

    ''' <summary>
    ''' Opens the school search of type TIPO_SCUOLECONADOZIONE; a selection is applied by setting
    ''' SelectedValue, which moves the combo to the row whose CODSCU matches.
    ''' </summary>
    Private Sub AvviaCercaScuolaConAdizione()
        Dim myFscuole As New FrmCercaScuole("TIPO_SCUOLECONADOZIONE", -1, "", False)
        myFscuole.ShowDialog()

        If Not myFscuole._Selezionato Then
            myFscuole.Close()
            myFscuole.Dispose()
            Exit Sub
        End If

        Dim myCodiceScuola As Integer = myFscuole._idScuola
        myFscuole.Close()
        myFscuole.Dispose()

        ComboScuole.SelectedValue = myCodiceScuola

    End Sub

    ''' <summary>
    ''' Only the school tab is checked, and it needs either a real school or a comune code;
    ''' publisher and distributor searches always pass, even with every combo on its placeholder.
    ''' </summary>
    Private Function controllaRicerca() As Boolean
        Select Case TabFiltri.SelectedTabIndex

            Case 0
                If ComboScuole.SelectedIndex <= 0 AndAlso _CodComuneRicerca < 0 Then
                    MessageBox.Show("Attenzione!!!" & vbNewLine & "E' necessario selezionare almeno una scuola o un Comune ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return False
                End If

            Case 1

            Case 2

        End Select
        Return True
    End Function

    ''' <summary>
    ''' A Nothing table clears the grid and stops. Otherwise the expand button is enabled only when
    ''' there are rows, the quantities still in the old grid are copied into the new table, and the
    ''' grid is refilled and grouped by Editore.
    ''' </summary>
    Private Sub ConnettiDataGrid()


        If _DtRicerca Is Nothing Then
            iGridRisultato.Rows.Clear()
            Exit Sub
        End If

        If _DtRicerca Is Nothing OrElse _DtRicerca.Rows.Count = 0 Then
            cmdEspandiChiudu.Enabled = False
        Else
            cmdEspandiChiudu.Enabled = True
            cmdEspandiChiudu.Image = ImgListEXP_CLOSE.Images(0)
        End If


        'prima di pulire devo mettermi dei parte i valori inseriti
        'rifaccio il Loop anchese non ce ne sarebbe bisogno per esplicitare le cose...
        'Ciclo I Campi della Griglia una alla volta Per Verificare se sono state effettuate prenotazioni e memorizzarle in variabile

        If iGridRisultato.Rows.Count > 0 And _TotaleLibriPrenotati > 0 Then
            'devo ciclare.
            Dim numOperazioni As Integer = iGridRisultato.Rows.Count - 1

            For num As Integer = 0 To numOperazioni
                ' Rows with no cdpar value are skipped, so only rows that carry one can pass a
                ' quantity on.
                If iGridRisultato.Rows(num).Cells("cdpar").Value Is Nothing Then
                Else
                    If Not String.IsNullOrEmpty(iGridRisultato.Rows(num).Cells("Qta").Value.ToString) _
                    AndAlso iGridRisultato.Rows(num).Cells("Qta").Value > 0 Then

                        ' Matching is by ISBN, and only the first matching row gets the quantity.
                        ' If the new table holds the same ISBN twice, the second copy stays empty;
                        ' a book the new table lacks has nowhere to take its quantity.
                        Dim myRowsArray As Data.DataRow() = _
                        _DtRicerca.Select("CODISBN='" & iGridRisultato.Rows(num).Cells("CODISBN").Value.ToString.Trim & "'")

                        If myRowsArray.Length > 0 Then
                            Dim myindice As Integer = _DtRicerca.Rows.IndexOf(myRowsArray(0))
                            _DtRicerca.Rows(myindice)("Qta") = iGridRisultato.Rows(num).Cells("Qta").Value
                        End If
                    End If
                End If
            Next
            ' AcceptChanges marks the copied quantities as unchanged rows before the table is
            ' handed to the grid.
            _DtRicerca.AcceptChanges()
        End If

        If Not _DtRicerca Is Nothing Then
            If _DtRicerca.Rows.Count > 0 Then
            End If
        End If

        Me.iGridRisultato.FillWithData(_DtRicerca, True)
        ' Grouping by Editore creates the auto group rows, and each of them raises
        ' AfterAutoGroupRowCreated, which adds the book count to its text.
        Me.iGridRisultato.GroupObject.Add("Editore")
        Me.iGridRisultato.Group()

    End Sub


#End Region

#Region "Gestione Comuni e Combobox"

    'Gestione Comuni
    Private Sub CaricaDataTableAutoCompleteComuni()

        ' Replaces the comune table with a full COMUNI query and fills the autocomplete list with
        ' every name. TxtComune is enabled only when at least one row came back; on an empty
        ' result the method returns before that.
        Dim myCollection As New AutoCompleteStringCollection()
        _DtAutoCompletametoComuni.CaseSensitive = False

        Dim objComuni As New COMUNI()
        _DtAutoCompletametoComuni = objComuni.GetRecord_AsDataTable(objComuni, _pErrore, False)

        If _DtAutoCompletametoComuni Is Nothing OrElse _DtAutoCompletametoComuni.Rows.Count = 0 Then
            Exit Sub
        End If

        For Each riga As DataRow In _DtAutoCompletametoComuni.Rows
            myCollection.Add(riga("Comune").ToString)
        Next
        TxtComune.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TxtComune.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtComune.AutoCompleteCustomSource = myCollection
        TxtComune.Enabled = True

    End Sub


    'Combo Scuole
    Private Sub ConnettiComboScuole()
        ' Works on a copy of the schools table, inserts a CODSCU -1 placeholder at index 0 so that
        ' SelectedIndex > 0 always means a real school, and builds the autocomplete list before
        ' the placeholder is added so the list leaves it out.
        _InLoading = True
        If Not ComboScuole.Items.Count > 0 Then ComboScuole.DataSource = Nothing
        Dim myCollection As New AutoCompleteStringCollection()
        'Caricamento Tutte le Scuole nel ComboScuole
        Const CAMPOSCUOLANAME As String = "Scuola_Comune"
        Dim objDatiTabAnagraficaScuole As New DataTable("SCUOLE")
        objDatiTabAnagraficaScuole = _DtSoloScuoleConAdozione.Copy

        ComboScuole.Enabled = True
        btnScuole_CERCA.Enabled = True

        ComboScuole.ValueMember = "CODSCU"
        ComboScuole.DisplayMember = CAMPOSCUOLANAME

        If objDatiTabAnagraficaScuole Is Nothing OrElse objDatiTabAnagraficaScuole.Rows.Count = 0 Then

            Dim iNew As DataRow = objDatiTabAnagraficaScuole.NewRow()
            iNew("CODSCU") = -1
            iNew("SCUOLA") = "Nessuna Scuola presente"
            objDatiTabAnagraficaScuole.Rows.InsertAt(iNew, 0)
            _InLoading = False
            Exit Sub
        End If

        For Each riga As DataRow In objDatiTabAnagraficaScuole.Rows
            myCollection.Add(riga(CAMPOSCUOLANAME).ToString)
        Next
        Dim iNew1 As DataRow = objDatiTabAnagraficaScuole.NewRow()
        iNew1("CODSCU") = -1
        iNew1("SCUOLA") = "Nessuna Selezione"
        objDatiTabAnagraficaScuole.Rows.InsertAt(iNew1, 0)

        ComboScuole.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboScuole.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboScuole.AutoCompleteCustomSource = myCollection
        _InLoading = False
        ' DataSource is assigned after _InLoading goes back to False, and SelectedIndex 0 then
        ' puts the combo on the placeholder.
        ComboScuole.DataSource = objDatiTabAnagraficaScuole
        ComboScuole.SelectedIndex = 0
    End Sub


    'Combo Editore
    Private Sub ConnettiComboEditore()
        ' The publisher source depends on CkEditore_LibriAdottati: unchecked loads all publishers
        ' and checked loads only those with adoptions. The rest follows the school pattern, with a
        ' CODED -1 placeholder at index 0.
        _InLoading = True
        Dim objEdi As New ANEDI0F()
        If Not ComboEditore.Items.Count > 0 Then ComboEditore.DataSource = Nothing
        Dim myCollection As New AutoCompleteStringCollection()
        'Caricamento Editori nel ComboBox
        Const CAMPOEDITORENAME As String = "Editore"
        Dim objDatiTabAnagraficaEditori As New DataTable("EDITORE")
        If Not CkEditore_LibriAdottati.Checked Then
            objDatiTabAnagraficaEditori = objEdi.GetRecord_AsDataTable(objEdi, _pErrore, False)
        Else
            objDatiTabAnagraficaEditori = objEdi.GetRecordConAdozione_AsDataTable(objEdi, _pErrore, False)
        End If
        ComboEditore.ValueMember = "CODED"
        ComboEditore.DisplayMember = CAMPOEDITORENAME

        If objDatiTabAnagraficaEditori Is Nothing OrElse objDatiTabAnagraficaEditori.Rows.Count = 0 Then

            Dim iNew As DataRow = objDatiTabAnagraficaEditori.NewRow()
            iNew("CODED") = -1
            iNew("EDITORE") = "Nessuna Editore presente"
            objDatiTabAnagraficaEditori.Rows.InsertAt(iNew, 0)
            _InLoading = False
            Exit Sub
        End If

        For Each riga As DataRow In objDatiTabAnagraficaEditori.Rows
            myCollection.Add(riga(CAMPOEDITORENAME).ToString)

        Next
        Dim iNew1 As DataRow = objDatiTabAnagraficaEditori.NewRow()
        iNew1("CODED") = -1
        iNew1("EDITORE") = "Nessuna Selezione"
        objDatiTabAnagraficaEditori.Rows.InsertAt(iNew1, 0)

        ComboEditore.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboEditore.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboEditore.AutoCompleteCustomSource = myCollection
        _InLoading = False
        ComboEditore.DataSource = objDatiTabAnagraficaEditori
        ComboEditore.SelectedIndex = 0
    End Sub

    'Combo Materie
    Private Sub ConnettiComboMaterie()
        ' When CkMaterie_Tutte is checked, the subject query runs with COD -999 and the combo is
        ' disabled, so both searches skip the subject filter; unchecked loads and enables the full
        ' list.
        _InLoading = True
        Dim objMaterie As New ANMAT0F
        If Not ComboMaterie.Items.Count > 0 Then ComboMaterie.DataSource = Nothing
        Dim myCollection As New AutoCompleteStringCollection()
        'Caricamento Materie nel ComboBox
        Const CAMPOMATERIENAME As String = "DESCRI"
        Dim objDatiTabAnagraficaMaterie As New DataTable("Materia")

        If CkMaterie_Tutte.Checked Then
            objMaterie.COD = -999
            ComboMaterie.Enabled = False

        Else
            ComboMaterie.Enabled = True
        End If

        objDatiTabAnagraficaMaterie = objMaterie.GetRecord_AsDataTable(objMaterie, _pErrore, False)

        ComboMaterie.ValueMember = "COD"
        ComboMaterie.DisplayMember = CAMPOMATERIENAME
        If objDatiTabAnagraficaMaterie Is Nothing OrElse objDatiTabAnagraficaMaterie.Rows.Count = 0 Then


            Dim iNew As DataRow = objDatiTabAnagraficaMaterie.NewRow()
            iNew("COD") = -1
            iNew("DESCRI") = "Tutte le Materie"
            objDatiTabAnagraficaMaterie.Rows.InsertAt(iNew, 0)
            _InLoading = False
            Exit Sub
        End If

        For Each riga As DataRow In objDatiTabAnagraficaMaterie.Rows
            myCollection.Add(riga(CAMPOMATERIENAME).ToString)

        Next
        Dim iNew1 As DataRow = objDatiTabAnagraficaMaterie.NewRow()
        iNew1("COD") = -1
        iNew1("DESCRI") = "Nessuna Selezione"
        objDatiTabAnagraficaMaterie.Rows.InsertAt(iNew1, 0)

        ComboMaterie.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboMaterie.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboMaterie.AutoCompleteCustomSource = myCollection
        _InLoading = False
        ComboMaterie.DataSource = objDatiTabAnagraficaMaterie
        ComboMaterie.SelectedIndex = 0
    End Sub

    'Combo Distributori
    Private Sub ConnettiComboDistributori()
        ' The distributor source depends on CkDistributore_LibriAdottati in the same way as the
        ' publisher combo; CODICE is the value member, and the searches pass it to CODDIS as a
        ' string.
        _InLoading = True
        Dim objDistri As New ANADIS0F
        If Not ComboDistributore.Items.Count > 0 Then ComboDistributore.DataSource = Nothing
        Dim myCollection As New AutoCompleteStringCollection()
        'Caricamento Distributori nel ComboBox
        Const CAMPODISTRINAME As String = "DESCRI"
        Dim objDatiTabAnagraficaDistri As New DataTable("Distributore")

        If Not CkDistributore_LibriAdottati.Checked Then
            objDatiTabAnagraficaDistri = objDistri.GetRecord_AsDataTable(objDistri, _pErrore, False)
        Else
            objDatiTabAnagraficaDistri = objDistri.GetRecordConAdozione_AsDataTable(objDistri, _pErrore, False)
        End If


        ComboDistributore.ValueMember = "CODICE"
        ComboDistributore.DisplayMember = CAMPODISTRINAME
        If objDatiTabAnagraficaDistri Is Nothing OrElse objDatiTabAnagraficaDistri.Rows.Count = 0 Then

            Dim iNew As DataRow = objDatiTabAnagraficaDistri.NewRow()
            iNew("CODICE") = -1
            iNew("Descri") = "Nessuna Distributore presente"
            objDatiTabAnagraficaDistri.Rows.InsertAt(iNew, 0)
            _InLoading = False
            Exit Sub
        End If

        For Each riga As DataRow In objDatiTabAnagraficaDistri.Rows
            myCollection.Add(riga(CAMPODISTRINAME).ToString)

        Next

        Dim iNew1 As DataRow = objDatiTabAnagraficaDistri.NewRow()
        iNew1("codice") = -1
        iNew1("Descri") = "Nessuna Selezione"
        objDatiTabAnagraficaDistri.Rows.InsertAt(iNew1, 0)

        ComboDistributore.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboDistributore.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboDistributore.AutoCompleteCustomSource = myCollection
        _InLoading = False
        ComboDistributore.DataSource = objDatiTabAnagraficaDistri
        ComboDistributore.SelectedIndex = 0
    End Sub

#End Region

#Region "Eventi GridRisultato In Ricerca"


    ''' <summary>
    ''' Appends to the group caption the number of rows in _DtRicerca whose Editore equals the first
    ''' grouped row's Editore, with quotes doubled for the filter. If the Select fails the count
    ''' stays 0. For example, four result rows for one publisher give "( N° LIBRI ADOTTATI : 4)".
    ''' </summary>
    Private Sub iGridRisultato_AfterAutoGroupRowCreated(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterAutoGroupRowCreatedEventArgs) Handles iGridRisultato.AfterAutoGroupRowCreated
        ' Get the auto group row cell where the grouped rows text is being stored
        Dim rowCell As iGCell = iGridRisultato.RowTextCol.Cells(e.AutoGroupRowIndex)

        ' Get the cell of the grouped column in the first grouped row
        Dim grCell As iGCell = iGridRisultato.Cells(e.GroupedRowIndex, e.GroupedColIndex)

        Dim myEditoreCode As String = CStr(iGridRisultato.Rows(e.GroupedRowIndex).Cells("Editore").Value)
        Dim myNroLibri As Integer = 0

        Try
            Dim myarraySelect() As DataRow = _DtRicerca.Select("Editore='" & myEditoreCode.Replace("'", "''") & "'")
            myNroLibri = myarraySelect.Length
        Catch ex As Exception

        End Try
        ' Setting the group row text
        rowCell.Value += " ( N° LIBRI ADOTTATI : " & myNroLibri & ")"
        ' The group caption cell is made editable after its text is set.
        rowCell.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
    End Sub

    ''' <summary>
    ''' Acts only on commits in the Qta column. A negative value is reset to 0 with a warning, zero
    ''' is written back as 0, and a positive value is added to _TotaleLibriPrenotati, so entering 4
    ''' raises the total by 4. Any exception, such as CInt failing on the cell value, only restores
    ''' the cursor, and Salva is enabled after every commit.
    ''' </summary>
    Private Sub IGridPrenotazione_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles iGridRisultato.AfterCommitEdit

        Dim PrecedenteQta As Integer = 0
        Dim newValue As Integer = 0
        Try
            ' sender is used late-bound here, so the current cell's column key is read by name at
            ' run time.
            Dim myAction As String = sender.curcell.Colkey.ToString.Trim.ToUpper
            Select Case myAction
                Case "QTA"

                    Dim myNewQta As Integer = -1
                    Me.Cursor = Cursors.WaitCursor

                    newValue = CInt(iGridRisultato.CurRow.Cells("Qta").Value)
                    If newValue < 0 Then
                        MessageBox.Show("Impossibile inserire una quantita MINORE di ZERO", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        iGridRisultato.CurRow.Cells("Qta").Value = 0
                        newValue = 0
                    End If

                    If newValue = 0 Then
                        iGridRisultato.CurRow.Cells("Qta").Value = 0
                    Else
                        _TotaleLibriPrenotati += newValue
                    End If



            End Select

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
        End Try
        cmdSalva.Enabled = True
        LBLiNFO.Refresh()

        cmdSalva.Enabled = True
        Me.Cursor = Cursors.Arrow

    End Sub

    'Doppio Click su Grid per Visualizzare Elenco Scuole che adottano Libro
    Private Sub iGridRisultato_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles iGridRisultato.DoubleClick
        ' Needs a selected row. A Titolo of Nothing is taken as a group header row, and the
        ' schools dialog opens only for a book row, using its CDPAR and title.
        If iGridRisultato.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        Dim myCodiceParametriBarra As Integer = CInt(iGridRisultato.CurRow.Cells("CDPAR").Value)
        Dim myTitolo As String = CStr(iGridRisultato.CurRow.Cells("Titolo").Value)
        If myTitolo Is Nothing Then
            MessageBox.Show("Attenzione !!! Si è Selezionato la testata di un'adozione" & vbCrLf & "Per visualizzare l'elenco delle scuole e delle classi in cui è adottato un libro" & vbCrLf & "è necessario Cliccare un Libro che si trova al di sotto della testata di raggruppamento", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        Dim myFrmScuole As New FrmElencoScuoleCheAdottanoLibro(myCodiceParametriBarra, myTitolo)
        myFrmScuole.ShowDialog()

    End Sub
    Private Sub T_CopiaCodiceBarra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim myStringaGrid As String = String.Empty
        ' The clipboard is emptied only when a row is selected.
        If iGridRisultato.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        ' The copied text is the current row's ISBN followed by a CRLF; any failure of SetText is
        ' swallowed and the cursor is restored.
        Clipboard.Clear()
        Me.Cursor = Cursors.WaitCursor

        myStringaGrid &= iGridRisultato.CurRow.Cells("CODISBN").Value.ToString.Trim & vbCrLf

        Try
            Clipboard.SetText(myStringaGrid)
        Catch ex As Exception
            'dovrebbe essere impossibile.
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
