' Maintains the groups stored as ANREDI0F records. The form loads every group into
' IGridGruppoEditori. Selecting a row fills the name box, the grid of ANEDI0F rows whose RAGGEDI
' holds the group's code, and the export-format check boxes. Toolbar handlers move StatoForm
' between "LETTURA", "INSERIMENTO" and "MODIFICA": ModalitaInserisci unlocks the editing controls
' and ModalitaNormale locks them again. Saving validates the group through ControllaVincoli,
' writes it, writes one APP_TRACCIATORECORD row per checked format, rebuilds
' InfoTracciati.ListaTracciati, and then reselects the group so the check boxes are read back from
' the refreshed list.
Imports dbutility
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports System.Data
Imports TenTec.Windows.iGridLib
Imports TenTec

Public Class FrmAnagraficaGruppoEditori

    ''' <summary>
    ''' Blank ANREDI0F passed to its own GetRecord_AsDataTable in CaricaDataSet to read the group
    ''' list; no field is set on it in this form.
    ''' </summary>
    Dim Objgruppoeditori As New ANREDI0F
    Dim ObjEditori As New ANEDI0F
    Private _DtGruppoEditori As New DataTable
    Private _DtEditori As New DataTable
    ''' <summary>
    ''' Code of the group last shown by SelezionaRiga or just inserted. The modify branch of
    ''' SalvaAnagrafica reloads the record by this code, so it must be set before a save in
    ''' "MODIFICA" state.
    ''' </summary>
    Private _codiceSelezionato As Integer
    ''' <summary>
    ''' Group count that ModalitaNormale uses to pick the empty-list toolbar or the normal one. It
    ''' is set on Shown and after a delete, and raised by one after a successful insert.
    ''' </summary>
    Private Nrecord As Integer
    Private RecordCorrente As Integer
    ''' <summary>
    ''' Holds "LETTURA", "INSERIMENTO" or "MODIFICA" in this form. SalvaAnagrafica and its final
    ''' reselection branch on it, and SelectionChanged also tests for "RICERCA".
    ''' </summary>
    Dim StatoForm As String
    ''' <summary>
    ''' When True the form opens already in insert mode and hides itself after the save, leaving the
    ''' outcome in _CodiceInserito.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' Outcome of a save made with FlagInserimentoEsterno set. It holds the new code on success, -1
    ''' when the insert fails and 0 when a modify fails. It stays 0 until a save runs.
    ''' </summary>
    Public _CodiceInserito As Integer = 0
    Sub New()
        InitializeComponent()
        FlagInserimentoEsterno = False
    End Sub

    ''' <summary>
    ''' Constructor for callers that need the form to start in insert mode and report the saved
    ''' code.
    ''' </summary>
    Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        InitializeComponent()
        FlagInserimentoEsterno = IFlagInserimentoEsterno
    End Sub
    ''' <summary>
    ''' An external-insert form starts in "INSERIMENTO" with the insert toolbar and the name box as
    ''' designed. Otherwise the box is made read-only, kept white with navy text, and the state is
    ''' "LETTURA".
    ''' </summary>
    Private Sub FrmAnagraficaGruppoEditori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If FlagInserimentoEsterno Then
            StatoForm = "INSERIMENTO"
            GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            TxtDenominazione.ReadOnly = True
            TxtDenominazione.BackColor = Color.White
            TxtDenominazione.ForeColor = Color.Navy
            StatoForm = "LETTURA"
        End If

    End Sub

    Private Sub FrmAnagraficaGruppoEditori_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs on Shown, once the form is on screen, so the progress panel that CaricaDataSet
        ' makes visible can be painted.
        CaricaDataSet()
        ' The grid is counted rather than the table. An empty or failed read leaves the grid
        ' unfilled, so Nrecord becomes 0 and the empty-list toolbar is used.
        Nrecord = IGridGruppoEditori.Rows.Count
        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Ente Presente : "
        Else
            GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
            LabelXGrid.Text = "Anagrafica Gruppi Editori Presenti : " & IGridGruppoEditori.Rows.Count
        End If

    End Sub
    ''' <summary>
    ''' Reads every group and fills IGridGruppoEditori, then hides the bookkeeping columns and shows
    ''' only RAGGEDIT under a readable header. When the read returns Nothing or no rows, the method
    ''' exits before the grid is touched.
    ''' </summary>
    Private Sub CaricaDataSet()
        Dim DataSet1 As New DataSet
        ' The False flag is the one used on every plain record read in this form; only the
        ' similarity lookup in ControllaVincoli passes True.
        _DtGruppoEditori = Objgruppoeditori.GetRecord_AsDataTable(Objgruppoeditori, _pErrore, False)

        If _DtGruppoEditori Is Nothing OrElse _DtGruppoEditori.Rows.Count = 0 Then
            Exit Sub
        Else
            ' The panel is shown and its timer started before the fill. The short sleep and
            ' DoEvents let the UI thread paint the panel, because FillWithData then runs on that
            ' same thread.
            CP_Caricamento.Visible = True
            Timer_Avanzamento.Enabled = True
            Threading.Thread.Sleep(100)
            Application.DoEvents()

            IGridGruppoEditori.FillWithData(_DtGruppoEditori)
            ' Once FillWithData returns, the panel is hidden again and its timer stopped.
            CP_Caricamento.Visible = False
            Timer_Avanzamento.Enabled = False
            Threading.Thread.Sleep(100)
            Application.DoEvents()
            ' Columns are addressed by field name, so the read must return UTENTE, DATA, CODRED,
            ' CODAGG and RAGGEDIT. CODRED stays in the grid though hidden, because SelezionaRiga
            ' and TDel_Click read it from the selected row.
            IGridGruppoEditori.Cols("UTENTE").Visible = False
            IGridGruppoEditori.Cols("DATA").Visible = False
            IGridGruppoEditori.Cols("CODRED").Visible = False
            IGridGruppoEditori.Cols("CODAGG").Visible = False
            IGridGruppoEditori.Cols("RAGGEDIT").Visible = True
            IGridGruppoEditori.Cols("RAGGEDIT").Text = "Gruppo Editori "
            IGridGruppoEditori.Cols("RAGGEDIT").AutoWidth(True)

        End If
    End Sub
    ''' <summary>
    ''' Shows one group. It clears every export check box, resolves the group code, re-checks the
    ''' box for the group's stored layout, then fills the name box and the editori grid. With CODRED
    ''' 0 the code comes from the selected grid rows; otherwise the given code is used, as
    ''' SalvaAnagrafica does after reloading the grid. It returns the code as text, or an empty
    ''' string when the grid is empty or the selected code cannot be read.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODRED As Integer = 0) As String

        Dim _DRow As DataRow = Nothing
        Dim _CodRed As Integer = 0

        If IGridGruppoEditori.Rows.Count = 0 Then
            Return ""
        Else

            ' Clearing first means a group with no stored layout shows no box checked, instead of
            ' keeping the choices of the group shown before.
            CK_ESPORTAFILE.Checked = False
            CK_BOOK.Checked = False
            CK_BOOK_TXT.Checked = False
            CK_DEAGOSTINI.Checked = False
            CK_ZANICHELLI.Checked = False
            Ck_Atlas.Checked = False
            CK_LOESHER.Checked = False
            ck_LaWeb.Checked = False
            Ck_Pearson.Checked = False
            ck_Edmund1.Checked = False
            ck_Edmund2.Checked = False
            ck_RCS_13.Checked = False
            ck_RCS_8.Checked = False
            ck_Arnoldo.Checked = False

            If CODRED = 0 Then
                ' With several rows selected, each is read in turn and the last one's code is
                ' kept.
                For indice As Integer = 0 To IGridGruppoEditori.SelectedRows.Count - 1
                    _CodRed = 0
                    Try
                        ' A missing or non-numeric CODRED cell makes the conversion throw. The
                        ' message is then shown and nothing else is loaded.
                        _CodRed = Convert.ToInt32(IGridGruppoEditori.SelectedRows(indice).Cells("CODRED").Value.ToString())
                        _codiceSelezionato = _CodRed
                    Catch ex As Exception
                        MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return ""
                    End Try
                Next
            Else
                _CodRed = CODRED
                _codiceSelezionato = _CodRed
            End If

            ' A zero or negative code returns here as text. The check boxes are already cleared,
            ' while the name box and the editori grid keep their previous content.
            If _CodRed <= 0 Then Return _CodRed

            _pErrore = ""
            ' The constructor taking a code loads the stored group; its RAGGEDIT fills the name
            ' box further down.
            Dim _ANREDI0F As New ANREDI0F(_CodRed)

            ' The first entry in InfoTracciati.ListaTracciati with this group's code decides the
            ' box. Because of Exit For, only one box is re-checked even when several entries carry
            ' the code.
            For Each _CercaTracciati As Strutture.TracciatiRecord.Editori.Tracciati In InfoTracciati.ListaTracciati

                If _CercaTracciati.Coded = _CodRed Then

                    CK_ESPORTAFILE.Checked = True
                    ' PathFile is upper-cased so the stored case does not matter. For example,
                    ' SalvaAnagrafica writes "DeAgo.xml", which becomes "DEAGO.XML" and checks
                    ' CK_DEAGOSTINI. Some formats accept two spellings.
                    Select Case _CercaTracciati.PathFile.ToString.ToUpper
                        Case "ZANICHELLI.XML"
                            CK_ZANICHELLI.Checked = True
                        Case "ATLAS.XML"
                            Ck_Atlas.Checked = True
                        Case "LOESCHER.XML", "LOESHER.XML"
                            CK_LOESHER.Checked = True
                        Case "DEAGO.XML"
                            CK_DEAGOSTINI.Checked = True
                        Case "BOOK.XML"
                            CK_BOOK.Checked = True
                        Case "BOOK_TXT.XML"
                            CK_BOOK_TXT.Checked = True
                        Case "RCS.XML"
                            ck_RCS_13.Checked = True
                        Case "RCS_8.XML"
                            ck_RCS_8.Checked = True
                        Case "PEARSON.XML"
                            Ck_Pearson.Checked = True
                        Case "LEAWEB.XML", "LEAWEB.CSV"
                            ck_LaWeb.Checked = True
                        Case "EDUMOND1.XML"
                            ck_Edmund1.Checked = True
                        Case "EDUMOND2.XML"
                            ck_Edmund2.Checked = True
                        Case "ARNOLDO.XLS"
                            ck_Arnoldo.Checked = True
                    End Select

                    Exit For

                End If
            Next

            TxtDenominazione.Text = _ANREDI0F.RAGGEDIT
            Dim _ANEDI0F As New ANEDI0F
            ' The blank ANEDI0F is passed with only RAGGEDI set to this group's code.
            ' T_AddEditore_Click and T_deLEditore_Click change membership by rewriting this same
            ' field.
            _ANEDI0F.RAGGEDI = _CodRed
            _DtEditori = _ANEDI0F.GetRecord_AsDataTable(_ANEDI0F, _pErrore, False)
            IGridEditori.FillWithData(_DtEditori)
            ModificaLayoutDataGridEditori()
            Return _CodRed
        End If


    End Function

    ''' <summary>
    ''' Walks the editori grid columns by upper-cased header text. "EDITORE", "COMUNE" and "INDI"
    ''' are renamed (for example "INDI" becomes "Indirizzo"), shown, sized to their content and made
    ''' read-only; every other column is hidden. It runs after each fill of IGridEditori.
    ''' </summary>
    Private Sub ModificaLayoutDataGridEditori()

        Dim _Indice As Integer = 0
        For _Indice = 0 To IGridEditori.Cols.Count - 1
            Select Case IGridEditori.Cols(_Indice).Text.ToString().ToUpper
                Case "EDITORE"
                    IGridEditori.Cols(_Indice).Text = "Editore"
                    IGridEditori.Cols(_Indice).Visible = True
                    IGridEditori.Cols(_Indice).AutoWidth(True)
                    IGridEditori.Cols(_Indice).CellStyle.ReadOnly = iGBool.True
                Case "COMUNE"
                    IGridEditori.Cols(_Indice).Text = "Comune"
                    IGridEditori.Cols(_Indice).Visible = True
                    IGridEditori.Cols(_Indice).AutoWidth(True)
                    IGridEditori.Cols(_Indice).CellStyle.ReadOnly = iGBool.True
                Case "INDI"
                    IGridEditori.Cols(_Indice).Text = "Indirizzo"
                    IGridEditori.Cols(_Indice).Visible = True
                    IGridEditori.Cols(_Indice).AutoWidth(True)
                    IGridEditori.Cols(_Indice).CellStyle.ReadOnly = iGBool.True
                Case Else
                    IGridEditori.Cols(_Indice).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Returns the form to read mode. It locks the name box and the export controls, then picks the
    ''' toolbar from Nrecord, so Nrecord must be current before the call. With groups present, the
    ''' editori add and remove buttons are enabled again. The groups grid is re-enabled so that
    ''' selection drives SelezionaRiga again.
    ''' </summary>
    Private Sub ModalitaNormale()
        StatoForm = "LETTURA"
        TxtDenominazione.ReadOnly = True
        TxtDenominazione.BackColor = Color.WhiteSmoke
        grEsporta.Enabled = False
        CK_ESPORTAFILE.Enabled = False
        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Gruppo Editori Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_redo(ToolStrip)
            T_AddEditore.Enabled = True
            T_deLEditore.Enabled = True
            LabelXGrid.Text = "Anagrafica Gruppo Editori Presente : " & IGridGruppoEditori.Rows.Count
        End If
        IGridGruppoEditori.Enabled = True

    End Sub

    ''' <summary>
    ''' Prepares editing for the given state. Insert first reads the highest group code through
    ''' GetMaxCodiceGruppo; on failure the message is shown and nothing is unlocked. Insert then
    ''' empties and unlocks the name box. Modify unlocks the name box together with the export
    ''' controls, including CK_ESPORTAFILE.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)

        Select Case stato
            Case "INSERIMENTO"
                Dim Err As String = String.Empty
                Dim MaxCodice As Integer = 0
                If Not GetMaxCodiceGruppo(MaxCodice, Err) Then
                    MessageBox.Show(Err, "Nuovo")
                    Exit Sub
                Else
                    TxtDenominazione.Text = ""
                    TxtDenominazione.ReadOnly = False
                    TxtDenominazione.BackColor = Color.White
                    grEsporta.Enabled = True

                    Dim _Agg As New ANREDI0F
                    _Agg.CODRED = MaxCodice + 1
                    _Agg.RAGGEDIT = TxtDenominazione.Text

                    GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
                    ' Editori add and remove stay off while editing, because they act on the group
                    ' selected in the grid.
                    T_AddEditore.Enabled = False
                    T_deLEditore.Enabled = False
                End If
            Case "MODIFICA"
                TxtDenominazione.ReadOnly = False
                TxtDenominazione.BackColor = Color.White
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
                grEsporta.Enabled = True
                CK_ESPORTAFILE.Enabled = True
                T_AddEditore.Enabled = False
                T_deLEditore.Enabled = False
        End Select
        ' A disabled groups grid takes no user selection. A selection change would call
        ' SelezionaRiga and overwrite the name box and check boxes being edited.
        IGridGruppoEditori.Enabled = False

    End Sub

    ''' <summary>
    ''' Wraps the query-layer GetMaxCOD. iResult receives the highest code, Err receives the error
    ''' text, and the Boolean result reports success.
    ''' </summary>
    Private Function GetMaxCodiceGruppo(ByRef iResult As Integer, ByRef Err As String) As Boolean

        Dim _Query As New dbutility.CalriRia.Database.Query.ANREDI0F

        If Not _Query.GetMaxCOD(iResult, Err) Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Validates and writes the group, rewrites its export layout rows, reloads the layout list and
    ''' the groups grid, and reselects the saved group. A failed check leaves through Exit Function,
    ''' which returns False, the Boolean default, so TSave_Click keeps the form in edit mode.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean

        Dim _Esito As Boolean
        Dim Ianagrafica As New ANREDI0F
        Ianagrafica.RAGGEDIT = TxtDenominazione.Text
        Ianagrafica.UTENTE = Utente.Denominazione

        If Not (ControllaVincoli(Ianagrafica, StatoForm)) Then
            Exit Function
        End If

        Select Case StatoForm

            Case "INSERIMENTO"


                ' The code is the current highest plus one, read at save time: with 41 as the
                ' highest, the group gets 42. _codiceSelezionato follows it so the new group
                ' counts as the selected one.
                _CodiceInserito = Ianagrafica.GetMaxCod(_pErrore) + 1
                Ianagrafica.CODRED = _CodiceInserito
                _codiceSelezionato = _CodiceInserito

                Dim msgE As String = ""
                ' A zero result from _Inserisci counts as failure.
                _Esito = (Ianagrafica._Inserisci(Ianagrafica, msgE) <> 0)
                If Not _Esito Then
                    MessageBox.Show("Attenzione !!! " + vbCrLf + "L'inserimento non è andato a buon fine" + vbCrLf + "Controllare La connessione al Server " + vbCrLf + "Errore : " + msgE, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' For an external insert, the failure is reported as -1 in _CodiceInserito
                    ' before the form hides.
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = -1
                        Me.Hide()
                    End If
                    Return False
                ElseIf FlagInserimentoEsterno Then
                    Me.Hide()
                    Return True
                End If

                _pErrore = ""

                If _Esito Then
                    ' Keeps Nrecord in step, so ModalitaNormale, run by TSave_Click, leaves the
                    ' empty-list toolbar after the first insert (0 becomes 1).
                    Nrecord += 1
                End If

            Case "MODIFICA"

                _pErrore = ""

                ' The stored record is reloaded by the selected code and only RAGGEDIT and the
                ' user are replaced.
                Ianagrafica = New ANREDI0F(_codiceSelezionato)
                Ianagrafica.RAGGEDIT = TxtDenominazione.Text
                Ianagrafica.UTENTE = Utente.Denominazione
                _pErrore = ""
                ' As with the insert, a zero result means the update failed.
                _Esito = (Ianagrafica._Modifica(Ianagrafica, _pErrore) <> 0)

                If Not _Esito Then
                    MessageBox.Show("Attenzione !!! " + vbCrLf + "La modifica di " & Ianagrafica.RAGGEDIT & " non è andato a buon fine" + vbCrLf + "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                ElseIf FlagInserimentoEsterno Then
                    ' An external modify reports the group's code and hides the form; the layout
                    ' rows are not rewritten on this path either.
                    _CodiceInserito = Ianagrafica.CODRED
                    Me.Hide()
                    Return True
                End If

        End Select

        _pErrore = ""

        ' Layout rows are written only with the master box checked. Each format box checks it when
        ' ticked, but unticking the master box afterwards skips every block below.
        If CK_ESPORTAFILE.Checked Then

            ' Every format block below follows the same pattern with its own file names. It calls
            ' _DeleteByCodRed for the group's code, then looks up an APP_TRACCIATORECORD by code
            ' and NomeFile. Only when that lookup returns nothing does it insert a row whose
            ' FilePath is the value SelezionaRiga later maps back to this check box.
            If ck_Edmund1.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "EDUMOND1.CSV"
                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "EDUMOND1.Xml"
                    _TipoFile.NomeFile = "EDUMOND1.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If ck_Edmund2.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "EDUMOND2.CSV"
                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "EDUMOND2.Xml"
                    _TipoFile.NomeFile = "EDUMOND2.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            ' "Zanichelli.xml" upper-cases to "ZANICHELLI.XML", the case that re-checks
            ' CK_ZANICHELLI.
            If CK_ZANICHELLI.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "ZANICH.ord"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "Zanichelli.xml"
                    _TipoFile.NomeFile = "ZANICH.ord"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If

            End If

            If Ck_Atlas.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "ATLAS.ord"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "ATLAS.xml"
                    _TipoFile.NomeFile = "ATLAS.ord"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If

            End If

            If CK_DEAGOSTINI.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "DEAGO.Ord"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "DeAgo.xml"
                    _TipoFile.NomeFile = "DEAGO.Ord"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If CK_LOESHER.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "LOESCHER.Ord"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                    _TipoFile.FilePath = "Loesher.xml"
                    _TipoFile.NomeFile = "LOESCHER.Ord"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If CK_BOOK.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "BOOK.csv"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "BOOK.xml"
                    _TipoFile.NomeFile = "BOOK.csv"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If CK_BOOK_TXT.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "BOOK.txt"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "BOOK_TXT.xml"
                    _TipoFile.NomeFile = "BOOK.txt"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            ' FilePath "RCS.xml" maps back to ck_RCS_13 in SelezionaRiga, while "RCS_8.xml" in the
            ' next block maps to ck_RCS_8.
            If ck_RCS_13.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "RCS.CSV"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "RCS.xml"
                    _TipoFile.NomeFile = "Rcs.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If ck_RCS_8.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "RCS_8.CSV"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "RCS_8.xml"
                    _TipoFile.NomeFile = "Rcs_8.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If

            End If

            If Ck_Pearson.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "PEARSON.CSV"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "PEARSON.xml"
                    _TipoFile.NomeFile = "Pearson.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If ck_LaWeb.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "LeaWeb.CSV"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "LeaWeb.xml"
                    _TipoFile.NomeFile = "LeaWeb.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

            If ck_Arnoldo.Checked Then

                Dim _TipoFile As New APP_TRACCIATORECORD
                _TipoFile.CodRed = Ianagrafica.CODRED
                _TipoFile._DeleteByCodRed(_TipoFile, _pErrore)
                _TipoFile.NomeFile = "ARNOLDO.XLS"

                Dim dts As DataTable = _TipoFile.GetRecord_AsDataTable(_TipoFile, _pErrore)

                If dts Is Nothing OrElse dts.Rows.Count = 0 Then
                    _TipoFile.FilePath = "ARNOLDO.XLS"
                    _TipoFile.NomeFile = "ARNOLDO.CSV"
                    _TipoFile._Inserisci(_TipoFile, False)
                End If
            End If

        End If

        ' The in-memory layout list is rebuilt from every APP_TRACCIATORECORD row. The closing
        ' SelezionaRiga call therefore sees the rows just written; without the rebuild the check
        ' boxes would show the layouts as they were before the save.
        InfoTracciati.ListaTracciati.Clear()

        Dim _ElencoTracciati As New APP_TRACCIATORECORD
        Dim dts1 As DataTable = _ElencoTracciati.GetRecord_AsDataTable(_ElencoTracciati, _pErrore)

        For i = 0 To dts1.Rows.Count - 1

            Dim TracciatiRecord As New Strutture.TracciatiRecord.Editori.Tracciati
            ' Each row must carry id, Codred, FilePath, IsProprietario and NomeFile; every rebuilt
            ' entry is marked Aggiornato.
            TracciatiRecord.id = dts1.Rows(i).Item("id")
            TracciatiRecord.Coded = dts1.Rows(i).Item("Codred")
            TracciatiRecord.PathFile = dts1.Rows(i).Item("FilePath")
            TracciatiRecord.IsProprietario = dts1.Rows(i).Item("IsProprietario")
            TracciatiRecord.Aggiornato = True
            TracciatiRecord.NomeFile = dts1.Rows(i).Item("NomeFile")

            InfoTracciati.ListaTracciati.Add(TracciatiRecord)
        Next

        Dim RigaGrid As Integer = 0
        Try
            If IGridGruppoEditori.Rows.Count > 0 AndAlso StatoForm = "MODIFICA" Then
                RigaGrid = IGridGruppoEditori.SelectedRows(0).Index
            End If
        Catch ex As Exception
        End Try

        ' Insert reselects by _CodiceInserito, while modify keeps the selected code here, because
        ' CaricaDataSet refills the grid.
        Dim _CodRed As Integer = -1
        If StatoForm = "MODIFICA" Then
            _CodRed = _codiceSelezionato
        End If

        ' Reloading replaces the grid rows, so the saved group is shown again by its code rather
        ' than by its grid position.
        CaricaDataSet()

        TxtDenominazione.ReadOnly = True
        TxtDenominazione.BackColor = Color.WhiteSmoke

        Select Case StatoForm
            Case "INSERIMENTO"
                SelezionaRiga(_CodiceInserito)
            Case "MODIFICA"
                SelezionaRiga(_CodRed)
            Case Else
                ' Any state other than insert or modify returns False, after the writes above have
                ' run.
                Return False
        End Select
        Return True

    End Function

    ''' <summary>
    ''' Returns False when the name is blank or when, on insert, the user declines after similar
    ''' groups are found. The similarity test drops the last three characters and looks up groups by
    ''' the shortened name: "EDITORI UNITI" is searched as "EDITORI UN". Names of three characters
    ''' or fewer skip the test.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As ANREDI0F, ByVal StatoForm As String) As Boolean

        ' XXX is replaced with the field name when the message is shown.
        Dim MsgCampoObbligatorio As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" + vbCrLf + " Impossibile continuare!!!"
        ' RAGGEDIT comes from the text box, which accepts upper case only. A blank name stops the
        ' save.
        If Ianagrafica.RAGGEDIT.Trim.Length = 0 Then
            MessageBox.Show("Attenzione  " + vbCrLf + MsgCampoObbligatorio.Replace("XXX", "DENOMINAZIONE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else

            ' --- Se è ul inserimento o stato aggiunta Cerco se è una anagrafica simile

            If StatoForm = "INSERIMENTO" Then

                Dim _Anagrafica As New ANREDI0F

                If Ianagrafica.RAGGEDIT.Length > 3 Then
                    _Anagrafica.RAGGEDIT = Ianagrafica.RAGGEDIT.Substring(0, Ianagrafica.RAGGEDIT.Length - 3)

                    _pErrore = ""

                    ' True is passed here, unlike the False of the other reads in this form. The
                    ' number of rows returned is quoted in the question.
                    Dim dts As DataTable = _Anagrafica.GetRecord_AsDataTable(_Anagrafica, _pErrore, True)
                    If Not dts Is Nothing AndAlso dts.Rows.Count > 0 Then
                        If MessageBox.Show("Attenzione " + vbCrLf + "l'anagrafica gruppo Editori, presenta forti similituini con altri " & dts.Rows.Count & " Record" +
                                               vbCrLf + "Continuare con l'inserimento ? ", "Anagrafica Simile ",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Return False
                    End If
                End If

            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Cancel: leaves edit mode and shows again the group selected in the grid, which replaces the
    ''' edited name and check boxes with the stored ones.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click

        ModalitaNormale()
        SelezionaRiga()

    End Sub

    ''' <summary>
    ''' The state is set before ModalitaInserisci so its insert branch runs and the later save takes
    ''' the insert path.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click

        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        TxtDenominazione.Focus()

    End Sub

    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click

        Dim msg As String = String.Empty

        Try
            ' The group is the one selected in the grid, read as SelezionaRiga reads it; with none selected nothing happens.
            If IGridGruppoEditori.SelectedRows.Count = 0 Then Exit Sub
            Dim _ANREDI0F As New ANREDI0F
            _ANREDI0F.CODRED = Convert.ToInt32(IGridGruppoEditori.SelectedRows(0).Cells("CODRED").Value.ToString())
            msg = "Sicuro di voler cancellare il gruppo editori " & IGridGruppoEditori.SelectedRows(0).Cells("RAGGEDIT").Value.ToString() & " ?"
            If MessageBox.Show(msg, "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub
            _ANREDI0F._Cancella(_ANREDI0F, False, _pErrore)
            ' CaricaDataSet leaves the grid as it is when no group is left, so it is emptied first.
            IGridGruppoEditori.Rows.Clear()
            CaricaDataSet()
            ' Recounting after the reload lets ModalitaNormale show the empty-list toolbar when
            ' the last group has been deleted.
            Nrecord = IGridGruppoEditori.Rows.Count
            ModalitaNormale()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' ModalitaInserisci unlocks the name box and this handler locks it again, so in this state
    ''' only the export check boxes can change. The save still writes the name currently shown.
    ''' </summary>
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click

        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        TxtDenominazione.ReadOnly = True

    End Sub

    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click

        ' Only a successful save returns the form to read mode; on failure it stays in edit mode
        ' so the save can be retried.
        If Not (SalvaAnagrafica()) Then Exit Sub

        LabelXGrid.Text = "Anagrafica Ente Presente : " & IGridGruppoEditori.Rows.Count
        StatoForm = "LETTURA"
        ModalitaNormale()

    End Sub
    ''' <summary>
    ''' Links an ANEDI0F record to the selected group. The search form is shown modally, and a
    ''' negative _code ends the handler. Otherwise the record with that code is loaded, its RAGGEDI
    ''' is set to the group's CODRED, and it is saved. SelezionaRiga then refreshes the editori
    ''' grid.
    ''' </summary>
    Private Sub T_AddEditore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AddEditore.Click

        If IGridGruppoEditori.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim _CodRed As String = IGridGruppoEditori.SelectedRows(0).Cells("CODRED").Value.ToString()
            Dim Frm As New FrmCercaGenerico("Cerca Editore da in inserire ", "", "", "TIPO_EDITORE")
            Frm.ShowDialog()
            Dim _code As Integer = Frm._id
            If _code < 0 Then Exit Sub
            Dim _ANEDI0F As New ANEDI0F(_code)
            _ANEDI0F.RAGGEDI = _CodRed
            _ANEDI0F._Modifica(_ANEDI0F, _pErrore)
            SelezionaRiga()

        End If

    End Sub
    ''' <summary>
    ''' Unlinks the selected ANEDI0F row from its group by saving it with RAGGEDI set to 0; the
    ''' record itself is updated, not deleted. SelezionaRiga then refreshes the grid.
    ''' </summary>
    Private Sub T_deLEditore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_deLEditore.Click

        If IGridEditori.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare l'editore che si vuole Cancellare come associazione al gruppo editori", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim _Coded As String = IGridEditori.SelectedRows(0).Cells("CODED").Value.ToString()
            Dim _ANEDI0F As New ANEDI0F(Convert.ToInt32(_Coded))
            _ANEDI0F.RAGGEDI = 0
            _ANEDI0F._Modifica(_ANEDI0F, _pErrore)
            SelezionaRiga()
        End If

    End Sub
    Private Sub TEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEsci.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Selecting a group shows it. The change is ignored in "RICERCA" state and when the selection
    ''' is empty.
    ''' </summary>
    Private Sub IGridGruppoEditori_SelectionChanged(sender As Object, e As System.EventArgs) Handles IGridGruppoEditori.SelectionChanged

        If StatoForm = "RICERCA" Then Exit Sub
        If IGridGruppoEditori.SelectedRows.Count = 0 Then Exit Sub

        SelezionaRiga()

    End Sub
    ''' <summary>
    ''' Ticking any format box also ticks CK_ESPORTAFILE so the save writes its layout; unticking a
    ''' format box leaves the master box as it is.
    ''' </summary>
    Private Sub CK_ZANICHELLI_CheckedChanged(sender As Object, e As EventArgs) Handles CK_ZANICHELLI.CheckedChanged
        If CK_ZANICHELLI.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub Ck_Atlas_CheckedChanged(sender As Object, e As EventArgs) Handles Ck_Atlas.CheckedChanged
        If Ck_Atlas.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub CK_LOESHER_CheckedChanged(sender As Object, e As EventArgs) Handles CK_LOESHER.CheckedChanged
        If CK_LOESHER.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub CK_DEAGOSTINI_CheckedChanged(sender As Object, e As EventArgs) Handles CK_DEAGOSTINI.CheckedChanged
        If CK_DEAGOSTINI.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub Ck_Pearson_CheckedChanged(sender As Object, e As EventArgs) Handles Ck_Pearson.CheckedChanged
        If Ck_Pearson.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    ''' <summary>
    ''' One handler serves both RCS boxes and tests each of them, since either can be the sender.
    ''' </summary>
    Private Sub ck_RCS_CheckedChanged(sender As Object, e As EventArgs) Handles ck_RCS_8.CheckedChanged, ck_RCS_13.CheckedChanged
        If ck_RCS_13.Checked Then CK_ESPORTAFILE.Checked = True
        If ck_RCS_8.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub ck_LaWeb_CheckedChanged(sender As Object, e As EventArgs) Handles ck_LaWeb.CheckedChanged
        If ck_LaWeb.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub ck_Edmund1_CheckedChanged(sender As Object, e As EventArgs) Handles ck_Edmund1.CheckedChanged
        If ck_Edmund1.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub ck_Edmund2_CheckedChanged(sender As Object, e As EventArgs) Handles ck_Edmund2.CheckedChanged
        If ck_Edmund2.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub CK_BOOK_CheckedChanged(sender As Object, e As EventArgs) Handles CK_BOOK.CheckedChanged
        If CK_BOOK.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub CK_BOOK_TXT_CheckedChanged(sender As Object, e As EventArgs) Handles CK_BOOK_TXT.CheckedChanged
        If CK_BOOK_TXT.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub
    Private Sub ck_Arnoldo_CheckedChanged(sender As Object, e As EventArgs) Handles ck_Arnoldo.CheckedChanged
        If ck_Arnoldo.Checked Then CK_ESPORTAFILE.Checked = True
    End Sub

    ''' <summary>
    ''' Advances the progress panel by 10 per tick and wraps at 100: 0, 10, ..., 90, 100, then back
    ''' to 0. It keeps cycling while the timer is enabled, and DoEvents lets the panel repaint.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        CP_Caricamento.Value += 10
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0
        End If
        Application.DoEvents()
    End Sub

End Class
