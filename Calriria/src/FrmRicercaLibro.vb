' Lets the user search books by author, title, ISBN, publisher, subject and edition year,
' optionally narrowed to one school's adoptions and class, then tick rows in a results grid and
' hand them back through the public _oSetLibriSel array. The search button picks one of two query
' builders, fills the grid with the returned table plus a SEL check column, and lays out the
' columns. The filter combos are bound in order: schools first, then the class list for the chosen
' school, with _InLoading keeping their change handler quiet while rebinding. Confirming the
' selection copies the ticked rows into _oSetLibriSel and hides the form; exiting sets it to
' Nothing.
Imports dbUtility.CalriRia.Database.Mapping
Imports dbUtility

Public Class FrmRicercaLibro

    ''' <summary>
    ''' Table returned by the last search; it also receives the SEL column that backs the grid's
    ''' check boxes.
    ''' </summary>
    Private _DtRicerca As DataTable
    ''' <summary>
    ''' Class and section rows for the selected school, bound to ComboClasseSpec, so a combo index
    ''' is also a row index here.
    ''' </summary>
    Private _DtSpecializzazoni As New DataTable("SPE")
    ''' <summary>
    ''' True while a combo is being rebound, so ComboScuole_SelectedIndexChanged skips reloading the
    ''' class list.
    ''' </summary>
    Private _InLoading As Boolean = False
    ''' <summary>
    ''' Shared point reused by both query builders to move the results grid up or down, depending on
    ''' whether ItemCarico is shown.
    ''' </summary>
    Dim LocationGriglie As Point

    'PUBLIC DI RESTITUZIONE PER GLI ALTRI FORM
    Public _oSetLibriSel() As Calriria.Strutture.Prenotazioni.Ricerca = Nothing


#Region " EVENTI DEL FORM "

    Private Sub FrmRicercaLibro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The search control is initialised before the form is sized and placed, so its fields
        ' exist when Shown gives it focus.
        UCercaLibro.Inizializza()
        InizializzaStartForm()
    End Sub

    Private Sub FrmRicercaLibro_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.UCercaLibro.SettaFocus()
    End Sub


#End Region

