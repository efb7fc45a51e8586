' A Windows Forms dialog that either adds a new book record or edits an existing one, depending on
' the code passed to the constructor, where a negative code means a new book. The constructor
' loads four lookup tables and binds each to a combo with a placeholder row of code -1 on top.
' Load then either selects those placeholders or fills the fields from the stored record through
' PopolaCampi. Saving runs ControllaValidita, then Inserisci or Modifica, and stores the outcome
' in _Esito before hiding the form, so the caller reads _Esito once the dialog is hidden.
Imports dbutility.CalriRia.Database

Public Class FrmAddLibro

    ''' <summary>
    ''' Result flag read by the caller. It is True only after a save in which the data-layer call
    ''' left _pErrore empty, and it is set to False when the user leaves through Esci.
    ''' </summary>
    Public _Esito As Boolean = False


    ''' <summary>
    ''' Mapping instances that are used here only to fetch the lookup tables bound to the four
    ''' combos.
    ''' </summary>
    Private _cMateria As New Mapping.ANMAT0F
    Private _cEditori As New Mapping.ANEDI0F
    Private _cCollana As New Mapping.DIZ_COLLANA
    Private _cTipoScuola As New Mapping.DIZ_TIPOSCUOLE

    ''' <summary>
    ''' DataSources of the four lookup combos. The Connetti methods add a row with code -1 at
    ''' position 0 of each table.
    ''' </summary>
    Private _DtMatere, _DtEditori, _DtCollana, _DtTipoScuola As DataTable


    ''' <summary>
    ''' Code of the book being edited. A value below 0 selects insert mode in Load,
    ''' ControllaValidita and cmdSalva_Click.
    ''' </summary>
    Private _CDPar As Integer = -1


    ''' <summary>
    ''' The tables are loaded and bound before the Load event runs, so the combos already hold rows
    ''' when Load selects index 0 or PopolaCampi sets SelectedValue.
    ''' </summary>
    Public Sub New(ByVal iCdPar As Integer)
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _DtEditori = _cEditori.GetRecord_AsDataTable(_cEditori, _pErrore, False)
        _DtMatere = _cMateria.GetRecord_AsDataTable(_cMateria, _pErrore, False)
        _DtCollana = _cCollana.GetRecord_AsDataTable(_cCollana, _pErrore, False)
        _DtTipoScuola = _cTipoScuola.GetRecord_AsDataTable(_cTipoScuola, _pErrore, False)

        ConnettiComboEditore()
        ConnettiComboMaterie()
        ConnettiTipoCollana()
        ConnettiTipoScuola()

        ' The code is stored after binding but still before Load, which is the first place that
        ' reads it.
        _CDPar = iCdPar

    End Sub

    Private Sub FrmAddLibro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In insert mode, index 0 of each bound combo is the placeholder row with code -1, which
        ' Inserisci turns into its default values.
        If _CDPar < 0 Then
            Me.Text = " Inserimento Nuovo Libro "
            cmbEditore.SelectedIndex = 0
            CmbMateria.SelectedIndex = 0
            cmbCollana.SelectedIndex = 0
            CmbtipoScuola.SelectedIndex = 0
            cmbEsaurito.SelectedIndex = 0
            cmbVariato.SelectedIndex = 0
        Else
            Me.Text = " Modifica Libro "
            PopolaCampi()
        End If
    End Sub

    Private Sub FrmAddLibro_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus is set in Shown rather than Load because a control can only take focus once the
        ' form is visible.
        TxtAutore.Focus()
    End Sub

    ''' <summary>
    ''' Loads the record by _CDPar and copies it into the controls. Blank collana and school-type
    ''' codes are replaced by the same defaults that Inserisci and Modifica write when the
    ''' placeholder is chosen, so a saved record reloads onto matching values.
    ''' </summary>
    Private Sub PopolaCampi()
        Dim cLib As New Mapping.ANLIB0F(_CDPar)
        TxtAutore.Text = cLib.AUTORE
        txtIsbn.Text = cLib.CODISBN
        TxtTitolo.Text = cLib.TITOLO

        If cLib.TIPLIB.Trim.Length = 0 Then cLib.TIPLIB = "10"
        If cLib.TIPSCU.Trim.Length = 0 Then cLib.TIPSCU = "-"

        ' CInt on TIPLIB needs a numeric code. The two dictionary lookups supply the Codice values
        ' that select the matching combo rows.
        Dim cCollana As New Mapping.DIZ_COLLANA(CInt(cLib.TIPLIB), _pErrore)
        Dim cTipoScuola As New Mapping.DIZ_TIPOSCUOLE(cLib.TIPSCU, _pErrore)

        cmbEditore.SelectedValue = cLib.CODED
        CmbMateria.SelectedValue = cLib.CODMAT
        cmbCollana.SelectedValue = cCollana.Codice
        CmbtipoScuola.SelectedValue = cTipoScuola.Codice


        ' The first letter of ESAURITO picks the combo entry: "E" selects index 1 and "F" selects
        ' index 2. Any other letter leaves cmbEsaurito as it is.
        If cLib.ESAURITO.Trim.Length > 0 Then
            If cLib.ESAURITO.StartsWith("E") Then
                cmbEsaurito.SelectedIndex = 1
            ElseIf cLib.ESAURITO.StartsWith("F") Then
                cmbEsaurito.SelectedIndex = 2
            End If
        End If

        ' Characters after the first letter hold the edition year. For example, "E5" becomes 2005
        ' and "F12" becomes 2012. A single letter means there is no edition, and values longer
        ' than three characters set nothing.
        If cLib.ESAURITO.Trim.Length > 0 Then
            Select Case cLib.ESAURITO.Trim.Length
                Case 1
                    'Nn esiste l'ediz
                Case 2
                    iEdizione.Value = CInt("200" & cLib.ESAURITO.Substring(1, 1))

                Case 3
                    iEdizione.Value = CInt("20" & cLib.ESAURITO.Substring(1, 2))
            End Select
        End If


        IPg1.Value = cLib.PAGINE
        iPg2.Value = cLib.PAGINE1
        DPrezzo.Value = cLib.EURO
        ' NOVITA is read after ESAURITO, so a non-blank NOVITA such as "2010" overrides the year
        ' taken from "E05".
        If cLib.NOVITA.Trim.Length > 0 Then iEdizione.Value = CInt(cLib.NOVITA)


        Cl1.Checked = cLib.CL1
        Cl2.Checked = cLib.CL2
        Cl3.Checked = cLib.CL3
        Cl4.Checked = cLib.CL4
        Cl5.Checked = cLib.CL5

    End Sub
    ''' <summary>
    ''' The autocomplete list is filled from the loaded rows only. The placeholder row is inserted
    ''' afterwards, so its text is never suggested. An empty or missing table gets a single "Nessuna
    ''' Editore presente" row and no autocomplete.
    ''' </summary>
    Private Sub ConnettiComboEditore()
        ' The DataSource is cleared only when the combo has no items. DataSource is assigned last,
        ' after ValueMember and DisplayMember.
        If cmbEditore.Items.Count <= 0 Then cmbEditore.DataSource = Nothing

        Dim autoListEditore As New AutoCompleteStringCollection
        cmbEditore.ValueMember = "CODED"
        cmbEditore.DisplayMember = "EDITORE"

        If _DtEditori Is Nothing OrElse _DtEditori.Rows.Count = 0 Then
            If _DtEditori Is Nothing Then
                ' When the query returned no table, a two-column table is built so that the
                ' placeholder row and the member names still resolve.
                _DtEditori = New DataTable
                _DtEditori.Columns.Add("CODED", GetType(Integer))
                _DtEditori.Columns.Add("EDITORE", GetType(String))
            End If

            Dim dr_ As DataRow = _DtEditori.NewRow
            dr_("CODED") = -1
            dr_("EDITORE") = "Nessuna Editore presente"
            ' Inserting at position 0 makes the placeholder the item that SelectedIndex 0 selects
            ' in Load.
            _DtEditori.Rows.InsertAt(dr_, 0)
        Else

            For Each dr As DataRow In _DtEditori.Rows
                autoListEditore.Add(dr("EDITORE").ToString)
            Next

            Dim dr_ As DataRow = _DtEditori.NewRow
            dr_("CODED") = -1
            dr_("EDITORE") = "Nessuna Selezione"
            _DtEditori.Rows.InsertAt(dr_, 0)

            cmbEditore.AutoCompleteMode = AutoCompleteMode.Suggest
            cmbEditore.AutoCompleteSource = AutoCompleteSource.CustomSource
            cmbEditore.AutoCompleteCustomSource = autoListEditore
        End If
        cmbEditore.DataSource = _DtEditori

    End Sub
    ''' <summary>
    ''' Uses the same pattern as ConnettiComboEditore, with the COD and DESCRI columns.
    ''' </summary>
    Private Sub ConnettiComboMaterie()
        If CmbMateria.Items.Count <= 0 Then CmbMateria.DataSource = Nothing

        Dim autoListMateria As New AutoCompleteStringCollection
        CmbMateria.ValueMember = "COD"
        CmbMateria.DisplayMember = "DESCRI"

        If _DtMatere Is Nothing OrElse _DtMatere.Rows.Count = 0 Then
            If _DtMatere Is Nothing Then
                _DtMatere = New DataTable
                _DtMatere.Columns.Add("COD", GetType(Integer))
                _DtMatere.Columns.Add("DESCRI", GetType(String))
            End If

            Dim dr_ As DataRow = _DtMatere.NewRow
            dr_("COD") = -1
            dr_("DESCRI") = "Nessuna Materia presente"
            _DtMatere.Rows.InsertAt(dr_, 0)

        Else
            For Each dr As DataRow In _DtMatere.Rows
                autoListMateria.Add(dr("DESCRI").ToString)
            Next
            Dim dr_ As DataRow = _DtMatere.NewRow
            dr_("COD") = -1
            dr_("DESCRI") = "Nessuna Selezione"
            _DtMatere.Rows.InsertAt(dr_, 0)

            CmbMateria.AutoCompleteMode = AutoCompleteMode.Suggest
            CmbMateria.AutoCompleteSource = AutoCompleteSource.CustomSource
            CmbMateria.AutoCompleteCustomSource = autoListMateria

        End If
        CmbMateria.DataSource = _DtMatere

    End Sub
    ''' <summary>
    ''' Uses the same pattern with the CODICE and DESCRIZIONE columns, but DataSource is assigned
    ''' inside each branch.
    ''' </summary>
    Private Sub ConnettiTipoCollana()
        If cmbCollana.Items.Count <= 0 Then cmbCollana.DataSource = Nothing

        Dim autoListcollana As New AutoCompleteStringCollection
        cmbCollana.ValueMember = "CODICE"
        cmbCollana.DisplayMember = "DESCRIZIONE"

        If _DtCollana Is Nothing OrElse _DtCollana.Rows.Count = 0 Then
            If _DtCollana Is Nothing Then
                _DtCollana = New DataTable
                _DtCollana.Columns.Add("CODICE", GetType(Integer))
                _DtCollana.Columns.Add("DESCRIZIONE", GetType(String))
            End If

            Dim dr_ As DataRow = _DtCollana.NewRow
            dr_("CODICE") = -1
            dr_("DESCRIZIONE") = "Nessuna Collana presente"
            _DtCollana.Rows.InsertAt(dr_, 0)
            cmbCollana.DataSource = _DtCollana

        Else
            For Each dr As DataRow In _DtCollana.Rows
                autoListcollana.Add(dr("DESCRIZIONE").ToString)
            Next
            Dim dr_ As DataRow = _DtCollana.NewRow
            dr_("CODICE") = -1
            dr_("DESCRIZIONE") = "Nessuna Selezione"
            _DtCollana.Rows.InsertAt(dr_, 0)

            cmbCollana.AutoCompleteMode = AutoCompleteMode.Suggest
            cmbCollana.AutoCompleteSource = AutoCompleteSource.CustomSource
            cmbCollana.AutoCompleteCustomSource = autoListcollana

            cmbCollana.DataSource = _DtCollana
        End If

    End Sub
    ''' <summary>
    ''' When the table is built here, CODICE is a String column, so the placeholder's -1 is stored
    ''' as "-1". That value matches the string comparisons in Inserisci and Modifica.
    ''' </summary>
    Private Sub ConnettiTipoScuola()
        If CmbtipoScuola.Items.Count <= 0 Then CmbtipoScuola.DataSource = Nothing

        Dim autoListtipoScuola As New AutoCompleteStringCollection
        CmbtipoScuola.ValueMember = "CODICE"
        CmbtipoScuola.DisplayMember = "DESCRIZIONE"

        If _DtTipoScuola Is Nothing OrElse _DtTipoScuola.Rows.Count = 0 Then
            If _DtTipoScuola Is Nothing Then
                _DtTipoScuola = New DataTable
                _DtTipoScuola.Columns.Add("CODICE", GetType(String))
                _DtTipoScuola.Columns.Add("DESCRIZIONE", GetType(String))
            End If

            Dim dr_ As DataRow = _DtTipoScuola.NewRow
            dr_("CODICE") = -1
            dr_("DESCRIZIONE") = "Nessuna Collana presente"
            _DtTipoScuola.Rows.InsertAt(dr_, 0)
            CmbtipoScuola.DataSource = _DtTipoScuola

        Else
            For Each dr As DataRow In _DtTipoScuola.Rows
                autoListtipoScuola.Add(dr("DESCRIZIONE").ToString)
            Next
            Dim dr_ As DataRow = _DtTipoScuola.NewRow
            dr_("CODICE") = -1
            dr_("DESCRIZIONE") = "Nessuna Selezione"
            _DtTipoScuola.Rows.InsertAt(dr_, 0)

            CmbtipoScuola.AutoCompleteMode = AutoCompleteMode.Suggest
            CmbtipoScuola.AutoCompleteSource = AutoCompleteSource.CustomSource
            CmbtipoScuola.AutoCompleteCustomSource = autoListtipoScuola

            CmbtipoScuola.DataSource = _DtTipoScuola
        End If

    End Sub
    ''' <summary>
    ''' Builds a one-row table from the schema that GetSchema supplies, fills every column from the
    ''' controls or a fixed value, and passes it to _InsertMassivo. Success means _pErrore is empty
    ''' after that call.
    ''' </summary>
    Private Function Inserisci() As Boolean
        Dim cLib As New Mapping.ANLIB0F
        Dim QLib As New Query.ANLIB0F

        Dim dt As New DataTable("Libro")
        cLib.GetSchema(dt, _pErrore)

        Dim dr As DataRow = dt.NewRow

        ' The placeholder code -1 becomes collana "10", the same default that PopolaCampi applies
        ' to a blank TIPLIB.
        If cmbCollana.SelectedValue = -1 Then
            dr("TIPLIB") = "10"
        Else
            dr("TIPLIB") = cmbCollana.SelectedValue
        End If

        If CmbtipoScuola.SelectedValue = "-1" Then
            dr("TIPSCU") = "-"
        Else
            dr("TIPSCU") = CmbtipoScuola.SelectedValue
        End If

        dr("UTENTE") = ""
        dr("ANN") = ""


        Dim MaxCdPar As Integer = 0
        ' The new record code is one above the current maximum. For example, a maximum of 250
        ' gives CDPAR 251.
        QLib.GetMaxCODICE(MaxCdPar, _pErrore)
        dr("CDPAR") = MaxCdPar + 1
        dr("CODAGG") = 0

        dr("AUTORE") = TxtAutore.Text.Trim.ToUpper
        dr("TITOLO") = TxtTitolo.Text.Trim.ToUpper
        dr("VOLUME") = ""
        dr("CODMAT") = CmbMateria.SelectedValue   '  si ottine dalla tabella delle materie
        dr("CODED") = cmbEditore.SelectedValue
        dr("CODLIB") = ""
        dr("CODDIS") = ""
        dr("CODBAR") = ""

        dr("CODISBN") = txtIsbn.Text.Trim.ToUpper
        dr("CODROM") = ""
        dr("PREZZO") = 0

        dr("EURO") = DPrezzo.Value

        dr("DATA") = DBNull.Value
        dr("VARIATO") = cmbVariato.SelectedValue
        dr("CONTROLLO") = ""

        'Non ancora usati
        If CmbtipoScuola.SelectedValue <> "-1" Then dr("TIPSCU") = CmbtipoScuola.SelectedItem("CODICE")
        dr("TIPSCU1") = ""
        dr("TIPSCU2") = ""
        dr("TIPSCU3") = ""


        ' The class flags are stored as 1 or 0 in the row, whereas Modifica assigns Booleans to
        ' the mapping properties.
        If Cl1.Checked = True Then
            dr("CL1") = 1
        Else
            dr("CL1") = 0
        End If

        If Cl2.Checked = True Then
            dr("CL2") = 1
        Else
            dr("CL2") = 0
        End If

        If Cl3.Checked = True Then
            dr("CL3") = 1
        Else
            dr("CL3") = 0
        End If

        If Cl4.Checked = True Then
            dr("CL4") = 1
        Else
            dr("CL4") = 0
        End If

        If Cl5.Checked = True Then
            dr("CL5") = 1
        Else
            dr("CL5") = 0
        End If

        dr("PAGINE") = IPg1.Value
        dr("PAGINE1") = iPg2.Value

        ' Only years after 1990 are stored in NOVITA. For example, 2012 gives "2012" and 1985
        ' gives "". PopolaCampi reads NOVITA back into iEdizione.
        If iEdizione.Value > 1990 Then
            dr("NOVITA") = CStr(iEdizione.Value)
        Else
            dr("NOVITA") = ""
        End If
        dr("SCONTO") = 0
        dr("ALIVA") = ""
        ' ESAURITO comes from the late-bound value of the selected item, so cmbEsaurito needs a
        ' selection here.
        dr("ESAURITO") = cmbEsaurito.SelectedItem.value.ToString

        dr("ADOZ") = 0
        dr("DATPRE") = DBNull.Value
        dr("SCORTA") = 0
        dr("RIORDI") = 0
        dr("UBICAZ") = ""
        dr("ESPORT") = 0

        dt.Rows.Add(dr)
        ' _pErrore is cleared just before the insert, so only errors from _InsertMassivo decide
        ' the result.
        _pErrore = ""
        cLib._InsertMassivo(dt, _pErrore)
        Return String.IsNullOrEmpty(_pErrore)
    End Function
    ''' <summary>
    ''' Reloads the stored record by _CDPar and overwrites only the editable fields and a few fixed
    ''' ones. Columns not assigned here, such as UTENTE or CODAGG, keep their stored values when
    ''' _Modifica writes the record.
    ''' </summary>
    Private Function Modifica() As Boolean


        Dim cLib As New Mapping.ANLIB0F(_CDPar)

        If cmbCollana.SelectedValue = -1 Then
            cLib.TIPLIB = "10"
        Else
            cLib.TIPLIB = CType(cmbCollana.SelectedValue, String)
        End If

        If CmbtipoScuola.SelectedValue = "-1" Then
            cLib.TIPSCU = "-"
        Else
            cLib.TIPSCU = CType(CmbtipoScuola.SelectedValue, String)
        End If


        cLib.AUTORE = TxtAutore.Text.Trim.ToUpper
        cLib.TITOLO = TxtTitolo.Text.Trim.ToUpper
        cLib.CODMAT = CInt(CmbMateria.SelectedValue)  '  si ottine dalla tabella delle materie
        cLib.CODED = CInt(cmbEditore.SelectedValue)

        cLib.CODISBN = txtIsbn.Text.Trim.ToUpper

        cLib.EURO = DPrezzo.Value

        cLib.VARIATO = CType(cmbVariato.SelectedValue, String)
        ' VARIATO is Nothing when cmbVariato has no selected value, so "" is stored instead.
        If cLib.VARIATO Is Nothing Then
            cLib.VARIATO = ""
        End If
        'Non ancora usati
        If CmbtipoScuola.SelectedItem Is Nothing Then
            ' With no school type selected, TIPSCU is saved blank, and PopolaCampi later reads a
            ' blank value as "-".
            cLib.TIPSCU = ""
        ElseIf CmbtipoScuola.SelectedValue <> "-1" Then
            cLib.TIPSCU = CType(CmbtipoScuola.SelectedItem("CODICE"), String)
        End If


        If Cl1.Checked = True Then
            cLib.CL1 = True
        Else
            cLib.CL1 = False
        End If

        If Cl2.Checked = True Then
            cLib.CL2 = True
        Else
            cLib.CL2 = False
        End If

        If Cl3.Checked = True Then
            cLib.CL3 = True
        Else
            cLib.CL3 = False
        End If

        If Cl4.Checked = True Then
            cLib.CL4 = True
        Else
            cLib.CL4 = False
        End If

        If Cl5.Checked = True Then
            cLib.CL5 = True
        Else
            cLib.CL5 = False
        End If

        cLib.PAGINE = IPg1.Value
        cLib.PAGINE1 = iPg2.Value

        ' Uses the same rule as Inserisci: only years above 1990 are kept in NOVITA.
        If iEdizione.Value > 1990 Then
            cLib.NOVITA = CStr(iEdizione.Value)
        Else
            cLib.NOVITA = ""
        End If

        ' These stock and discount fields are reset on every edit, whatever they held before.
        cLib.SCONTO = 0
        cLib.ALIVA = ""
        ' When no item is selected, the ESAURITO value loaded from the record is kept.
        If cmbEsaurito.SelectedItem IsNot Nothing Then
            cLib.ESAURITO = cmbEsaurito.SelectedItem.value.ToString
        End If
        cLib.SCORTA = 0
        cLib.RIORDI = 0
        cLib.UBICAZ = ""
        cLib.ESPORT = False

        _pErrore = ""
        ' The result comes from whether _Modifica left _pErrore empty, because _pErrore was
        ' cleared just before the call.
        cLib._Modifica(cLib, _pErrore)
        Return String.IsNullOrEmpty(_pErrore)
    End Function

    ''' <summary>
    ''' Requires a trimmed ISBN of at least 13 characters; longer values pass. The duplicate check
    ''' against the in-memory pLibri table runs only in insert mode.
    ''' </summary>
    Private Function ControllaValidita() As Boolean


        If txtIsbn.Text.Trim.Length < 13 Then
            MessageBox.Show("Attenzione " & ControlChars.NewLine & "Il Codice Isbn inserito è minore di 13 caratteri" & ControlChars.NewLine & "Controllare l'immissione del dato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtIsbn.Focus()
            Return False
        End If

        If _CDPar < 0 Then

            Dim dv As DataView = PublicDataTable.pLibri.DefaultView
            ' Single quotes are doubled so an ISBN containing one cannot break the RowFilter
            ' expression.
            ' The filter is set on the DefaultView of the shared pLibri table, not on a new view.
            dv.RowFilter = " CODISBN='" & txtIsbn.Text.Trim.Replace("'", "''") & "'"

            If dv.Count > 0 Then
                ' The message names the title of the first matching row in the filtered view.
                MessageBox.Show("Attenzione " & ControlChars.NewLine & "Il Codice ISBN " & txtIsbn.Text & " Corrisponde al Libro " & ControlChars.NewLine & dv(0).Row("Titolo").ToString & " già prensente in archivio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Answering No keeps the dialog open. Hide is used instead of Close, so the caller can still
    ''' read _Esito from the form object.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Dim Risposta As DialogResult = MessageBox.Show("Si sta abbandonando la maschera senza salvare " & ControlChars.NewLine & "Continuare ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Risposta = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        _Esito = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Failed validation keeps the form open and leaves _Esito unchanged. Once validation passes,
    ''' the form hides whether or not the save succeeded, and the caller tells the two apart through
    ''' _Esito.
    ''' </summary>
    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        If ControllaValidita() = False Then
            Exit Sub
        End If
        If _CDPar < 0 Then
            _Esito = Inserisci()
            Me.Hide()
        Else
            _Esito = Modifica()
            Me.Hide()
        End If


    End Sub
End Class
