' Lets the user pick a school that has adoptions and one of its classes, then loads that class's
' adopted books into an iGrid where rows can be checked for purchase. The constructor loads the
' school list once; Load binds the school combo; choosing a school fills the class combo; the
' search button validates both combos, runs the query and hands the result to ElaboraAdozioni.
' ElaboraAdozioni lays out the grid, colours rows, computes totals and subtotals, and pre-checks
' rows. Saving copies the checked rows into _oSetLibriSel and hides the form, while the exit
' buttons clear it first. _InLoading is shared by these steps so that events raised while combos
' or the grid are being filled do nothing.
Imports dbutility
Imports dbutility.CalriRia.Database
Imports TenTec.Windows.iGridLib

Public Class FrmCercaLibriSoloAdozione

    ''' <summary>
    ''' True while combos or the grid are being filled or focused in code; the school combo handler,
    ''' grid Enter and ElaboraAdozioni return at once while it is set.
    ''' </summary>
    Private _InLoading As Boolean = True

    ''' <summary>
    ''' Schools that have adoptions, loaded once in the constructor; ConnettiComboScuole binds a
    ''' copy of it so this original never receives the placeholder row.
    ''' </summary>
    Private _DtSoloScuoleConAdozione As DataTable
    ''' <summary>
    ''' Result of the last search, with an extra boolean SEL column; ElaboraAdozioni refills the
    ''' grid from it each time the recommended-books mode changes.
    ''' </summary>
    Private _DtRicerca As DataTable
    Private _DtAdozioni As New DataTable
    ''' <summary>
    ''' Classes of the selected school, replaced on each school change;
    ''' AvviaRicercaPerTabellaAdozioni reads row 0 from it when the class combo holds a single
    ''' entry.
    ''' </summary>
    Private _DtSpecializzazoni As New DataTable("SPE")

    ''' <summary>
    ''' When True, books marked "C" (recommended) count toward the to-buy totals and are checked
    ''' like any other row; when False they are left unchecked by the select buttons.
    ''' </summary>
    Private _FlagIncludiConsigliati As Boolean = False


    ''' <summary>
    ''' Output of the form: the checked books, filled by ValidaSelezione; set to Nothing by both
    ''' exit buttons, so Nothing after the form hides means no selection was confirmed.
    ''' </summary>
    Public _oSetLibriSel() As Strutture.Prenotazioni.Ricerca = Nothing

#Region " Procedure Caricamento Iniziale "
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The school list is read here, before Load, so it is ready when ConnettiComboScuole runs.
        Dim oAnscu0f As New Mapping.ANSCU0F


        _DtSoloScuoleConAdozione = oAnscu0f.GetElencoScuoleConAdozione_AsDataTable(_pErrore)

    End Sub
    Private Sub FrmCercaLibriSoloAdozione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Size the form compactly before binding the combo.
        InizializzaStartForm()

        ConnettiComboScuole()

    End Sub

    Private Sub FrmCercaLibriSoloAdozione_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        _InLoading = False
        ComboScuole.Focus()
    End Sub
    ''' <summary>
    ''' Puts the form in its compact filter layout: 550 by 300, toolbar hidden and the tab control
    ''' at the top-left corner; TIndietro_Click returns to the same size.
    ''' </summary>
    Private Sub InizializzaStartForm()

        Dim x As New Point(0, 0)

        Me.Width = 550
        Me.Height = 300
        Bar1.Visible = False

        TabRicerca.Location = x
        TabRicerca.Height = 266
        TabRicerca.Refresh()


        ' Lets the resized tab control repaint before the form is shown.
        Application.DoEvents()

        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal

    End Sub

#End Region


    ''' <summary>
    ''' Builds the adoption filter from the two combos and returns the joined adoption/book rows, or
    ''' Nothing when nothing is found. The class combo gets a "-1" placeholder only when there are
    ''' two or more classes, so its item count chooses the case: one item means the only class is
    ''' taken straight from _DtSpecializzazoni, two or more means the selected row supplies class,
    ''' section and code, and zero items sends SPE = -1.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaAdozioni() As DataTable

        Dim oAnado0f As New Mapping.ANADO0F
        Dim oAnlib0f As New Mapping.ANLIB0F

        oAnado0f.CODSCU = ComboScuole.SelectedValue

        Dim NItem As Integer
        NItem = ComboClasseSpec.Items.Count

        ' With a single item nothing is chosen by the user, so CLASSE and SEZ are read from the
        ' data table rather than from SelectedItem.
        If NItem = 1 Then
            oAnado0f.CLASSE = _DtSpecializzazoni.Rows(0)("CLASSE")
            oAnado0f.SEZ = _DtSpecializzazoni.Rows(0)("SEZ")
            oAnado0f.SPE = ComboClasseSpec.SelectedValue
        Else
            If NItem > 0 Then
                oAnado0f.CLASSE = ComboClasseSpec.SelectedItem("CLASSE").ToString.Trim
                oAnado0f.SEZ = ComboClasseSpec.SelectedItem("SEZ").ToString.Trim
                oAnado0f.SPE = ComboClasseSpec.SelectedItem("COD")
            Else
                oAnado0f.SPE = -1
            End If
        End If

        ' The trailing True is passed unchanged to the data layer; CmdCerca_Click treats a Nothing
        ' result as "no books adopted".
        Return oAnado0f.GetRecordJoinRicerca_AsDataTable(oAnado0f, oAnlib0f, _pErrore, True)

    End Function


#Region " Procedure Controllo Griglia dei Records Inseriti"

    ''' <summary>
    ''' Colours each row and fills the total labels. Orange marks rows whose IdAdozioni is -1;
    ''' yellow marks rows whose ISBN is found in _DtAdozioni. Rows with Possesso "N" are counted as
    ''' to buy; other rows marked "C" are counted as recommended and are added only when
    ''' _FlagIncludiConsigliati is set. Example: a €10 "N" row and a €5 "C" row give 2 books and 15
    ''' with the flag on, and 1 book and 10 with it off, while the overall total is 15 in both
    ''' cases.
    ''' </summary>
    Private Sub ControllaInserimenti()

        'colora righe secondo le regole di possesso e tipo delivery

        Dim oTot As Double = 0
        Dim oNLibri As Integer = 0
        Dim oTotCosto As Double = 0
        Dim oNLibriConsigliati As Integer = 0
        Dim oTotConsigliati As Double = 0

        Dim i As Integer = -1

        Dim NRec As Integer = Me.IGridRisultato.Rows.Count

        ' Euro is added to the overall total before the Try, so a row that later throws still
        ' counts in lblTotCosto.
        For i = 0 To Me.IGridRisultato.Rows.Count - 1
            oTot += Me.IGridRisultato.Rows(i).Cells("Euro").Value
            Try
                ' A failure on one row (for example a missing or empty cell) is swallowed by the
                ' Catch below, so the remaining rows are still processed.
                If Me.IGridRisultato.Rows(i).Cells("IdAdozioni").Value = -1 Then
                    Me.IGridRisultato.Rows(i).BackColor = System.Drawing.Color.Orange
                Else

                    Dim oRow As DataRow() = Nothing

                    ' The lookup is skipped when _DtAdozioni is empty, so oRow stays Nothing and
                    ' the row keeps its colour.
                    If _DtAdozioni IsNot Nothing AndAlso _DtAdozioni.Rows.Count > 0 Then oRow = _DtAdozioni.Select("CODISBN='" & Me.IGridRisultato.Rows(i).Cells("CODISBN").Value & "'")

                    If oRow IsNot Nothing Then
                        If oRow.Length > 0 Then
                            Me.IGridRisultato.Rows(i).BackColor = Color.Yellow
                        End If
                    End If
                End If


                If Me.IGridRisultato.Rows(i).Cells("Possesso").Value = "N" Then
                    oNLibri += 1
                    oTotCosto = oTotCosto + Me.IGridRisultato.Rows(i).Cells("Euro").Value
                Else
                    If Me.IGridRisultato.Rows(i).Cells("Consigliato").Value = "C" Then
                        oNLibriConsigliati += 1
                        oTotConsigliati = oTotConsigliati + Me.IGridRisultato.Rows(i).Cells("Euro").Value
                    End If

                End If

            Catch ex As Exception
            End Try

        Next

        ' These two labels are overwritten later by ControllaTotaliAcquisti as soon as the user
        ' toggles a row.
        If _FlagIncludiConsigliati Then
            lblTotDaAcquitare.Text = (oNLibri + oNLibriConsigliati).ToString
            lblTotCostoDaAcquistare.Text = (oTotCosto + oTotConsigliati).ToString
        Else
            lblTotDaAcquitare.Text = oNLibri.ToString
            lblTotCostoDaAcquistare.Text = oTotCosto.ToString
        End If
        lblTotCosto.Text = oTot.ToString.Trim
        lblTotNumero.Text = Me.IGridRisultato.Rows.Count


    End Sub
    ''' <summary>
    ''' Recomputes the to-buy labels from the checked rows only, ignoring Possesso and Consigliato.
    ''' It enables the save button only when at least one row is checked, so ValidaSelezione cannot
    ''' be started with nothing checked.
    ''' </summary>
    Private Sub ControllaTotaliAcquisti()
        Dim oNLibri As Integer = 0
        Dim oTotCosto As Double = 0

        Dim i As Integer = -1

        ' The range stops at the second-to-last row, the same range ValidaSelezione uses when it
        ' copies the checked rows.
        For i = 0 To Me.IGridRisultato.Rows.Count - 2
            If Me.IGridRisultato.Rows(i).Cells("sel").Value = True Then
                oTotCosto = oTotCosto + Me.IGridRisultato.Rows(i).Cells("Euro").Value
                oNLibri += 1
            End If
        Next

        lblTotCostoDaAcquistare.Text = oTotCosto.ToString.Trim
        lblTotDaAcquitare.Text = oNLibri.ToString.Trim


        If oNLibri = 0 Then
            Tsalva.Enabled = False
        Else
            Tsalva.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Matches each column's header text, which FillWithData takes from the data column name, in
    ''' upper case; known columns get an Italian caption, a width and a format, and every other
    ''' column is hidden.
    ''' </summary>
    Private Sub LayOutGriglia()

        Me.IGridRisultato.BeginUpdate()
        Dim i As Integer = 0
        For i = 0 To Me.IGridRisultato.Cols.Count - 1
            Select Case CType(Me.IGridRisultato.Cols(i).Text, Object).ToString.ToUpper
                Case "AUTORE"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Autore"
                    Me.IGridRisultato.Cols(i).Width = 130
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "TITOLO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Titolo"
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "EDITORE"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Editore"
                    Me.IGridRisultato.Cols(i).Width = 130
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "EURO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Prezzo"
                    Me.IGridRisultato.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                    Me.IGridRisultato.Cols(i).Width = 70
                    ' Shows prices with a euro sign and two decimals, e.g. 12.5 becomes €12.50.
                    Me.IGridRisultato.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                Case "CODISBN"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "ISBN"
                    Me.IGridRisultato.Cols(i).Width = 90
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "POSSESSO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Poss."
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "CONSIGLIATO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Cons."
                    Me.IGridRisultato.Cols(i).AutoWidth(True)
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False


                Case "SEL"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = " "
                    ' SEL becomes a checkbox column; every toggle handler and ValidaSelezione read
                    ' its value.
                    Me.IGridRisultato.Cols(i).CellStyle.Type = iGCellType.Check
                    Me.IGridRisultato.Cols(i).AutoWidth(True)

                Case Else
                    Me.IGridRisultato.Cols(i).Visible = False
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = False
            End Select
        Next
        Me.IGridRisultato.EndUpdate()

    End Sub
    ''' <summary>
    ''' Redraws the result grid from _DtRicerca. The order matters: the layout must exist before
    ''' rows are coloured and totalled, and subtotals come next. Every call ends by checking all
    ''' rows again, so any manual selection is lost when the recommended-books mode is switched.
    ''' </summary>
    Private Sub ElaboraAdozioni()
        If _InLoading Then Return
        ' Nothing is shown until a search has produced a table.
        If _DtRicerca Is Nothing Then Return
        'carico la datasourse
        Me.IGridRisultato.FillWithData(_DtRicerca)
        LayOutGriglia()


        ControllaInserimenti()

        'lauout della griglia
        '----------------------
        iGSubtotalManager.ForeColor = System.Drawing.Color.Black
        iGSubtotalManager.BackColor = System.Drawing.Color.LightGreen

        ' Subtotals are rebuilt after the colouring pass so they reflect the freshly filled rows.
        ManipolaSubTotals()

        Application.DoEvents()

        'setta tutti i check in select
        SettaTuttiiCheckLibri(True, True)

    End Sub
    ''' <summary>
    ''' Hiding first stops subtotal rows from piling up when the grid is redrawn; grouping is by
    ''' grid column index 13.
    ''' </summary>
    Private Sub ManipolaSubTotals()
        'qui gestisco i subtotali del mio datagrid

        iGSubtotalManager.HideSubtotals(Me.IGridRisultato)

        iGSubtotalManager.ShowSubtotalsInCells = True
        iGSubtotalManager.ShowSubtotals(Me.IGridRisultato, New Integer() {13})

    End Sub
