' Maintains the publisher master records. A SuperGrid lists the publishers joined with their
' distributor, the selected one is shown in detail controls, and the user can insert, modify or
' delete a publisher. Going from the grid to the screen, SelezionaRiga loads the full record into
' the name box, the distributor combo and four user controls. Going back, SalvaAnagrafica collects
' the values from those same controls, validates them with ControllaVincoli, writes them, rewrites
' the export-layout rows, reloads the grid and reselects the record. The methods share StatoForm
' and _CodiceEditoreSelezionato, and ModalitaInserisci has to prepare the mode before TSave calls
' SalvaAnagrafica. When the form is built with the external-insert flag, it opens in insert mode,
' hides itself after a save and returns the new code in _CodiceInserito.
Imports dbutility.CalriRia.Database
Imports dbutility.calriria.Database.mapping
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports Calriria.GestoreForm.Operazioni
Imports Calriria.GestoreForm
Imports Calriria.GestoreForm.Controlli

Public Class FRmAnagraficaEditori
  ''' <summary>
  ''' Starts True. ConnettiComboDistributori sets it True on entry and back to False before binding.
  ''' While it is True, SelezionaRiga, ModificaLayoutDataGrid and the grid's SelectionChanged
  ''' handler do nothing.
  ''' </summary>
  Private _InLoading As Boolean = True
  ''' <summary>
  ''' This same empty ANEDI0F is passed as the filter on every grid reload: in Load, after a save
  ''' and after a delete.
  ''' </summary>
  Private ObjEditori As ANEDI0F = New ANEDI0F()
  ' Variabile che contiene il Codice dell'Editore Selezionato
  Private _CodiceEditoreSelezionato As Integer = -1
  ''' <summary>
  ''' Holds the grid's row count. Shown reads it, a successful insert adds 1 and a delete recomputes
  ''' it. ModalitaNormale uses it to choose between the empty-list toolbar and the normal one.
  ''' </summary>
  Private Nrecord As Integer
  ''' <summary>
  ''' Changed only by the first and previous buttons. SelezionaRiga reads the grid selection, not
  ''' this index.
  ''' </summary>
  Private RecordCorrente As Integer
  ''' <summary>
  ''' Holds "LETTURA", "INSERIMENTO", "MODIFICA" or "RICERCA". SalvaAnagrafica branches on it, and
  ''' the selection handler skips its work in "RICERCA".
  ''' </summary>
  Private StatoForm As String
  ''' <summary>
  ''' When True, the form opens straight into insert mode. After each save it hides itself instead
  ''' of returning to the list, so another form can add a publisher on the fly.
  ''' </summary>
  Private FlagInserimentoEsterno As Boolean = False
  ''' <summary>
  ''' Read by the calling form after the hidden form returns: the code that was written on success,
  ''' 0 when the write failed.
  ''' </summary>
  Public _CodiceInserito As Integer = 0
  Sub New()
    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    FlagInserimentoEsterno = False
  End Sub
  ''' <summary>
  ''' This constructor sets the external-insert mode that Load checks.
  ''' </summary>
  Sub New(ByVal IFlagInserimentoEsterno As Boolean)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    FlagInserimentoEsterno = IFlagInserimentoEsterno
  End Sub

  ''' <summary>
  ''' The distributor combo is bound first, so both branches start from its placeholder row. In
  ''' external-insert mode the grid is never filled.
  ''' </summary>
  Private Sub FRmAnagraficaEditori_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ConnettiComboDistributori()
    UExtra.SetInterfaccia = "TIPO_EDITORE"
    UscontiCli.SetTitoloGroupBox = "Sconti Clienti"
    UScontiFor.SetTitoloGroupBox = "Sconti Fornitori"
    
    ' Only the toolbar changes here. The detail controls keep whatever operation type they had
    ' when Load ran.
    If FlagInserimentoEsterno Then
      StatoForm = "INSERIMENTO"
      MenuTool.PutItem_InsertMod(ToolStrip)
    Else
      ' Read mode locks the whole tab and puts each of the four user controls into "LETTURA", so
      ' nothing can be typed before Modifica or Nuovo is pressed.
      Lay_PrimaTAB.Enabled = False
      UExtra.SetTipoOperazione = "LETTURA"
      UIndirizzo.SetTipoOperazione = "LETTURA"
      UscontiCli.SetTipoOperazione = "LETTURA"
      UScontiFor.SetTipoOperazione = "LETTURA"
      UExtra.MettiInLettura(True)
      UIndirizzo.MettiInLettura(True)
      UscontiCli.MettiInLettura(True)
      UScontiFor.MettiInLettura(True)
      CK_ESPORTAFILE.Enabled = False
      grEsporta.Enabled = False
      StatoForm = "LETTURA"
      ' The grid is bound before _InLoading is cleared, which keeps selection events raised during
      ' binding from calling SelezionaRiga.
      ConnettiDataGrid(ObjEditori)
      _InLoading = False
    End If


  End Sub

  ''' <summary>
  ''' Runs after Load, once the grid is bound. The column layout is applied only when rows exist;
  ''' otherwise the toolbar is switched to its empty-list state.
  ''' </summary>
  Private Sub FRmAnagraficaEditori_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
    Nrecord = DGVEditori.PrimaryGrid.Rows.Count
    If Nrecord = 0 Then
      MenuTool.PutItem_InRecordZero(ToolStrip)
      LabelXGrid.Text = "Nessuna Anagrafica Editori Presente "
    Else
      ' This only works because Load has already cleared _InLoading in read mode;
      ' ModificaLayoutDataGrid exits while that flag is set.
      ModificaLayoutDataGrid()
      MenuTool.PutItem_InRecordNONZero(ToolStrip)
      LabelXGrid.Text = "Anagrafica Editori Presenti : " & DGVEditori.PrimaryGrid.Rows.Count
    End If

  End Sub

  ''' <summary>
  ''' Fills the distributor combo from the ANADIS0F list. It adds a placeholder row with Codice -1
  ''' at index 0 and builds the autocomplete suggestions from the distributor names.
  ''' </summary>
  Private Sub ConnettiComboDistributori()
    _InLoading = True
    Dim oAutoComplete As New AutoCompleteStringCollection()
    ' The old data source is dropped before ValueMember and DisplayMember are set, so a rebind in
    ' insert mode starts from a clean combo.
    ComboDistriburori.DataSource = Nothing
    Dim oDB As New ANADIS0F()
    Dim Dt As DataTable = oDB.GetRecordElenco_AsDataTable(oDB, PublicVariabili._pErrore, False)
    If Dt Is Nothing AndAlso Dt.Rows.Count = 0 Then Exit Sub
    ComboDistriburori.ValueMember = "Codice"
    ComboDistriburori.DisplayMember = "Descri"
    ' The suggestions are collected before the placeholder row is inserted, so only real
    ' distributor names are offered.
    For Each dr As DataRow In Dt.Rows
      oAutoComplete.Add(dr.Item("Descri"))
    Next

    ' Codice -1 marks "no choice made". SalvaAnagrafica copies the selected row's Codice into
    ' DISTRIB, so saving with the placeholder still selected writes -1.
    Dim newRow As DataRow = Dt.NewRow
    newRow("Codice") = -1
    newRow("Descri") = "-- Effettuare una Selezione --"
    Dt.Rows.InsertAt(newRow, 0)
    ComboDistriburori.AutoCompleteMode = AutoCompleteMode.Suggest
    ComboDistriburori.AutoCompleteSource = AutoCompleteSource.CustomSource
    ComboDistriburori.AutoCompleteCustomSource = oAutoComplete
    _InLoading = False
    ComboDistriburori.DataSource = Dt
    ' Index 0 is the placeholder row, so every (re)bind leaves the combo showing "-- Effettuare
    ' una Selezione --".
    ComboDistriburori.SelectedIndex = 0

  End Sub

  Private Sub EseguiRicerca(ByVal FlagRunTime As Boolean)

  End Sub

  ''' <summary>
  ''' Walks every grid column and matches its name after trimming and upper-casing, so "Editore" and
  ''' " editore" are treated alike. Known columns get a header, a width or auto-size mode and a
  ''' DisplayIndex from 1 to 8; every other column is hidden. A column newly added to the query
  ''' stays invisible until it gets a case here.
  ''' </summary>
  Private Sub ModificaLayoutDataGrid()
    If _InLoading Then Exit Sub
    For i = 0 To DGVEditori.PrimaryGrid.Columns.Count - 1

      Select Case (DGVEditori.PrimaryGrid.Columns(i).Name.ToUpper.Trim)

        Case "EDITORE"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Rag. Sociale"
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).ToolTip = "Ragione Sociale"
          DGVEditori.PrimaryGrid.Columns(i).AutoSizeMode = CType(200, ColumnAutoSizeMode)
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 1

        Case "TEL"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Telefono"
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).Width = 100
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 2
        Case "INDI"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Indirizzo"
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).Width = 200
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 3
        Case "COMUNE"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Comune"
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).Width = 150
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 4
        Case "PRO"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Prov."
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).ToolTip = "Provincia"
          DGVEditori.PrimaryGrid.Columns(i).Width = 50
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 5
        Case "DESCRI"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Distributore."
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 6
          DGVEditori.PrimaryGrid.Columns(i).Width = 180

        Case "FLAGMODIFICAMANUALE"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Man."
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 7
          DGVEditori.PrimaryGrid.Columns(i).Width = 40


        Case "MEMO"
          DGVEditori.PrimaryGrid.Columns(i).HeaderText = "Note"
          DGVEditori.PrimaryGrid.Columns(i).Visible = True
          DGVEditori.PrimaryGrid.Columns(i).ToolTip = "Doppio Click per visualizzare/modificare le note "
          DGVEditori.PrimaryGrid.Columns(i).DisplayIndex = 8

          DGVEditori.PrimaryGrid.Columns(i).AutoSizeMode = CType(2, ColumnAutoSizeMode)


        Case Else ' Campi da non Visualizzare Nel Data Grid
          DGVEditori.PrimaryGrid.Columns(i).Visible = False
      End Select

    Next

  End Sub

  ''' <summary>
  ''' Fetches the publishers joined with their distributor, using oEditore as the filter and
  ''' iFlagLike for like-matching, and binds the table inside BeginUpdate/EndUpdate so the grid
  ''' redraws once. The query's error text is left in PublicVariabili._pErrore.
  ''' </summary>
  Private Sub ConnettiDataGrid(ByVal oEditore As ANEDI0F, Optional ByVal iFlagLike As Boolean = False)
    Dim oAnagrafica As New ANEDI0F()
    Dim Dt As New DataTable("Editori")
    _pErrore = ""
    Dt = oAnagrafica.GetRecord_JoinDistributore(oEditore, PublicVariabili._pErrore, iFlagLike)
    DGVEditori.BeginUpdate()
    ' Assegno la Sorgente al Datagrid in modalita read only
    DGVEditori.PrimaryGrid.DataSource = Dt
    DGVEditori.EndUpdate()
    DGVEditori.Refresh()
    If Dt Is Nothing Then Exit Sub

  End Sub

  ''' <summary>
  ''' Works out a publisher code and loads that publisher into the detail controls, then returns the
  ''' code. With iCodiceEditre = 0 the code comes from the grid's selected rows; any other value is
  ''' used as given. It returns -1 while loading or when a cell cannot be converted, and 0 when no
  ''' row is selected, in which case nothing is reloaded.
  ''' </summary>
  Private Function SelezionaRiga(Optional ByVal iCodiceEditre As Integer = 0, Optional ByVal FlagAggiornaNote As Boolean = False) As Integer
    If (_InLoading) Then Return -1
    Dim oRowDT As DataRow = Nothing
    ' recupero il Codice Cliente dalla Riga selezionata  per poi evidenziare il secondo DataGrid
    Dim IdEditore As Integer = 0
    If iCodiceEditre = 0 Then
      ' Each selected row overwrites IdEditore, so with several rows selected the last one wins.
      ' With no selection the loop does not run and IdEditore stays 0.
      For i As Integer = 0 To DGVEditori.PrimaryGrid.SelectedRowCount - 1
        IdEditore = 0
        Try
          ' A cell that is empty or not numeric throws here; the user is warned and -1 is returned
          ' before _CodiceEditoreSelezionato changes.
          IdEditore = Convert.ToInt32(DGVEditori.PrimaryGrid.SelectedRows(i).Cells("CODED").value.ToString)
        Catch ex As Exception
          MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
          Return -1
        End Try
      Next
    Else
      IdEditore = iCodiceEditre
    End If

    ' The code is stored even when it is 0 or negative, so a later delete or save sees that no
    ' publisher is loaded.
    _CodiceEditoreSelezionato = IdEditore
    If (IdEditore <= 0) Then Return IdEditore
    _pErrore = ""
    ' recupero l'oggetto Editore Completo
    Dim oEditore As New ANEDI0F(IdEditore)
    TxtDenominazione.Text = oEditore.EDITORE
    ' DISTRIB is converted to Integer so that it compares with the Integer Codice values in the
    ' combo's table.
    ComboDistriburori.SelectedValue = CInt(oEditore.DISTRIB)

    UIndirizzo.popola(oEditore)
    UExtra.popola(oEditore)
    ' Index 0 is customer discounts and 1 is supplier discounts. GetValori in SalvaAnagrafica must
    ' use the same indices.
    UscontiCli.popola(oEditore, 0)
    UScontiFor.popola(oEditore, 1)


    ' Every export box is cleared first, so a publisher that has no layout in InfoTracciati shows
    ' all boxes unchecked.
    CK_ESPORTAFILE.Checked = False
    CK_BOOK.Checked = False
    CK_DEAGOSTINI.Checked = False
    CK_ZANICHELLI.Checked = False
    CK_LOESHER.Checked = False
    CK_ATLAS.Checked = False
    ' The publisher's RAGGEDI is matched against each layout's Coded. Only the first match is used
    ' because of the Exit For, and it always ticks CK_ESPORTAFILE.
    For t As Integer = 0 To InfoTracciati.ListaTracciati.Count - 1
      If InfoTracciati.ListaTracciati(t).Coded = oEditore.RAGGEDI Then
        CK_ESPORTAFILE.Checked = True
        ' PathFile is upper-cased before the comparison, so a stored "Book.xml" becomes "BOOK.XML"
        ' and ticks CK_BOOK. Strings that match no case leave only CK_ESPORTAFILE ticked.
        Select Case InfoTracciati.ListaTracciati(t).PathFile.ToString.ToUpper
          Case "ZANICHELLI.XML,ZANICHELLI.CSV"
            CK_ZANICHELLI.Checked = True
          Case "LOESCHER.XML,LOESCHER.CSV"""
            CK_LOESHER.Checked = True
          Case "DEAGO.XML,DEAGO.CSV"
            CK_DEAGOSTINI.Checked = True
          Case "BOOK.XML"
            CK_BOOK.Checked = True
          Case "BOOK_TXT.XML"
            CK_BOOK_TXT.Checked = true
            case "ATLAS.XML"
            CK_ATLAS.Checked = true
          Case ""
          Case Else

        End Select

        Exit For
      End If
    Next


    'NOTE 
    If FlagAggiornaNote Then
      ' Copies the freshly read MEMO into the first selected grid row, so this needs a selected
      ' row when FlagAggiornaNote is True.
      DGVEditori.PrimaryGrid.SelectedRows(0).Cells("MEMO").Value = oEditore.MEMO
    End If
    Return IdEditore
  End Function

  ''' <summary>
  ''' Returns the form to read mode. It locks the tab and the four controls, picks the toolbar from
  ''' Nrecord, and re-enables the grid that ModalitaInserisci disabled.
  ''' </summary>
  Private Sub ModalitaNormale()
    StatoForm = "LETTURA"
    Lay_PrimaTAB.Enabled = False
    UIndirizzo.SetTipoOperazione = StatoForm
    UExtra.SetTipoOperazione = StatoForm
    UscontiCli.SetTipoOperazione = StatoForm
    UScontiFor.SetTipoOperazione = StatoForm
    UIndirizzo.MettiInLettura(True)
    UExtra.MettiInLettura(True)
    UscontiCli.MettiInLettura(True)
    UScontiFor.MettiInLettura(True)

    If Nrecord = 0 Then
      MenuTool.PutItem_InRecordZero(Me.ToolStrip)
      LabelXGrid.Text = "Nessuna Anagrafica Editore  Presente"
    Else
      MenuTool.PutItem_redo(Me.ToolStrip)
      LabelXGrid.Text = "Anagrafica Editore Presente : " & DGVEditori.PrimaryGrid.Rows.Count
    End If

    DGVEditori.Enabled = True
  End Sub

  ''' <summary>
  ''' Prepares the detail area for editing. "INSERIMENTO" clears every control, rebinds the
  ''' distributor combo and reserves MaxCod + 1 as the selected code. "MODIFICA" unlocks the values
  ''' already loaded by SelezionaRiga. Any other state only disables the grid and moves the focus.
  ''' </summary>
  Private Sub ModalitaInserisci(ByVal stato As String)
    ' The detail panel is expanded only when it is collapsed, so ExpDettaglio_ExpandedChanged
    ' shrinks Panel_Bottom just once.
    If ExpDettaglio.Expanded = False Then ExpDettaglio.Expanded = True
    Select Case stato
      Case "INSERIMENTO"
        Dim MaxCod As Integer = 0
        Dim _Err As String = String.Empty
        ' If the highest code cannot be read, the method returns before the controls are unlocked
        ' and before the grid is disabled.
        If GetMaxCodiceEditore(MaxCod, _Err) = False Then
          MessageBox.Show(_Err, "Nuovo")
          Exit Sub
        End If

        Lay_PrimaTAB.Enabled = True

        UIndirizzo.SetTipoOperazione = "INSERIMENTO"
        UExtra.SetTipoOperazione = "INSERIMENTO"
        UscontiCli.SetTipoOperazione = "INSERIMENTO"
        UScontiFor.SetTipoOperazione = "INSERIMENTO"
        UIndirizzo.PulisciControlli(False)
        UExtra.PulisciControlli(False)
        CK_ESPORTAFILE.Enabled = True
        grEsporta.Enabled = True
        TxtDenominazione.Text = ""
        ' Rebinding resets the combo to its placeholder row, so a new publisher starts with no
        ' distributor chosen.
        ConnettiComboDistributori()
        UscontiCli.PulisciControlli(False)
        UscontiCli.MettiInLettura(False, StatoForm)
        UScontiFor.PulisciControlli(False)
        UScontiFor.MettiInLettura(False, StatoForm)


        ' Creo un Oggetto per assocciare il prossimo ID di inserimento
        Dim oTemp As New ANEDI0F()

        ' oTemp only computes the next code: with MaxCod = 57 the selected code becomes 58. That
        ' code is what SalvaAnagrafica loads first when insert mode is saved.
        oTemp.CODED = MaxCod + 1
        _CodiceEditoreSelezionato = oTemp.CODED

        MenuTool.PutItem_InsertMod(ToolStrip)

      Case "MODIFICA"

        Lay_PrimaTAB.Enabled = True
        ' 2) Rimuovo il  ReadOnly Per far modificare i campi e metto i controlli Obbligatori 

        UIndirizzo.MettiInLettura(False, StatoForm)
        UExtra.MettiInLettura(False, StatoForm)
        UscontiCli.MettiInLettura(False, StatoForm)
        UScontiFor.MettiInLettura(False, StatoForm)

        UIndirizzo.SetTipoOperazione = "MODIFICA"
        UExtra.SetTipoOperazione = "MODIFICA"
        UscontiCli.SetTipoOperazione = "MODIFICA"
        UScontiFor.SetTipoOperazione = "MODIFICA"

        CK_ESPORTAFILE.Enabled = True
        grEsporta.Enabled = True
        MenuTool.PutItem_InsertMod(ToolStrip)

      Case "RICERCA"
      Case Else

    End Select
    ' The grid stays disabled while editing, so a click on another row cannot fire
    ' SelectionChanged and reload a different publisher over unsaved input. ModalitaNormale
    ' enables it again.
    DGVEditori.Enabled = False
    TxtDenominazione.Focus()
  End Sub

  ''' <summary>
  ''' Passes the highest existing publisher code back through iResult and any error text through
  ''' Err. The Boolean result says whether the query succeeded.
  ''' </summary>
  Private Function GetMaxCodiceEditore(ByRef iResult As Integer, ByRef Err As String) As Boolean
    Dim oDB As New dbutility.CalriRia.Database.Query.ANEDI0F
    If oDB.GetMaxCODICE(iResult, Err) = False Then
      Return False
    End If
    Return True
  End Function

  ''' <summary>
  ''' Builds the record from the database row for _CodiceEditoreSelezionato plus the values in the
  ''' controls, validates it, then inserts or modifies according to StatoForm. On success it
  ''' rewrites the export-layout rows for the publisher's RAGGEDI, rebuilds InfoTracciati, rebinds
  ''' the grid and reselects the record. It returns False when validation or the write fails. In
  ''' external mode it returns straight after the write, skipping the export rows and the reload.
  ''' </summary>
  Private Function SalvaAnagrafica() As Boolean

    ' INIZIALIZZA L'OGGETTO CON I DATI PRINCIPALI =
    Dim _Anagrafica As New ANEDI0F()

    _Anagrafica = New ANEDI0F(_CodiceEditoreSelezionato)
    _Anagrafica.EDITORE = TxtDenominazione.Text

    ' SelectedItem is a row of the table bound in ConnettiComboDistributori, so "Codice" must stay that table's key
    ' column.
    _Anagrafica.DISTRIB = ComboDistriburori.SelectedItem("Codice")

    ' Each control receives the working object and the one it returns becomes the new working
    ' copy, so the four calls chain in order.
    _Anagrafica = UIndirizzo.GetValori(_Anagrafica)
    _Anagrafica = UExtra.GetValori(_Anagrafica)
    _Anagrafica = UscontiCli.GetValori(_Anagrafica, 0)
    _Anagrafica = UScontiFor.GetValori(_Anagrafica, 1)

    _Anagrafica.UTENTE = Utente.Denominazione

    If Not ControllaVincoli(_Anagrafica, StatoForm) Then
      Return False
    End If
    'MODIFICA
    Select Case StatoForm
      Case "INSERIMENTO"

        ' The code written on insert comes from GetNextCodEd at save time. The MaxCod+1 value
        ' prepared when insert mode opened only decided which record was loaded at the start of SalvaAnagrafica.
        _Anagrafica.CODED = _Anagrafica.GetNextCodEd(PublicVariabili._pErrore) + 1
        ' Marks the record as edited by hand; the grid shows this flag in the "Man." column.
        _Anagrafica.FlagModificaManuale = True

        Dim _Err As String = ""
        Dim FlagIns As Boolean
        FlagIns = _Anagrafica._Inserisci(_Anagrafica, _Err)
        If FlagIns = False Then
          MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server " & vbCrLf & "Errore : " & _Err, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
          If FlagInserimentoEsterno Then 'Se ho deciso di farlo inserire al volo da un'altra Form in ricerca L'ID di ritorno deve Essere 0
            _CodiceInserito = 0
            Me.Hide()
          End If ' FlagInserimentoEsterno 
          Return False
        End If


        If FlagInserimentoEsterno Then 'Se ho deciso di farlo inserire al volo da un'altra Form in ricerca L'ID di ritorno deve Essere 0
          ' The form is hidden, not closed, so the caller can still read _CodiceInserito
          ' afterwards.
          _CodiceInserito = _Anagrafica.CODED
          Me.Hide()
          Return True
        End If ' FlagInserimentoEsterno 

        _pErrore = ""
        If FlagIns Then
          ' Counting the new row lets ModalitaNormale show the normal toolbar after the first
          ' publisher is added to an empty list.
          Nrecord += 1
        End If
      Case "MODIFICA"
        _pErrore = ""

        ' In modify mode the object is rebuilt from the database row and the controls, and that
        ' rebuilt copy is the one written.
        _Anagrafica = New ANEDI0F(_CodiceEditoreSelezionato)
        _Anagrafica.EDITORE = TxtDenominazione.Text
        _Anagrafica.CODED = _CodiceEditoreSelezionato
        _Anagrafica.DISTRIB = ComboDistriburori.SelectedItem("Codice")


        _Anagrafica = UIndirizzo.GetValori(_Anagrafica)
        _Anagrafica = UExtra.GetValori(_Anagrafica)
        _Anagrafica = UscontiCli.GetValori(_Anagrafica, 0)
        _Anagrafica = UScontiFor.GetValori(_Anagrafica, 1)
        _Anagrafica.FlagModificaManuale = True
        _pErrore = ""
        If _Anagrafica._Modifica(_Anagrafica, PublicVariabili._pErrore) = False Then

          MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & _Anagrafica.EDITORE & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
          If FlagInserimentoEsterno Then 'Se ho deciso di farlo inserire al volo da un'altra Form in ricerca L'ID di ritorno deve Essere 0
            _CodiceInserito = 0
            Me.Hide()
          End If ' FlagInserimentoEsterno 
          Return False
        End If

        ' anche la distribuzione dell'Editore Deve essere fissata.
        Dim oDB1 As New TBL_ORDINI
        ' Moves every order row of this publisher in tbl_Ordini to the new distributor. The
        ' statement is built by concatenation: with DISTRIB 12 and CODED 58 it reads "update
        ' tbl_Ordini Set CodDistr='12' where CodEd=58".
        oDB1._ModificaParametricoLibero(" update tbl_Ordini " & _
                                                "    Set CodDistr='" & _Anagrafica.DISTRIB.ToString.Trim & "'  " & _
                                                " where CodEd=" & _Anagrafica.CODED, PublicVariabili._pErrore)

        If FlagInserimentoEsterno Then 'Se ho deciso di farlo inserire al volo da un'altra Form in ricerca L'ID di ritorno deve Essere 0
          _CodiceInserito = _Anagrafica.CODED
          Me.Hide()
          Return True
        End If ' FlagInserimentoEsterno 

    End Select

    _pErrore = ""

    ' CONTROLLO SE SUL DB Esiste un File Per l'editore selezionato se non c'è aggiungo il File
    Dim oTempTracciti As APP_TRACCIATORECORD
    Dim dt As DataTable
    '===============================================================================================
    '       Inserisce Nella Tabella APP_TRACCIATORECORD  il nome del file Per poter stampare i DATI
    '
    '===============================================================================================

    If CK_ESPORTAFILE.Checked = True Then

      ' Each checked box runs the same steps for the publisher's RAGGEDI: _DeleteByCodRed, a
      ' lookup by NomeFile, and an insert of FilePath and NomeFile when the lookup finds nothing.
      ' The blocks run in the order Zanichelli, Atlas, DeAgostini, Loescher, Book. When
      ' CK_ESPORTAFILE is unchecked, the existing rows are left as they are.
      If CK_ZANICHELLI.Checked = True Then
        oTempTracciti = New APP_TRACCIATORECORD
        oTempTracciti.CodRed = _Anagrafica.RAGGEDI
        oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
        oTempTracciti.NomeFile = "ZANICH.ord"
        dt = oTempTracciti.GetRecord_AsDataTable(oTempTracciti, _pErrore)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
          oTempTracciti.FilePath = "Zanichelli.xml"
          oTempTracciti.NomeFile = "ZANICH.ord"
          oTempTracciti._Inserisci(oTempTracciti, _pErrore)
        End If
      End If
      
      If CK_ATLAS.Checked = true Then
        oTempTracciti = New APP_TRACCIATORECORD
        oTempTracciti.CodRed = _Anagrafica.RAGGEDI
        oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
        oTempTracciti.NomeFile = "ATLAS.ord"
        dt = oTempTracciti.GetRecord_AsDataTable(oTempTracciti, _pErrore)
        if dt is nothing orelse dt.rows.count = 0 Then
          oTempTracciti.filepath = "ATLAS.xml"
          oTempTracciti.NomeFile="ATLAS.ord"
          oTempTracciti._Inserisci(oTempTracciti, _pErrore)
        End If
      End If
      
     If CK_DEAGOSTINI.Checked = True Then
        oTempTracciti = New APP_TRACCIATORECORD
        oTempTracciti.CodRed = _Anagrafica.RAGGEDI
        oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
        oTempTracciti.NomeFile = "DEAGO.Ord"
        dt = oTempTracciti.GetRecord_AsDataTable(oTempTracciti, _pErrore)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
          oTempTracciti.FilePath = "DeAgo.xml"
          oTempTracciti.NomeFile = "DEAGO.Ord"
          oTempTracciti._Inserisci(oTempTracciti, _pErrore)
        End If
      End If

      If CK_LOESHER.Checked = True Then
        oTempTracciti = New APP_TRACCIATORECORD
        oTempTracciti.CodRed = _Anagrafica.RAGGEDI
        oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
        oTempTracciti.NomeFile = "LOESCHER.Ord"
        dt = oTempTracciti.GetRecord_AsDataTable(oTempTracciti, _pErrore)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
          oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
          oTempTracciti.FilePath = "Loesher.xml"
          oTempTracciti.NomeFile = "LOESCHER.Ord"
          oTempTracciti._Inserisci(oTempTracciti, _pErrore)
        End If
      End If

      If CK_BOOK.Checked = True Then
        oTempTracciti = New APP_TRACCIATORECORD
        oTempTracciti.CodRed = _Anagrafica.RAGGEDI
        oTempTracciti._DeleteByCodRed(oTempTracciti, PublicVariabili._pErrore)
        oTempTracciti.NomeFile = "BOOK.csv"
        dt = oTempTracciti.GetRecord_AsDataTable(oTempTracciti, _pErrore)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
          oTempTracciti.FilePath = "BOOK.xml"
          oTempTracciti.NomeFile = "BOOK.csv"
          oTempTracciti._Inserisci(oTempTracciti, _pErrore)
        End If
      End If
    End If



    '==========================================================================================
    '       Ricarico la lista dei Tracciati Per rendere effettivo le modifiche  
    '       Prendendo tutti i tracciati Codificati 
    '===========================================================================================
    InfoTracciati.ListaTracciati.Clear()
    ' The in-memory layout list is rebuilt from every APP_TRACCIATORECORD row, each marked
    ' Aggiornato. SelezionaRiga reads this list to tick the export boxes, so the list has to be
    ' refreshed before the record is reselected below.
    Dim ApptracciatoreRecord As New APP_TRACCIATORECORD
    Dim dtListaTraciati As DataTable = ApptracciatoreRecord.GetRecord_AsDataTable(ApptracciatoreRecord, _pErrore)
    For index As Integer = 0 To dtListaTraciati.Rows.Count - 1
      Dim TempEle As New Strutture.TracciatiRecord.Editori.Tracciati
      TempEle.id = dtListaTraciati.Rows(index)("id")
      TempEle.Coded = dtListaTraciati.Rows(index)("Codred")
      TempEle.PathFile = dtListaTraciati.Rows(index)("FilePath")
      TempEle.IsProprietario = dtListaTraciati.Rows(index).Item("IsProprietario")
      TempEle.Aggiornato = True
      TempEle.NomeFile = dtListaTraciati.Rows(index).Item("NomeFile")
      InfoTracciati.ListaTracciati.Add(TempEle)
    Next index

    Dim Result As Integer = 0
    Dim _CodEd As String = String.Empty
    ' _CodEd holds the code only in modify mode; it is converted back to Integer when passed to
    ' SelezionaRiga.
    If StatoForm = "MODIFICA" Then _CodEd = _CodiceEditoreSelezionato

    ConnettiDataGrid(ObjEditori)

    Lay_PrimaTAB.Enabled = False
    ' The controls are locked again here. TSave_Click then calls ModalitaNormale to restore the
    ' toolbar and re-enable the grid.
    UIndirizzo.MettiInLettura(True, StatoForm)
    UExtra.MettiInLettura(True, StatoForm)
    UscontiCli.MettiInLettura(True, StatoForm)
    UScontiFor.MettiInLettura(True, StatoForm)
    Select Case StatoForm
      Case "INSERIMENTO"
        ' The list is ordered by name, so the new publisher's row is found, and shown, by the code just written.
        For Each r As GridRow In DGVEditori.PrimaryGrid.Rows
          If r.Cells("CODED").Value = _Anagrafica.CODED Then DGVEditori.PrimaryGrid.Select(r)
        Next
        ' Passing the code reloads the detail controls from the database, whatever row ends up
        ' selected in the grid.
        SelezionaRiga(_Anagrafica.CODED)
        Return True
      Case "MODIFICA"
        DGVEditori.PrimaryGrid.Select(DGVEditori.PrimaryGrid.Rows(Result).GridPanel)
        DGVEditori.PrimaryGrid.SetActiveRow(DGVEditori.PrimaryGrid.Rows(Result).GridPanel)
        SelezionaRiga(_CodEd)
        Return True
      Case Else
        Return False
    End Select

  End Function

  ''' <summary>
  ''' Blocks the save only when the name is empty, or when the user declines after similar names are
  ''' found on insert. The StatoForm parameter shadows the field of the same name.
  ''' </summary>
  Private Function ControllaVincoli(ByVal Ianagrafica As ANEDI0F, ByVal StatoForm As String) As Boolean
    ' XXX is replaced with the name of the missing field before the message is shown.
    Dim Messaggio As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & " Impossibile continuare!!!"

    'se non metto un Nome dell'Editore
    If (Ianagrafica.EDITORE.Length = 0) Then
      MessageBox.Show("Attenzione  " & vbCrLf & Messaggio.Replace("XXX", "RAGIONE SOCIALE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Return False
    End If

    ' Siccome l'utente può mettere nomi uguale o Similari e poi sono Triplicati, 
    ' Facciamo un controllo  sull'aggiunta per vedere se sono giá presenti delle anagrafiche Similari

    If StatoForm = "INSERIMENTO" Then
      Dim oAnagrafica As New ANEDI0F()
      Dim oDT As DataTable
      ' Names of three characters or fewer skip the similarity search. "Rossi Editore" (13
      ' characters) is searched as "Rossi Edit".
      If Ianagrafica.EDITORE.Length > 3 Then
        ' Seleziono Tutti i Clienti Tranne gli ultimi 3 Caratteri. Esempio Presidenziale , la stringa di ricerca diventa "Presidenzia" per showare tutti i Presidenziale s.r.l. o Presidenziale s.p.a che sono presenti 
        ' Nel file.
        oAnagrafica.EDITORE = Ianagrafica.EDITORE.Substring(0, Ianagrafica.EDITORE.Length - 3)
        _pErrore = ""
        oDT = oAnagrafica.GetRecord_AsDataTable(oAnagrafica, _pErrore, True)
        If (Not oDT Is Nothing AndAlso oDT.Rows.Count > 0) Then
          If (MessageBox.Show("Attenzione " & vbCrLf & "l'anagrafica Editore, presenta forti similituini con altri " & oDT.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No) Then Return False
        End If
      End If ' Ianagrafica.EDITORE.Length > 3

    End If ' INSERIMENTO

    Return True
  End Function

  ''' <summary>
  ''' Clears the filter expression on every column, which removes all grid filtering.
  ''' </summary>
  Private Sub TPulisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPulisci.Click
    For Each column As GridColumn In Me.DGVEditori.PrimaryGrid.Columns
      column.FilterExpr = Nothing
    Next column

  End Sub

  ''' <summary>
  ''' Cancels an edit: the form goes back to read mode and the selected row is reloaded, which
  ''' discards unsaved values in the controls.
  ''' </summary>
  Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click

    ModalitaNormale()
    SelezionaRiga(0)
  End Sub

  ''' <summary>
  ''' Like the other navigation buttons, this reloads from the grid selection; RecordCorrente is the
  ''' only thing it changes.
  ''' </summary>
  Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
    RecordCorrente = 0
    SelezionaRiga(0)
  End Sub

  Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
    If (RecordCorrente < 1) Then Exit Sub
    RecordCorrente -= 1
    SelezionaRiga(0)
  End Sub

  Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click
    SelezionaRiga(0)
  End Sub

  Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
    SelezionaRiga(0)
  End Sub

  ''' <summary>
  ''' The selected code is reset to -1 first, so if reading the highest code fails no earlier
  ''' publisher's code is left for a save to load.
  ''' </summary>
  Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
    _CodiceEditoreSelezionato = -1
    StatoForm = "INSERIMENTO"
    ModalitaInserisci(StatoForm)
    TxtDenominazione.Focus()
  End Sub

  ''' <summary>
  ''' Any exception raised during the delete is caught and discarded, leaving the form as it was
  ''' when the error occurred.
  ''' </summary>
  Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click

    Dim NomeEditore As String = String.Empty

    Try
      ' The publisher is the one selected in the grid, read by SelezionaRiga; with none selected nothing happens.
      If SelezionaRiga(0) <= 0 Then Exit Sub
      NomeEditore = TxtDenominazione.Text
      If MessageBox.Show("Sicuro di voler cancellare l'editore " & NomeEditore & " ?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
      Dim oEditore As New ANEDI0F()
      oEditore.CODED = _CodiceEditoreSelezionato
      oEditore._Cancella(oEditore, False, PublicVariabili._pErrore)
      ConnettiDataGrid(ObjEditori)
      ' Recounting before ModalitaNormale makes the toolbar switch to its empty-list state once
      ' the last publisher is deleted.
      Nrecord = DGVEditori.PrimaryGrid.Rows.Count
      ModalitaNormale()
    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Switches to modify mode on the publisher already loaded by SelezionaRiga and puts the focus on
  ''' the distributor combo.
  ''' </summary>
  Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
    StatoForm = "MODIFICA"
    ModalitaInserisci(StatoForm)
    ComboDistriburori.Focus()
  End Sub

  ''' <summary>
  ''' When SalvaAnagrafica fails, the form stays in edit mode so the user can correct the data. On
  ''' success the count label is refreshed and read mode is restored.
  ''' </summary>
  Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
    If SalvaAnagrafica() = False Then Exit Sub
    LabelXGrid.Text = "Anagrafica Editori Presenti : " & DGVEditori.PrimaryGrid.Rows.Count
    StatoForm = "LETTURA"
    ModalitaNormale()

  End Sub

  Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click


    Me.Close()
  End Sub

  Private Sub T_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
  End Sub

  ''' <summary>
  ''' Ignored while data is loading or in search mode; otherwise every selection change reloads the
  ''' detail controls.
  ''' </summary>
  Private Sub DGVEditori_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVEditori.SelectionChanged
    If (_InLoading = True) Then Exit Sub
    If StatoForm = "RICERCA" Then Exit Sub

    SelezionaRiga(0)
  End Sub

  ''' <summary>
  ''' Opens the notes dialog for the selected publisher with its MEMO upper-cased. The dialog is
  ''' closed and disposed only after its _Aggiornato flag has been read.
  ''' </summary>
  Private Sub DGVEditori_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVEditori.DoubleClick
    ' Recupero il codEd Selezionato
    Dim icoded As Integer = -1
    icoded = SelezionaRiga(0)
    Dim oEditore As New ANEDI0F(icoded)
    Dim frmnote As New FrmNote(oEditore.EDITORE, icoded, oEditore.MEMO.ToUpper, "TIPO_EDITORE")
    frmnote.ShowDialog()
    ' When the notes were saved, the record is reread with FlagAggiornaNote set, so the grid's
    ' Note column shows the new MEMO.
    If frmnote._Aggiornato Then icoded = SelezionaRiga(icoded, True)
    frmnote.Close()
    frmnote.Dispose()
  End Sub

  ''' <summary>
  ''' Acts only in "RICERCA" state, where it hands off to EseguiRicerca.
  ''' </summary>
  Private Sub PerdeFocus(ByVal Result As Boolean, ByVal NResult As Integer)
    If (StatoForm = "RICERCA") Then EseguiRicerca(True)
  End Sub

  ''' <summary>
  ''' Toggles the detail panel and swaps the button's caption and colour to match. The resulting
  ''' ExpandedChanged event resizes Panel_Bottom.
  ''' </summary>
  Private Sub TDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDettaglio.Click
    If Not ExpDettaglio.Expanded Then
      ExpDettaglio.Expanded = True
      TDettaglio.Text = "Meno Dettaglio"
      TDettaglio.ForeColor = Color.Maroon
    Else
      ExpDettaglio.Expanded = False
      TDettaglio.Text = "Piu Dettaglio"
      TDettaglio.ForeColor = Color.Navy

    End If
  End Sub

  Private Sub ExpDettaglio_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpDettaglio.ExpandedChanged

    ' The panel shrinks by 172 when expanded and grows by 172 when collapsed, so repeated toggles
    ' bring Panel_Bottom back to its starting height.
    If ExpDettaglio.Expanded Then
      Panel_Bottom.Height -= 172
    Else
      Panel_Bottom.Height += 172
    End If
  End Sub

  Private Sub DGVEditori_FilterEndEdit(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridFilterEndEditEventArgs) Handles DGVEditori.FilterEndEdit
  End Sub

  Private Sub DGVEditori_FilterBeginEdit(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridFilterBeginEditEventArgs) Handles DGVEditori.FilterBeginEdit
  End Sub


End Class
