''' <summary>
''' A Windows form that lets the user find a school class that has book adoptions and return that
''' class's adopted books to the code that opened it. The constructor loads the list of schools with
''' adoptions once. Load binds the school and specialization combos, fills the text boxes from the
''' constructor arguments and runs the first search. Changes to the school, class or section run the
''' search again and refill the grid. Confirming fills the public _oSetLibriSel array from the
''' selected grid row; cancelling sets it to Nothing; both only hide the form, so the instance and
''' its array stay readable afterwards.
''' </summary>
Public Class FrmImporta
    Inherits DevComponents.DotNetBar.Office2007Form

    Private _DenominazioneScuola As String = ""
    Private _CodScu As Integer = -1
    Private _Classe As String = ""
    Private _Sezione As String = ""
    Private _CodSpe As Integer = -1
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Loaded once in the constructor and only copied after that, so each rebinding of the school
    ''' combo starts again from the real schools alone.
    ''' </summary>
    Private _DtSoloScuoleConAdozione As DataTable
    Private _DtRicerca As DataTable

    ''' <summary>
    ''' Result handed back to the caller: one element per adoption row of the confirmed class, or
    ''' Nothing after cancelling.
    ''' </summary>
    Public _oSetLibriSel() As Strutture.Adozioni.Ricerca = Nothing


    Sub New(ByVal iDenominazioneSCuola As String, ByVal iCodSCu As Integer, ByVal iClasse As String, ByVal iSezione As String, ByVal iCodSpe As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()
        _DenominazioneScuola = iDenominazioneSCuola
        _CodScu = iCodSCu
        _Classe = iClasse
        _Sezione = iSezione
        _CodSpe = iCodSpe
        Dim TabellaScuole As New dbutility.CalriRia.Database.Mapping.ANSCU0F
        ' Any load error is recorded in PublicVariabili._pErrore rather than thrown here.
        _DtSoloScuoleConAdozione = TabellaScuole.GetElencoScuoleConAdozione_AsDataTable(PublicVariabili._pErrore)
    End Sub

    Private Sub FrmImporta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ConnettiComboScuole()
        ' Assigning combo values and text-box text can fire their change handlers, so the search
        ' may run several times during load; the explicit call below runs once every control is
        ' populated.
        ComboScuole.SelectedValue = _CodScu
        TxtClasse.Text = _Classe
        TxtSez.Text = _Sezione
        Connetticombo()
        ' With more than one specialization this selects the "Nessuna Selezione" placeholder (COD
        ' -1); with exactly one, it selects that real row.
        ComboSpecializ.SelectedIndex = 0
        ElaboraAdozioni()
        _InLoading = False
    End Sub
    Private Sub ConnettiComboScuole()
        Dim ColonnaDaVisualizzare As String
        Dim Dt As New DataTable("SCUOLE")
        Dim rw, st As DataRow
        _InLoading = True
        Dim ListaDati As New AutoCompleteStringCollection
        If ComboScuole.Items.Count <= 0 Then
            ComboScuole.DataSource = Nothing
        End If
        ColonnaDaVisualizzare = "Scuola_Comune"
        '
        ' Fare Copia della tabella in memoria 
        ' Perchè essa deve pilotare 2 combo ed una griglia
        '
        Dt = _DtSoloScuoleConAdozione.Copy()
        ComboScuole.ValueMember = "CODSCU"
        ComboScuole.DisplayMember = ColonnaDaVisualizzare
        ' With no schools, the combo gets a single "Nessuna Scuola presente" row with CODSCU -1
        ' and no autocomplete list.
        If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
            st = Dt.NewRow
            st.Item("CODSCU") = -1
            st.Item(ColonnaDaVisualizzare) = "Nessuna Scuola presente"
            Dt.Rows.InsertAt(st, 0)
            _InLoading = False
            ComboScuole.DataSource = Dt
            ComboScuole.SelectedIndex = 0
        Else
            ' Suggestions are collected before the placeholder is inserted, so "Nessuna Selezione"
            ' is never offered as a suggestion.
            For Each rw In Dt.Rows
                ListaDati.Add(rw(ColonnaDaVisualizzare).ToString)
            Next
            rw = Dt.NewRow
            rw.Item("CODSCU") = -1
            rw.Item(ColonnaDaVisualizzare) = "Nessuna Selezione"
            Dt.Rows.InsertAt(rw, 0)

            ComboScuole.AutoCompleteMode = AutoCompleteMode.Suggest
            ComboScuole.AutoCompleteSource = AutoCompleteSource.CustomSource
            ComboScuole.AutoCompleteCustomSource = ListaDati
            _InLoading = False

            ' ValueMember and DisplayMember are set before DataSource, so binding uses them at
            ' once.
            ComboScuole.DataSource = Dt
            ComboScuole.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds the adoption filter from the four key cells of the first selected grid row, then
    ''' looks up each adopted book and copies its data into _oSetLibriSel. It needs a selected row,
    ''' which is why CmdSalva is enabled only while the selection is not empty.
    ''' </summary>
    Private Sub ValidaSelezione()

        lblrisultato.Text = "Operazione di Seleziona in Corso"
        lblrisultato.Refresh()
        ' Lets the label repaint before the form is disabled and the queries start.
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Enabled = False

        Dim i As Integer = 0
        Dim ElementoScelto As Integer = 0
        Dim DtElenco As DataTable
        Dim TabellaAdozioni As New dbutility.CalriRia.Database.Mapping.ANADO0F
        TabellaAdozioni.CODSCU = IGridRisultato.SelectedRows(0).Cells("CODSCU").Value
        TabellaAdozioni.SEZ = IGridRisultato.SelectedRows(0).Cells("SEZ").Value
        TabellaAdozioni.CLASSE = IGridRisultato.SelectedRows(0).Cells("CLASSE").Value
        TabellaAdozioni.SPE = IGridRisultato.SelectedRows(0).Cells("SPE").Value
        DtElenco = TabellaAdozioni.GetRecord_AsDataTable(TabellaAdozioni, PublicVariabili._pErrore)
        For i = 0 To DtElenco.Rows.Count - 1
            ElementoScelto += 1

            ' Grows the array by one element per row, so ElementoScelto - 1 always equals i; for
            ' example, three adoption rows give indices 0 to 2.
            ReDim Preserve _oSetLibriSel(ElementoScelto - 1)
            _oSetLibriSel(ElementoScelto - 1).IdLibro = DtElenco.Rows(i).Item("CODLIB")
            Dim TabellaLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F
            Dim lDtLibro As DataTable
            TabellaLibro.CDPAR = DtElenco.Rows(i).Item("CODLIB")
            lDtLibro = TabellaLibro.GetRecordJoinRicerca_AsDataTable(TabellaLibro, PublicVariabili._pErrore, False)
            Try
                ' A missing subject code falls back to -1 and a missing subject name to an empty
                ' string; ISBN, publisher and author are read with no fallback.
                _oSetLibriSel(ElementoScelto - 1).IdMateria = lDtLibro.Rows(0).Item("CODMAT")
            Catch ex As Exception
                _oSetLibriSel(ElementoScelto - 1).IdMateria = -1
            End Try
            _oSetLibriSel(ElementoScelto - 1).Isbn = lDtLibro.Rows(0).Item("CODISBN")
            Try
                _oSetLibriSel(ElementoScelto - 1).Materia = lDtLibro.Rows(0).Item("Materia")
            Catch ex As Exception
                _oSetLibriSel(ElementoScelto - 1).Materia = ""
            End Try
            _oSetLibriSel(ElementoScelto - 1).IdEditore = lDtLibro.Rows(0).Item("CODED")
            _oSetLibriSel(ElementoScelto - 1).Editore = lDtLibro.Rows(0).Item("EDITORE")
            _oSetLibriSel(ElementoScelto - 1).Autore = lDtLibro.Rows(0).Item("AUTORE")
            Try
                ' If the adoption id cannot be read, it defaults to 1.
                _oSetLibriSel(ElementoScelto - 1).IdAdozione = DtElenco.Rows(i).Item("IdAdozioni")
            Catch ex As Exception
                _oSetLibriSel(ElementoScelto - 1).IdAdozione = 1
            End Try

            _oSetLibriSel(ElementoScelto - 1).Consigliato = DtElenco.Rows(i).Item("Consigliato")
            _oSetLibriSel(ElementoScelto - 1).Possesso = DtElenco.Rows(i).Item("Possesso")
        Next
        Cursor = Cursors.Arrow
        Enabled = True

        Me.Hide()
    End Sub
    Private Sub ElaboraAdozioni()

        Dim TabellaAdozioni As New dbutility.CalriRia.Database.Mapping.ANADO0F
        TabellaAdozioni.CODSCU = ComboScuole.SelectedValue
        TabellaAdozioni.SEZ = TxtSez.Text
        TabellaAdozioni.CLASSE = TxtClasse.Text
        ' Any value other than 112, including the -1 placeholder, becomes the SPE filter; with 112
        ' no SPE filter is set.
        If ComboSpecializ.SelectedValue <> 112 Then
            TabellaAdozioni.SPE = ComboSpecializ.SelectedValue
        End If
        _DtRicerca = TabellaAdozioni.GetElencoScuoleConAdozioneRicerca_AsDataTable(TabellaAdozioni, PublicVariabili._pErrore, False)
        ' The grid is refilled from _DtRicerca on every search, and the selection may change, so
        ' the save button is re-evaluated right after.
        IGridRisultato.FillWithData(_DtRicerca)
        CmdSalva.Enabled = IGridRisultato.SelectedRows.Count > 0
        LayOutGriglia()
        Application.DoEvents()
        ' For example, five matching rows show "5 Istituti ".
        lblrisultato.Text = IGridRisultato.Rows.Count & " Istituti "
    End Sub
    ''' <summary>
    ''' Matches each column header in upper case, shows the five known columns with display captions
    ''' and hides every other column. BeginUpdate and EndUpdate batch the changes into a single
    ''' repaint.
    ''' </summary>
    Private Sub LayOutGriglia()
        IGridRisultato.BeginUpdate()
        Dim i As Integer = 0
        Dim ColName As String
        For i = 0 To IGridRisultato.Cols.Count - 1
            ColName = IGridRisultato.Cols(i).Text.ToString.ToUpper()
            Select Case ColName
                Case "SCUOLA"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Scuola"
                    IGridRisultato.Cols(i).Width = 130

                Case "TIPOISTITUTO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "TIPO"
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case "CLASSE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Classe"
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case "SEZ"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Sez."
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case "DESCRI"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Specializ."
                    IGridRisultato.Cols(i).AutoWidth(True)

                Case Else
                    IGridRisultato.Cols(i).Visible = False
            End Select
        Next
        IGridRisultato.EndUpdate()
    End Sub
    ''' <summary>
    ''' Loads every specialization row into the combo. The "Nessuna Selezione" row is added only
    ''' when there is more than one row, and the autocomplete list is built from the real rows only.
    ''' </summary>
    Private Sub Connetticombo()
        Dim ColonnaDaVisualizzare As String
        Dim Dt As New DataTable("SPE")
        Dim rw As DataRow
        Dim ListaDati As New AutoCompleteStringCollection
        ColonnaDaVisualizzare = "DESCRI"
        Dim TabellaAdozioni As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dim TabellaSPE As New dbutility.CalriRia.Database.Mapping.ANASPEOF
        TabellaAdozioni.CLASSE = TxtClasse.Text.Trim.ToUpper
        TabellaAdozioni.SEZ = TxtSez.Text.Trim.ToUpper
        Dt = TabellaSPE.GetRecord_AsDataTable(TabellaSPE, PublicVariabili._pErrore)
        ComboSpecializ.ValueMember = "COD"
        ComboSpecializ.DisplayMember = ColonnaDaVisualizzare
        For Each rw In Dt.Rows
            ListaDati.Add(rw.Item(ColonnaDaVisualizzare))
        Next
        If Dt.Rows.Count > 1 Then
            rw = Dt.NewRow
            rw.Item("COD") = -1
            rw.Item("DESCRI") = "Nessuna Selezione"
            Dt.Rows.InsertAt(rw, 0)
        End If

        ComboSpecializ.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboSpecializ.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboSpecializ.AutoCompleteCustomSource = ListaDati
        _InLoading = False

        ComboSpecializ.DataSource = Dt
    End Sub
    Private Sub CmdEsciTS2_Click(sender As Object, e As EventArgs) Handles CmdEsciTS2.Click
        ' Nothing tells the caller that no selection was confirmed.
        _oSetLibriSel = Nothing
        Me.Hide()
    End Sub
    Private Sub CmdSalva_Click(sender As Object, e As EventArgs) Handles CmdSalva.Click
        Cursor = Cursors.WaitCursor
        Enabled = False
        ' ValidaSelezione also hides the form and resets the cursor and Enabled state itself; the
        ' lines after it repeat that.
        ValidaSelezione()
        Cursor = Cursors.Arrow
        Enabled = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Every keystroke reruns the search. Focus jumps to the section box once the trimmed class is
    ''' one character long, such as "3"; otherwise it stays in the class box.
    ''' </summary>
    Private Sub TxtClasse_TextChanged(sender As Object, e As EventArgs) Handles TxtClasse.TextChanged
        ElaboraAdozioni()
        If TxtClasse.Text.Trim.Length = 1 Then
            TxtSez.Focus()
        Else
            TxtClasse.Focus()
        End If
    End Sub

    Private Sub ComboScuole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboScuole.SelectedIndexChanged
        ElaboraAdozioni()
    End Sub

    ''' <summary>
    ''' The section filter is applied only when the field loses focus, not on each keystroke as the
    ''' class filter is.
    ''' </summary>
    Private Sub TxtSez_LostFocus(sender As Object, e As EventArgs) Handles TxtSez.LostFocus
        ElaboraAdozioni()
    End Sub

    Private Sub IGridRisultato_SelectionChanged(sender As Object, e As EventArgs) Handles IGridRisultato.SelectionChanged
        ' Keeps confirmation possible only while a grid row is selected.
        CmdSalva.Enabled = IGridRisultato.SelectedRows.Count > 0
    End Sub
End Class