#Region " METODI PRIVATI UTILI AL FORM "

    ''' <summary>
    ''' Resets the form to its compact 530x450 filter layout; CmdCerca enlarges it to 900x630 for
    ''' the results and TIndietro calls this again to shrink it back.
    ''' </summary>
    Private Sub InizializzaStartForm()
        Dim mPoint As New Point(0, 0)
        Me.Width = 530
        Me.Height = 450
        TabRicerca.Location = mPoint
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Copies every ticked grid row into _oSetLibriSel, growing the array by one for each hit, so
    ''' three ticked rows out of ten give indexes 0 to 2. The Sleep and DoEvents let the progress
    ''' control repaint before the loop blocks the UI thread.
    ''' </summary>
    Private Sub ValidaSelezione()
        Me.CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Bar1.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim RowCtrl As Integer = 0
        Dim cont As Integer = 0
        For RowCtrl = 0 To IGridRisultato.Rows.Count - 1
            Dim _FlagSel As Object = IGridRisultato.Rows(RowCtrl).Cells("sel").Value
            ' The SEL cell holds a Boolean set by SettaTuttiiCheckLibri or the toggles, so this
            ' late-bound comparison picks the ticked rows.
            If _FlagSel = True Then
                cont += 1
                ReDim Preserve _oSetLibriSel(cont - 1)
                _oSetLibriSel(cont - 1).IdLibro = CInt(IGridRisultato.Rows(RowCtrl).Cells("CDPAR").Value)
                ' Subject code and name may be missing on a row; a failed conversion stores -1 or
                ' an empty string instead of aborting the whole copy.
                Try
                    _oSetLibriSel(cont - 1).IdMateria = CInt(IGridRisultato.Rows(RowCtrl).Cells("CODMAT").Value)
                Catch ex As Exception
                    _oSetLibriSel(cont - 1).IdMateria = -1
                End Try
                Try
                    _oSetLibriSel(cont - 1).Materia = CStr(IGridRisultato.Rows(RowCtrl).Cells("MATERIA").Value)
                Catch ex As Exception
                    _oSetLibriSel(cont - 1).Materia = ""
                End Try

                _oSetLibriSel(cont - 1).Isbn = IGridRisultato.Rows(RowCtrl).Cells("CODISBN").Value.ToString()
                _oSetLibriSel(cont - 1).Editore = IGridRisultato.Rows(RowCtrl).Cells("EDITORE").Value
            End If
        Next
        Me.Cursor = Cursors.Arrow
        Me.CP_Caricamento.Visible = False
        Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Me.Enabled = True
        ' The form is hidden rather than closed, so the caller can still read _oSetLibriSel after
        ' the dialog disappears.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Writes the same check value into the SEL cell of every grid row; used by the select-all,
    ''' deselect-all and post-search defaults.
    ''' </summary>
    Private Sub SettaTuttiiCheckLibri(ByVal iFlagSett As Boolean)
        Dim RowCtrl As Integer = 0
        For RowCtrl = 0 To IGridRisultato.Rows.Count - 1
            IGridRisultato.Rows(RowCtrl).Cells("sel").Value = iFlagSett
        Next
    End Sub

    ''' <summary>
    ''' Builds a book-only query. A publisher or subject code of "0" means no filter, so the field
    ''' is left unset; a blank edition year likewise leaves NOVITA unset.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaLibri() As DataTable
        Dim mLibri As New ANLIB0F()
        mLibri.AUTORE = UCercaLibro.GetAutore
        mLibri.TITOLO = UCercaLibro.GetTitoloLibro
        mLibri.CODISBN = UCercaLibro.GetCodiceISBN
        Dim mCodEditore As String = UCercaLibro.GetCodiceEditore.ToString()
        Dim mCodMateria As String = UCercaLibro.GetCodiceMateria.ToString()
        If mCodEditore.Trim <> "0" Then
            mLibri.CODED = UCercaLibro.GetCodiceEditore
        End If
        If mCodMateria.Trim <> "0" Then
            mLibri.CODMAT = UCercaLibro.GetCodiceMateria
        End If
        Dim mAnnoEdizione As String = UCercaLibro.GetAnnoEdizione.ToString().Trim()
        If mAnnoEdizione.Trim.Length > 0 Then
            mLibri.NOVITA = mAnnoEdizione
        End If

        'quando faccio questa ricerca non devo visualizzare gli extra e le specializzazioni ed i consigliati
        Me.ItemCarico.Visible = False
        ' With ItemCarico hidden the grid moves up to Y=50, filling the space that panel would
        ' take.
        LocationGriglie.X = 3
        LocationGriglie.Y = 50
        IGridRisultato.Location = LocationGriglie

        ' The shared error holder PublicVariabili._pErrore is passed in, so the query reports
        ' problems through it rather than to this form.
        Return mLibri.GetRecordJoinRicerca_AsDataTable(mLibri, PublicVariabili._pErrore, True)
    End Function

    ''' <summary>
    ''' Builds a query that joins school adoptions to books. The publisher filter goes on both
    ''' records, while subject and edition year go only on the book record.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaAdozioni() As DataTable
        'CODICE SCUOLA E CLASSE,SEZ,SPEC
        Dim DatiAdozione As New ANADO0F()
        DatiAdozione.CODSCU = ComboScuole.SelectedValue


        'DATI DEL LIBRO
        Dim mLibri As New ANLIB0F()
        mLibri.AUTORE = UCercaLibro.GetAutore
        mLibri.TITOLO = UCercaLibro.GetTitoloLibro
        mLibri.CODISBN = UCercaLibro.GetCodiceISBN
        Dim mCodEditore As String = UCercaLibro.GetCodiceEditore.ToString()
        If mCodEditore.Trim <> "0" Then
            mLibri.CODED = UCercaLibro.GetCodiceEditore

            DatiAdozione.CODED = UCercaLibro.GetCodiceEditore

        End If
        Dim mCodMateria As String = UCercaLibro.GetCodiceMateria.ToString()
        If mCodMateria.Trim <> "0" Then mLibri.CODMAT = UCercaLibro.GetCodiceMateria

        'SE STO FACENDO LA RICERCA PER SCUOLA MI RECUPERO ANCHE CLASSE SEZ E SPEC
        DatiAdozione.CODSCU = ComboScuole.SelectedValue

        ' A class is used only if the combo has items and the selected code is positive; the
        ' placeholder row carries COD -1, so choosing it sends SPE = -1, meaning no class.
        If Me.ComboClasseSpec.Items.Count > 0 Then

            Dim cod_Spec As String = Me.ComboClasseSpec.SelectedValue.ToString()

            If CInt(cod_Spec) > "0" Then

                ' Works only because ComboClasseSpec is bound to _DtSpecializzazoni, so selected
                ' index 2 reads CLASSE and SEZ from row 2 of that table.
                Dim ix As Integer = ComboClasseSpec.SelectedIndex

                DatiAdozione.CLASSE = CStr(_DtSpecializzazoni.Rows(ix)("CLASSE"))
                DatiAdozione.SEZ = CStr(_DtSpecializzazoni.Rows(ix)("SEZ"))
                DatiAdozione.SPE = CInt(ComboClasseSpec.SelectedValue)
            Else
                'NESSUNA CLASSE SELEZIONATA
                DatiAdozione.SPE = -1
            End If

        Else
            'NESSUNA CLASSE SELEZIONATA 
            DatiAdozione.SPE = -1
        End If


        Dim mAnnoEdizione As String = UCercaLibro.GetAnnoEdizione.ToString().Trim()
        If mAnnoEdizione.Trim.Length > 0 Then
            mLibri.NOVITA = mAnnoEdizione
        End If

        'quando faccio questa ricerca devo visualizzare gli extra e le specializzazioni
        Me.ItemCarico.Visible = True
        LocationGriglie.X = 3
        LocationGriglie.Y = 158
        IGridRisultato.Location = LocationGriglie

        '          RICHIAMA IL METODO DELL'UTILITY CHE COMPATTA LE FUNZIONI
        Return DatiAdozione.GetRecordJoinRicerca_AsDataTable(DatiAdozione, mLibri, PublicVariabili._pErrore, True)
    End Function

    ''' <summary>
    ''' Reloads the class list for the school currently chosen in ComboScuole and always puts a COD
    ''' -1 placeholder at index 0. Its wording says either "pick a class" or "no adoptions",
    ''' depending on whether the query returned rows.
    ''' </summary>
    Private Sub ConnettiComboSpecializzazione()
        _InLoading = True
        Dim DescCollectionPred As New AutoCompleteStringCollection()
        Dim VisibleField As String = "DescrizioneCompleta" '"DescrizioneCompleta" Or "SCUOLA"
        Dim _Adozioni As New ANADO0F()
        Dim _Specializzazioni As New ANASPEOF()
        _Adozioni.CODSCU = ComboScuole.SelectedValue
        _DtSpecializzazoni = _Specializzazioni.GetRecordJoinAdozioni_AsDataTable(_Adozioni, PublicVariabili._pErrore)

        ComboClasseSpec.ValueMember = "COD"
        ComboClasseSpec.DisplayMember = VisibleField
        If _DtSpecializzazoni.Rows.Count > 0 Then
            Dim drSpec As DataRow = _DtSpecializzazoni.NewRow()
            drSpec("COD") = -1
            drSpec("DescrizioneCompleta") = "-- SELEZIONARE LA CLASSE DI APPARTENENZA --"
            _DtSpecializzazoni.Rows.InsertAt(drSpec, 0)
        Else
            Dim drSpec As DataRow = _DtSpecializzazoni.NewRow()
            drSpec("COD") = -1
            drSpec("DescrizioneCompleta") = "-- NESSUNA ADOZIONE PRESENTE --"
            _DtSpecializzazoni.Rows.InsertAt(drSpec, 0)
        End If
        ComboClasseSpec.DataSource = _DtSpecializzazoni

        ' After the insert the table always has at least the placeholder row, so the combo is
        ' enabled and starts on the placeholder.
        If _DtSpecializzazoni IsNot Nothing AndAlso _DtSpecializzazoni.Rows.Count > 0 Then
            Me.ComboClasseSpec.SelectedIndex = 0
            Me.ComboClasseSpec.Enabled = True
            Me.ComboClasseSpec.Focus()
        End If
        _InLoading = False
    End Sub

    ''' <summary>
    ''' Binds the school combo to the shared table of used schools. The suggestion list is built
    ''' before the "Nessuna Selezione" row is inserted, so that entry never appears among the
    ''' autocomplete suggestions.
    ''' </summary>
    Private Sub ConnettiComboScuole()
        _InLoading = True
        Dim DescCollectionPred As New AutoCompleteStringCollection()
        Dim VisibleField As String = "SCUOLA" '"DescrizioneCompleta" Or "SCUOLA"
        Dim dt As DataTable = PublicDataTable.pFiltriScuoleUtilizzate
        ComboScuole.ValueMember = "CODSCU"
        ComboScuole.DisplayMember = VisibleField
        For Each row As DataRow In dt.Rows
            DescCollectionPred.Add(CStr(row(VisibleField)))
        Next
        'Inserisco un riga vuota...non so se serve 
        Dim drSelect As DataRow = dt.NewRow()
        drSelect("CODSCU") = -1
        drSelect("SCUOLA") = "Nessuna Selezione"
        ' The placeholder is inserted into the shared PublicDataTable table itself, at index 0,
        ' and callers treat index 0 as no school chosen.
        dt.Rows.InsertAt(drSelect, 0)
        ComboScuole.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboScuole.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboScuole.AutoCompleteCustomSource = DescCollectionPred
        ' The flag is cleared before binding, so setting SelectedIndex to 0 raises the change
        ' handler, which disables and unbinds the class combo.
        _InLoading = False
        ComboScuole.DataSource = dt
        ComboScuole.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Matches each grid column by its upper-cased header text and gives known columns a caption
    ''' and width; any column not listed is hidden. BeginUpdate and EndUpdate stop the grid
    ''' repainting once per column.
    ''' </summary>
    Private Sub LayOutGriglia()
        IGridRisultato.BeginUpdate()
        Dim ColCtrl As Integer = 0
        For ColCtrl = 0 To IGridRisultato.Cols.Count - 1
            Select Case IGridRisultato.Cols(ColCtrl).Text.ToString().ToUpper()
                ' The SEL column added in CmdCerca is turned into a check-box column here, which
                ' the toggle handlers then flip.
                Case "SEL" 'flag di selezione 
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Selezionato"
                    IGridRisultato.Cols(ColCtrl).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                Case "AUTORE"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Autore"
                    IGridRisultato.Cols(ColCtrl).Width = 130
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "TITOLO"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Titolo"
                    IGridRisultato.Cols(ColCtrl).Width = 200
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "EDITORE"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Editore"
                    IGridRisultato.Cols(ColCtrl).Width = 130
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "MATERIA"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Materia"
                    IGridRisultato.Cols(ColCtrl).Width = 110
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "NOVITA"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Anno"
                    IGridRisultato.Cols(ColCtrl).Width = 50
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "CLASSE" 'solo se tra and ricerca per scuola
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Cl."
                    IGridRisultato.Cols(ColCtrl).Width = 30
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "SEZ" 'solo se tra and ricerca per scuola
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Sez."
                    IGridRisultato.Cols(ColCtrl).Width = 40
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case "EURO"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "Prezzo"
                    IGridRisultato.Cols(ColCtrl).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    IGridRisultato.Cols(ColCtrl).Width = 70
                    ' Formats the price with a euro sign, thousands separators and two decimals,
                    ' so 1234.5 displays as €1,234.50.
                    IGridRisultato.Cols(ColCtrl).CellStyle.FormatString = "{0:€#,##0.00}"
                Case "CODISBN"
                    IGridRisultato.Cols(ColCtrl).Visible = True
                    IGridRisultato.Cols(ColCtrl).Text = "ISBN"
                    IGridRisultato.Cols(ColCtrl).Width = 90
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                Case Else
                    IGridRisultato.Cols(ColCtrl).Visible = False
                    IGridRisultato.Cols(ColCtrl).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
            End Select
        Next
        IGridRisultato.EndUpdate()

    End Sub