#End Region

    'CArica la Combo delle Scuole
#Region "procedure di popolazione delle combo e di controllo parametri"
    ''' <summary>
    ''' Binds the school combo to a copy of the school table, with a placeholder row holding CODSCU
    ''' -1 at index 0. ControllaParametri rejects any negative code, so the placeholder can never be
    ''' searched.
    ''' </summary>
    Private Sub ConnettiComboScuole()
        _InLoading = True

        If ComboScuole.Items.Count > 0 Then
        Else
            ComboScuole.DataSource = Nothing
        End If
        'caricamento della comboScuola
        'autocomplete lavora su string collection

        Dim source As New AutoCompleteStringCollection
        Dim rowcaption As String = "Scuola_Comune"
        Dim dti As New DataTable("SCUOLE")
        Dim nr, rs As DataRow

        dti = _DtSoloScuoleConAdozione.Copy


        ComboScuole.ValueMember = "CODSCU"
        ComboScuole.DisplayMember = rowcaption

        ' With no schools the combo shows only the placeholder, and autocomplete is not set up.
        If dti Is Nothing OrElse dti.Rows.Count = 0 Then
            nr = dti.NewRow
            nr.Item("CODSCU") = -1
            nr.Item("SCUOLA") = "Nessuna Scuola presente"

            dti.Rows.InsertAt(nr, 0)
            ComboScuole.DataSource = dti

        Else 'Aggiorno la Datatable per inizializzare la combo
            ' Autocomplete suggestions are collected before the placeholder is inserted, so it is
            ' never suggested.
            For Each r As DataRow In dti.Rows
                source.Add(r(rowcaption).ToString)
            Next

            rs = dti.NewRow

            rs.Item("CODSCU") = -1
            rs.Item("SCUOLA") = "Nessuna Selezione"

            dti.Rows.InsertAt(rs, 0)

            '
            ComboScuole.DataSource = dti
            ComboScuole.AutoCompleteMode = AutoCompleteMode.Suggest
            ComboScuole.AutoCompleteSource = AutoCompleteSource.CustomSource
            ComboScuole.AutoCompleteCustomSource = source
            ' _InLoading is cleared before selecting index 0, so the change handler runs and
            ' disables the class combo.
            _InLoading = False

            ComboScuole.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Loads the classes of the selected school into the class combo. A "-1" placeholder is
    ''' inserted only when there are two or more classes, so a single class is selected at once and
    ''' passes ControllaParametri without user action. _InLoading is held during the rebinding so
    ''' events raised by the combo are ignored.
    ''' </summary>
    Private Sub ConnettiComboSpecializzazione()

        _InLoading = True

        Dim source As New AutoCompleteStringCollection
        Dim rowcaption As String = "DescrizioneCompleta"

        Dim oAnado0f As New Mapping.ANADO0F
        Dim oAnaspe0f As New Mapping.ANASPEOF

        ' The school code is taken from the first column of the selected school row.
        oAnado0f.CODSCU = CInt(ComboScuole.SelectedItem(0))

        'devo tenere conto che il div_id è assegnato distintamente alle combo degli anni spec etc...così come gli editori

        _DtSpecializzazoni = oAnaspe0f.GetRecordJoinAdozioni_AsDataTable(oAnado0f, _pErrore)

        ComboClasseSpec.ValueMember = "COD"
        ComboClasseSpec.DisplayMember = rowcaption


        If _DtSpecializzazoni.Rows.Count > 1 Then
            Dim nrs As DataRow
            nrs = _DtSpecializzazoni.NewRow
            nrs.Item("COD") = -1
            nrs.Item("DescrizioneCompleta") = "-- SELEZIONARE LA CLASSE DI APPARTENENZA --"
            _DtSpecializzazoni.Rows.InsertAt(nrs, 0)
        End If

        ComboClasseSpec.DataSource = _DtSpecializzazoni
        ComboClasseSpec.SelectedIndex = 0
        ComboClasseSpec.Enabled = True

        ComboClasseSpec.Focus()
        _InLoading = False

    End Sub
    ''' <summary>
    ''' Returns True only when a real school (code not negative) and a class other than the "-1"
    ''' placeholder are selected; otherwise it warns, focuses the faulty combo and returns False.
    ''' The school watermark turns red on error and goes back to gray once a school is chosen.
    ''' </summary>
    Private Function ControllaParametri() As Boolean
        Dim bOk As Boolean = True


        If CInt(ComboScuole.SelectedValue) < 0 Then
            ComboScuole.WatermarkColor = Color.Red
            ComboScuole.WatermarkText = "****"

            MessageBox.Show("Attenzione !!! " & Chr(13) & Chr(10) & "E' Necessario selezionare la Scuola di appartenenza", "Dati Mancanti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ComboScuole.Focus()
            Return False
        Else
            ComboScuole.WatermarkColor = Color.Gray
            ComboScuole.WatermarkText = "Scuola"

            If ComboClasseSpec.SelectedValue = -1 Then
                MessageBox.Show("Attenzione !!! " & Chr(13) & Chr(10) & "E' Necessario selezionare la classe di appartenenza", "Dati Mancanti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ComboClasseSpec.Focus()
                Return False
            Else
                Return True

            End If
        End If
    End Function
    ''' <summary>
    ''' Copies every checked row into _oSetLibriSel, growing the array one slot at a time so its
    ''' length equals the number of checked rows, then hides the form. The form is disabled during
    ''' the copy so no row can be toggled halfway through.
    ''' </summary>
    Private Sub ValidaSelezione()


        lblRisultato.Text = "Operazione di Seleziona in Corso"
        lblRisultato.Refresh()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False


        Dim i As Integer = 0
        Dim NRec As Integer = 0

        For i = 0 To Me.IGridRisultato.Rows.Count - 2
            Try
                Dim oSel As Object = Me.IGridRisultato.Rows(i).Cells("sel").Value

                ' The check value is an Object compared late-bound; a row whose cell cannot be
                ' read or converted is skipped by the Catch instead of ending the loop.
                If oSel = True Then
                    NRec += 1
                    Array.Resize(_oSetLibriSel, NRec)
                    With _oSetLibriSel(NRec - 1)
                        .IdLibro = Me.IGridRisultato.Rows(i).Cells("CDPAR").Value
                        .IdMateria = Me.IGridRisultato.Rows(i).Cells("CODMAT").Value
                        .IdEditore = Me.IGridRisultato.Rows(i).Cells("CODED").Value
                        .Isbn = Me.IGridRisultato.Rows(i).Cells("CODISBN").Value
                        .Materia = Me.IGridRisultato.Rows(i).Cells("MATERIA").Value
                        .Editore = Me.IGridRisultato.Rows(i).Cells("EDITORE").Value
                        .Prezzo = Me.IGridRisultato.Rows(i).Cells("EURO").Value


                    End With

                End If
            Catch ex As Exception
            End Try
        Next

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True

        ' Hiding rather than closing keeps the form and _oSetLibriSel available.
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Sets every row's check to iFlagSett. When recommended books are excluded and
    ''' iFlagConsideraConsigliato is True, rows marked "C" get the opposite value instead, so
    ''' "select all" leaves them unchecked and "deselect all" checks them. When they are included,
    ''' every row gets iFlagSett.
    ''' </summary>
    Private Sub SettaTuttiiCheckLibri(ByVal iFlagSett As Boolean, ByVal iFlagConsideraConsigliato As Boolean)

        Dim i As Integer = 0

        Dim oSetta As Boolean = iFlagSett

        For i = 0 To Me.IGridRisultato.Rows.Count - 1

            If Not _FlagIncludiConsigliati Then
                If iFlagConsideraConsigliato = True Then 'l'utente ha cliccato i bottoni di selezione allora valutare il flag consigliati

                    If Me.IGridRisultato.Rows(i).Cells("CONSIGLIATO").Value.ToString = "C" Then

                        oSetta = Not (iFlagSett)
                    Else
                        oSetta = iFlagSett

                    End If
                End If

            Else
                oSetta = iFlagSett
            End If

            Me.IGridRisultato.Rows(i).Cells("sel").Value = oSetta

        Next

    End Sub


#End Region

#Region " Eventi Griglia Ricerca"

    ''' <summary>
    ''' Any key pressed in the grid toggles the check of the current row, or of row 0 when there is
    ''' none, and refreshes the to-buy totals.
    ''' </summary>
    Private Sub IGridRisultato_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IGridRisultato.KeyPress
        Dim ARow As Integer = 0
        If IGridRisultato.CurRow Is Nothing Then
            ARow = 0
        Else
            ARow = IGridRisultato.CurRow.Index
        End If

        Me.IGridRisultato.Rows(ARow).Cells("sel").Value = Not (Me.IGridRisultato.Rows(ARow).Cells("sel").Value)
        ControllaTotaliAcquisti()

    End Sub
    ''' <summary>
    ''' Entering the grid toggles the current row as well; CmdCerca_Click sets _InLoading around its
    ''' own Focus call so the first row is not flipped when results appear.
    ''' </summary>
    Private Sub IGridRisultato_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridRisultato.Enter
        If _InLoading Then Return
        Dim ARow As Integer = 0
        If IGridRisultato.CurRow Is Nothing Then
            ARow = 0
        Else
            ARow = IGridRisultato.CurRow.Index
        End If

        Me.IGridRisultato.Rows(ARow).Cells("sel").Value = Not (Me.IGridRisultato.Rows(ARow).Cells("sel").Value)
        ControllaTotaliAcquisti()

    End Sub
    ''' <summary>
    ''' Double-click toggles only when a current row exists.
    ''' </summary>
    Private Sub IGridRisultato_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.DoubleClick
        If IGridRisultato.CurRow Is Nothing Then Return

        Dim AIndex As Integer = Me.IGridRisultato.CurRow.Index

        Me.IGridRisultato.Rows(AIndex).Cells("sel").Value = Not (Me.IGridRisultato.Rows(AIndex).Cells("sel").Value)
        ControllaTotaliAcquisti()
    End Sub

#End Region

#Region " Pulsanti"


    ''' <summary>
    ''' Clearing the result before hiding signals that no selection was confirmed.
    ''' </summary>
    Private Sub CmdEsciTS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsciTS1.Click
        _oSetLibriSel = Nothing
        Me.Hide()


    End Sub
    ''' <summary>
    ''' Validates the combos, runs the search, adds the SEL column to the result and switches the
    ''' form to the maximized results layout with the toolbar visible. The form stays disabled with
    ''' a wait cursor while the query runs.
    ''' </summary>
    Private Sub CmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCerca.Click

        If Not ControllaParametri() Then Exit Sub

        TabRicerca.Dock = DockStyle.None


        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        _DtRicerca = AvviaRicercaPerTabellaAdozioni()


        If _DtRicerca Is Nothing Then
            MessageBox.Show("Non esistono Libri In adozione per i filtri di ricerca Applicati", "Attenzione", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.Cursor = Cursors.Arrow
            Me.Enabled = True
        Else


            ' The checkbox column is not part of the query, so it is added to each new result
            ' table before the grid is filled; AcceptChanges leaves the table without pending
            ' changes.
            _DtRicerca.Columns.Add("SEL", Type.GetType("System.Boolean"))
            _DtRicerca.AcceptChanges()

            ' Must be False before ElaboraAdozioni, which otherwise returns without filling the
            ' grid.
            _InLoading = False


            ElaboraAdozioni()

            Me.WindowState = FormWindowState.Maximized

            TabRicerca.SelectedTab = TabItemRisultati

            lblMessaggio.Visible = False
            lblMessaggio.Refresh()

            ' The tab control is moved 51 pixels down so the now visible toolbar does not cover
            ' it.
            Dim x As New Point(0, 51)


            TxtScuola.Text = ComboScuole.Text
            txtSpecializzazioni.Text = ComboClasseSpec.Text


            Bar1.Visible = True
            Bar1.CanDockTop = True

            TabRicerca.Location = x
            TabRicerca.Width = Me.Width
            TabRicerca.Height = Me.Height
            Application.DoEvents()

            Me.Enabled = True
            Me.Cursor = Cursors.Arrow
            ' Suppresses the Enter handler's toggle for this programmatic focus.
            _InLoading = True
            IGridRisultato.Focus()
            _InLoading = False
        End If

    End Sub

    ''' <summary>
    ''' Unlike row toggles, the three bulk-selection buttons do not recompute the to-buy labels.
    ''' </summary>
    Private Sub TSelezionaTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSelezionaTutto.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        SettaTuttiiCheckLibri(True, True)

        Me.Enabled = True
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub TDeselezioneTutto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDeselezioneTutto.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        SettaTuttiiCheckLibri(False, True)

        Me.Enabled = True
        Me.Cursor = Cursors.Arrow


    End Sub
    ''' <summary>
    ''' Flips each row's check one by one; the two explicit comparisons leave a cell unchanged when
    ''' it matches neither True nor False.
    ''' </summary>
    Private Sub TInvertiSelezione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TInvertiSelezione.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        Dim i As Integer = 0
        Dim statoCorrente As Object

        For i = 0 To IGridRisultato.Rows.Count - 1

            statoCorrente = IGridRisultato.Rows(i).Cells("sel").Value

            If statoCorrente = False Then
                IGridRisultato.Rows(i).Cells("sel").Value = True
            ElseIf statoCorrente = True Then
                IGridRisultato.Rows(i).Cells("sel").Value = False
            End If
        Next

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Switches to "recommended excluded" and rebuilds the grid, which also resets every check; the
    ''' two buttons are enabled in turn so only the opposite mode can be chosen next.
    ''' </summary>
    Private Sub TEscludiConsigliati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEscludiConsigliati.Click
        lblRisultato.Visible = True
        lblRisultato.Text = "Elaborazione in Corso"

        lblRisultato.Refresh()
        Application.DoEvents()

        _FlagIncludiConsigliati = False
        TIncludiConsigliati.Enabled = True
        TEscludiConsigliati.Enabled = False

        lblInfoConsigliati.Text = "Consigliati NON Inclusi"
        lblInfoConsigliati.ForeColor = Drawing.Color.Maroon

        Me.Cursor = Cursors.WaitCursor

        ElaboraAdozioni()

        Me.Cursor = Cursors.Arrow

        lblRisultato.Visible = False

        lblRisultato.Refresh()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Mirror of TEscludiConsigliati_Click: recommended books now count in the totals and are
    ''' checked with the rest.
    ''' </summary>
    Private Sub TIncludiConsigliati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIncludiConsigliati.Click
        lblRisultato.Visible = True
        lblRisultato.Text = "Elaborazione in Corso"
        lblRisultato.Refresh()
        Application.DoEvents()

        _FlagIncludiConsigliati = True
        TIncludiConsigliati.Enabled = False
        TEscludiConsigliati.Enabled = True
        lblInfoConsigliati.Text = "Consigliati Inclusi"
        lblInfoConsigliati.ForeColor = Drawing.Color.Navy

        Me.Cursor = Cursors.WaitCursor

        ElaboraAdozioni()

        Me.Cursor = Cursors.Arrow
        lblRisultato.Visible = False
        lblRisultato.Refresh()
        Application.DoEvents()


    End Sub

    Private Sub Tsalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsalva.Click
        ValidaSelezione()
    End Sub
    ''' <summary>
    ''' Returns to the filter tab in the same compact size InizializzaStartForm sets; the last
    ''' search stays in _DtRicerca.
    ''' </summary>
    Private Sub TIndietro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TIndietro.Click
        TabRicerca.SelectedTab = TabItemFiltri
        Me.Width = 550
        Me.Height = 300
        Bar1.Visible = False
        TabRicerca.Dock = DockStyle.Fill

        Me.WindowState = FormWindowState.Normal

    End Sub
    Private Sub Tesci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tEsci.Click
        _oSetLibriSel = Nothing

        Me.Hide()

    End Sub
    Private Sub CmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidaSelezione()
    End Sub
#End Region

    ''' <summary>
    ''' Index 0 is the "no selection" placeholder, so the class combo is emptied and disabled
    ''' instead of reloaded.
    ''' </summary>
    Private Sub ComboScuole_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboScuole.SelectedIndexChanged

        If _InLoading Then Exit Sub

        If ComboScuole.SelectedIndex = 0 Then

            ComboClasseSpec.Enabled = False
            ComboClasseSpec.DataSource = Nothing

            Exit Sub
        End If
        ConnettiComboSpecializzazione()

    End Sub

    ''' <summary>
    ''' Lets the user pick school, class and section in the FrmCercaScuole dialog, then reproduces
    ''' that choice in the two combos. Setting the school value raises the change handler, which
    ''' reloads the class combo; the loop then selects the class whose CLASSE, SEZ and COD all match
    ''' the dialog's values. Placeholder rows have an empty CLASSE and are skipped.
    ''' </summary>
    Private Sub cmdDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDettaglio.Click
        Dim oFrm As New FrmCercaScuole("TIPO_ADOZIONICONCLASSE", -1, "", True)
        oFrm.ShowDialog()

        ' The dialog's values are read before it is disposed; a school id of 0 or less means
        ' nothing was chosen.
        Dim oIdScuola As Integer = oFrm._idScuola
        Dim Codicestr As String = oFrm._Codicestr
        Dim oClasse As String = oFrm._Descrizione1
        Dim oSezione As String = oFrm._Descrizione2

        oFrm.Close()
        oFrm.Dispose()

        If oIdScuola > 0 Then
            ComboScuole.SelectedValue = oIdScuola


            If ComboScuole.Items.Count > 0 Then
                Dim i As Integer
                For i = 0 To ComboClasseSpec.Items.Count - 1
                    Dim s As String = ComboClasseSpec.Items(i)("CLASSE").ToString.Trim
                    If s.Length > 0 Then
                        If ComboClasseSpec.Items(i)("CLASSE") = oClasse Then
                            If ComboClasseSpec.Items(i)("SEZ") = oSezione Then
                                If ComboClasseSpec.Items(i)("COD") = Codicestr Then
                                    ComboClasseSpec.SelectedIndex = i
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        End If


    End Sub


End Class
