' Search panel control whose read-only properties expose the publisher code, subject code, ISBN,
' author, title and edition-year text entered by the user. Pulisci empties the text boxes and
' reloads the publisher and subject combos and the ISBN suggestions, while Inizializza reloads
' only the combos. Pressing Enter moves focus field by field. A trimmed ISBN of exactly 13
' characters raises ExecutionStopped instead, with both flags set to True beforehand and
' _EsitoRaisEvent reset to False after the handlers return.
Imports DevComponents.DotNetBar.Controls
Imports dbutility.CalriRia
Public Class UcCercaLibro

    Public Event ExecutionStopped(ByVal Result As Boolean, ByVal NResult As Integer)
    ''' <summary>
    ''' Written only through SetExecRaiseEvent, and read only by that property's getter.
    ''' </summary>
    Private _ExecRaiseEvent As Boolean = False
    ''' <summary>
    ''' Mirrors SetExecRaiseEvent and is cleared right after ExecutionStopped, so an event handler
    ''' reading it sees True while the event runs.
    ''' </summary>
    Public _EsitoRaisEvent As Boolean = False

    ''' <summary>
    ''' After CaricaDataTableAutoComplete, the placeholder row at index 0 makes this return 0 when
    ''' no publisher is chosen.
    ''' </summary>
    Public ReadOnly Property GetCodiceEditore() As Integer
        Get
            Return ComboEditore.SelectedValue
        End Get
    End Property
    Public ReadOnly Property GetCodiceMateria() As Integer
        Get
            Return ComboMaterie.SelectedValue
        End Get
    End Property
    Public ReadOnly Property GetCodiceISBN() As String
        Get
            Return TxtISBN.Text
        End Get
    End Property

    Public ReadOnly Property GetAutore() As String
        Get
            Return TxtAutore.Text
        End Get
    End Property
    Public ReadOnly Property GetTitoloLibro() As String
        Get
            Return TxtTitolo.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns the raw text of txtNovita with no check that it is a year.
    ''' </summary>
    Public ReadOnly Property GetAnnoEdizione() As String
        Get
            Return txtNovita.Text
        End Get
    End Property


    ''' <summary>
    ''' The setter writes both flags to the same value, so setting it to False also clears
    ''' _EsitoRaisEvent.
    ''' </summary>
    Public Property SetExecRaiseEvent() As Boolean
        Get
            Return _ExecRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            _ExecRaiseEvent = value
            _EsitoRaisEvent = value
        End Set
    End Property

    ''' <summary>
    ''' Builds ISBN suggestions from reservation records of operation types 100 and 110. When the
    ''' query gives no rows, the method returns before touching TxtISBN, so any earlier suggestion
    ''' list stays in place.
    ''' </summary>
    Private Sub CaricaDataTableAutoCompleteLibri()

        Dim DataTableAutocompletataISBN As New AutoCompleteStringCollection
        Dim classePrenotazione As New Database.Mapping.TBL_PRENOTAZIONI
        Dim tipoOperzione() As Integer = Nothing
        ' ReDim Preserve on a Nothing array simply creates a two-element array, indices 0 and 1.
        ReDim Preserve tipoOperzione(1)
        tipoOperzione(0) = 100
        tipoOperzione(1) = 110

        _pErrore = ""
        Dim dt = classePrenotazione._GetIsbnDaPrenotazioni(tipoOperzione, _pErrore, True)

        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow
        For Each r In dt.Rows
            ' Each ISBN is added in row order. Repeated ISBNs are added as they come, since
            ' nothing here filters them out.
            DataTableAutocompletataISBN.Add(r("ISBN"))
        Next
        TxtISBN.AutoCompleteMode = AutoCompleteMode.Suggest
        TxtISBN.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtISBN.AutoCompleteCustomSource = DataTableAutocompletataISBN
    End Sub

    Private Sub CaricaDataTableAutoComplete()

        ' Both data sources are detached first, so the new ValueMember and DisplayMember are set
        ' against no source before fresh tables are bound.
        Me.ComboEditore.DataSource = Nothing
        Me.ComboMaterie.DataSource = Nothing

        Dim ComboEditoreValueMember As String = ""
        Dim ComboMaterieValueMember As String = ""
        Dim ComboEditoreDisplayMember As String = ""
        Dim ComboMaterieDisplayMember As String = ""
        Dim CodiceNullo As String = ""
        Dim CodeMaterieNullo As String = ""

        Dim DataTableAutocompletata As New AutoCompleteStringCollection
        ' carica il dataset di dati necessari.
        Dim classeEditori As New Database.Mapping.ANEDI0F
        Dim dtEditori As DataTable = classeEditori.GetRecord_AsDataTable(classeEditori, _pErrore, False)


        CodiceNullo = "0"
        CodeMaterieNullo = "0"


        ComboEditoreValueMember = "CODED"
        ComboEditoreDisplayMember = "EDITORE"
        ComboMaterieValueMember = "COD"
        ComboMaterieDisplayMember = "DESCRI"

        Me.ComboEditore.ValueMember = ComboEditoreValueMember
        Me.ComboEditore.DisplayMember = ComboEditoreDisplayMember

        Dim r As DataRow
        ' Publisher names are collected before the placeholder row exists, so "Nessuna Selezione"
        ' never appears as a suggestion.
        For Each r In dtEditori.Rows
            DataTableAutocompletata.Add(r(ComboEditoreDisplayMember))
        Next

        'AGGiUNGO la riga vuota !
        Dim r0 As DataRow = dtEditori.NewRow
        r0(ComboEditoreValueMember) = CodiceNullo
        r0(ComboEditoreDisplayMember) = "Nessuna Selezione"
        dtEditori.Rows.InsertAt(r0, 0)

        ' lo leghiamo come datasource per la combo editore.
        Me.ComboEditore.DataSource = dtEditori
        Me.ComboEditore.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.ComboEditore.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.ComboEditore.AutoCompleteCustomSource = DataTableAutocompletata

        Me.ComboMaterie.ValueMember = ComboMaterieValueMember
        Me.ComboMaterie.DisplayMember = ComboMaterieDisplayMember
        ' Subjects come from shared tables kept elsewhere, and no placeholder row is added to them
        ' here.
        Me.ComboMaterie.DataSource = PublicDataTable.pMaterie
        Me.ComboMaterie.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.ComboMaterie.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.ComboMaterie.AutoCompleteCustomSource = PublicDataTable.pAutocompletamentoMaterie

    End Sub
    ''' <summary>
    ''' Reloading both lists gives each combo and the ISBN box a freshly built suggestion
    ''' collection.
    ''' </summary>
    Public Sub Pulisci()

        TxtISBN.Text = ""
        TxtAutore.Text = ""
        TxtTitolo.Text = ""
        txtNovita.Text = ""
        CaricaDataTableAutoComplete()
        CaricaDataTableAutoCompleteLibri()

    End Sub
    Public Sub SettaFocus()
        Me.TxtISBN.Focus()
    End Sub

    Public Sub Inizializza()
        CaricaDataTableAutoComplete()
    End Sub

    Private Sub TxtISBN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtISBN.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' For example, a 13-digit ISBN raises the event, while a 10-character one, or one of
            ' any other length, just moves focus to the author box.
            If TxtISBN.Text.Trim.Length = 13 Then
                ' The flag is set before raising so handlers can read it, then cleared once they
                ' return.
                SetExecRaiseEvent = True
                RaiseEvent ExecutionStopped(False, 1)
                _EsitoRaisEvent = False
                Exit Sub
            Else
                TxtAutore.Focus()
            End If

        End If

    End Sub

    Private Sub TxtAutore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAutore.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            TxtTitolo.Focus()
        End If

    End Sub

    Private Sub TxtTitolo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTitolo.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ComboEditore.Focus()
        End If
    End Sub

    Private Sub ComboEditore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboEditore.KeyDown

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' The subject combo has no Enter handler, so the chain ends there.
            ComboMaterie.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each custom button clears only its own box and does not reload any suggestion list.
    ''' </summary>
    Private Sub TxtISBN_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtISBN.ButtonCustomClick
        TxtISBN.Text = ""
    End Sub

    Private Sub TxtAutore_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAutore.ButtonCustomClick
        TxtAutore.Text = ""
    End Sub

    Private Sub TxtTitolo_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTitolo.ButtonCustomClick
        TxtTitolo.Text = ""
    End Sub

    Private Sub txtNovita_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNovita.ButtonCustomClick
        txtNovita.Text = ""
    End Sub
End Class