#End Region

#Region " BLOCCO PER PULSANTI FORM "

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' Clearing the return array tells the caller the user left without choosing any books.
        _oSetLibriSel = Nothing
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Disables the form during the query and chooses the adoption search only when school search
    ''' is checked and a real school is chosen, index 0 being the placeholder. On an empty result it
    ''' restores the form and stops, leaving the filter tab in place.
    ''' </summary>
    Private Sub CmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        Me.lblMessaggio.Visible = True
        Me.lblMessaggio.Refresh()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        If CkRicercaPerScuola.Checked = True AndAlso ComboScuole.SelectedIndex > 0 Then
            _DtRicerca = AvviaRicercaPerTabellaAdozioni()
        Else
            _DtRicerca = AvviaRicercaPerTabellaLibri()
        End If
        ' The chosen school and class texts are copied into the results tab, so the user can see
        ' which filters produced the list.
        TxtScuola.Text = ComboScuole.Text
        txtSpecializzazioni.Text = ComboClasseSpec.Text
        If _DtRicerca Is Nothing OrElse _DtRicerca.Rows.Count = 0 Then
            MessageBox.Show("Attenzione !" & vbCrLf & "Non è stato ritrovato alcun Libro in archivio per i filtri applicati", "Nessun Libro ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.lblMessaggio.Visible = False
            Me.lblMessaggio.Refresh()
            Application.DoEvents()
            Me.Cursor = Cursors.Arrow
            Me.Enabled = True
            Exit Sub
        End If
        'SE PUò ESSERE UTILE LA AGGIUNGIAMO
        _DtRicerca.Columns.Add("SEL", GetType(System.Boolean))
        ' Commits the new column and current rows before the table is handed to the grid.
        _DtRicerca.AcceptChanges()

        IGridRisultato.FillWithData(_DtRicerca)
        LayOutGriglia()
        ' School searches start with every row ticked; plain book searches start with none.
        If CkRicercaPerScuola.Checked = True AndAlso ComboScuole.SelectedIndex > 0 Then
            SettaTuttiiCheckLibri(True)
        Else
            SettaTuttiiCheckLibri(False)
        End If


        Me.Width = 900
        Me.Height = 630
        Dim mPoint As New Point(10, 10)
        Me.Location = mPoint
        Me.TabRicerca.SelectedTab = TabItemRisultati

        Me.lblMessaggio.Visible = False
        Me.lblMessaggio.Refresh()
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
        IGridRisultato.Focus()
        ' Selects the first cell, then moves right and up so the grid's current row ends up on the
        ' first row.
        IGridRisultato.Cells(0, 0).Selected = True
        'Seleziono la prima Riga 
        IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.KeyRight)
        IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.KeyUp)
    End Sub

    ''' <summary>
    ''' Enables the school filter only when at least one work municipality is configured; otherwise
    ''' it warns and keeps the group disabled. The school combo is bound only the first time, when
    ''' it has no DataSource yet.
    ''' </summary>
    Private Sub CkRicercaPerScuola_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkRicercaPerScuola.CheckedChanged
        If CkRicercaPerScuola.Checked = True Then
            Me.GrSCuole.Enabled = True
            Me.CkRicercaPerScuola.TextColor = Color.Navy

            'chiedo se sono presenti i comuni di lavoro
            If PublicDataTable.pFiltriComuniLavoro Is Nothing OrElse PublicDataTable.pFiltriComuniLavoro.Rows.Count = 0 Then
                MessageBox.Show("Attenzione !!! " & vbCrLf & _
                                        "Non è impostato alcun comune di lavoro," & vbCrLf & _
                                        "pertanto non è possibile effettuare ricerche inerenti alle scuole", "Filtri Comuni non disponibili", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.GrSCuole.Enabled = False

                Exit Sub
            Else
                If Not ComboScuole.DataSource Is Nothing Then
                Else
                    ConnettiComboScuole()
                End If
                ComboScuole.Focus()
                GrSCuole.Enabled = True
            End If
        Else
            Me.CkRicercaPerScuola.TextColor = Color.Maroon
            Me.GrSCuole.Enabled = False
            If Not ComboScuole.DataSource Is Nothing Then
                ' Unchecking resets the school combo to its placeholder, which through the change
                ' handler also clears the class combo.
                ComboScuole.SelectedIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs the same selection step as the toolbar save button.
    ''' </summary>
    Private Sub CmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidaSelezione()
    End Sub

    ''' <summary>
    ''' Enter (character 13) flips the SEL check of the current row, the same as a mouse click does.
    ''' </summary>
    Private Sub IGridRisultato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IGridRisultato.KeyPress
        If e.KeyChar = ChrW(13) AndAlso IGridRisultato.CurRow IsNot Nothing Then
            Dim CurrIndex As Integer = IGridRisultato.CurRow.Index
            Dim _FlagSel As Object = IGridRisultato.Rows(CurrIndex).Cells("sel").Value
            'selezione toggle tipo mouse
            _FlagSel = Not _FlagSel
            IGridRisultato.Rows(CurrIndex).Cells("sel").Value = _FlagSel
        Else
            'nop
        End If
    End Sub

    ''' <summary>
    ''' A click flips the current row's SEL value; with no current row there is nothing to toggle.
    ''' </summary>
    Private Sub IGridRisultato_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.Click
        If IGridRisultato.CurRow Is Nothing Then
            Exit Sub
        End If
        Dim CurrIndex As Integer = IGridRisultato.CurRow.Index
        Dim _FlagSel As Object = IGridRisultato.Rows(CurrIndex).Cells("sel").Value
        'selezione toggle tipo mouse
        _FlagSel = Not _FlagSel
        IGridRisultato.Rows(CurrIndex).Cells("sel").Value = _FlagSel
    End Sub

    ''' <summary>
    ''' Same as the context-menu select-all, but it also shows the progress control and disables
    ''' Bar1 while every row is ticked.
    ''' </summary>
    Private Sub TSelezionaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSelezionaTutto.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Me.CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Bar1.Enabled = False
        SettaTuttiiCheckLibri(True)
        Bar1.Enabled = True
        Me.CP_Caricamento.Visible = False
        Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Application.DoEvents()
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub TDeselezioneTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDeselezioneTutto.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Me.CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Bar1.Enabled = False
        SettaTuttiiCheckLibri(False)
        Bar1.Enabled = True
        Me.CP_Caricamento.Visible = False
        Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Application.DoEvents()
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Flips each row that holds a Boolean: True becomes False and False becomes True. The progress
    ''' control and disabled toolbar are shown for the duration.
    ''' </summary>
    Private Sub TInvertiSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInvertiSelezione.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Bar1.Enabled = False
        Me.CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()

        Dim RowCtrl As Integer = 0
        For RowCtrl = 0 To IGridRisultato.Rows.Count - 1
            Dim _FlagSel As Object = IGridRisultato.Rows(RowCtrl).Cells("sel").Value
            If _FlagSel = False Then
                IGridRisultato.Rows(RowCtrl).Cells("sel").Value = True
            ElseIf _FlagSel = True Then
                IGridRisultato.Rows(RowCtrl).Cells("sel").Value = False
            End If
        Next

        Bar1.Enabled = True
        Me.CP_Caricamento.Visible = False
        Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    Private Sub Tsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsalva.Click
        ValidaSelezione()
    End Sub

    Private Sub tEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tEsci.Click
        _oSetLibriSel = Nothing
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Goes back to the filter tab and restores the compact form size, keeping the last results in
    ''' the grid.
    ''' </summary>
    Private Sub TIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIndietro.Click
        Me.TabRicerca.SelectedTab = TabItemFiltri
        InizializzaStartForm()
    End Sub
#End Region

#Region " BLOCCO MENU CONTESTUALE "

    Private Sub T_LibriSelezionaALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_LibriSelezionaALL.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        SettaTuttiiCheckLibri(True)
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub T_LibriDeselezionaALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_LibriDeselezionaALL.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        SettaTuttiiCheckLibri(False)
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Inverts every row's SEL check, like TInvertiSelezione, but without the progress control.
    ''' </summary>
    Private Sub T_Conferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_Conferma.Click


        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        'Invertiamo la selezione
        Dim RowCtrl As Integer = 0
        For RowCtrl = 0 To IGridRisultato.Rows.Count - 1
            Dim _FlagSel As Object = IGridRisultato.Rows(RowCtrl).Cells("sel").Value
            If _FlagSel = False Then
                IGridRisultato.Rows(RowCtrl).Cells("sel").Value = True
            ElseIf _FlagSel = True Then
                IGridRisultato.Rows(RowCtrl).Cells("sel").Value = False
            End If
        Next
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    Private Sub T_ValidaSelezione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_ValidaSelezione.Click
        ValidaSelezione()
    End Sub

#End Region

#Region " BLOCCO PER COMBO SUGGEST "
    ''' <summary>
    ''' Choosing the placeholder at index 0 clears and disables the class combo, while any real
    ''' school reloads its classes; nothing happens while a combo is being rebound.
    ''' </summary>
    Private Sub ComboScuole_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboScuole.SelectedIndexChanged
        If _InLoading Then Exit Sub
        If Me.ComboScuole.SelectedIndex = 0 Then
            Me.ComboClasseSpec.Enabled = False
            Me.ComboClasseSpec.DataSource = Nothing
        Else
            Me.ConnettiComboSpecializzazione()
        End If
    End Sub
#End Region


#Region " PROGRESS CONTROL "
    ''' <summary>
    ''' Advances the progress control by 10 per tick and wraps at 100, so 90 becomes 100 and is
    ''' reset to 0. DoEvents lets the control repaint between ticks.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        Me.CP_Caricamento.Value += 10
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0
        End If
        Application.DoEvents()
    End Sub
#End Region

End Class
