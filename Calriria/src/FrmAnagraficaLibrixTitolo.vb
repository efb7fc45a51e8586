' Shows the book catalogue in a DevComponents SuperGrid bound to the shared table
' PublicDataTable.pLibri, lets the user open a book's card, and adds or edits books through
' FrmAddLibro. On Shown the grid is bound, its columns are laid out, and the first selection sets
' the Modify and Detail buttons. After FrmAddLibro closes, the shared table is reloaded from the
' database and the grid is rebound. The _InLoading flag keeps the layout and selection handlers
' inactive until loading ends. The StatoForm string holds the mode (LETTURA, INSERIMENTO,
' MODIFICA, RICERCA), and that mode decides which toolbar items are shown and whether the grid
' reacts.
Imports dbutility
Imports dbutility.CalriRia
Imports GestoreglobalData


Imports Calriria.GestoreForm.Controlli

Public Class FrmAnagraficaLibrixTitolo
    ''' <summary>
    ''' Starts True so that selection events raised while the grid is being bound are ignored. Load
    ''' sets it to False for the normal path, and Shown always does.
    ''' </summary>
    Dim _InLoading As Boolean = True                         'La form è in caricamento


    ''' <summary>
    ''' A shared mapping instance. TModifica_Click passes it to itself as both object and template
    ''' when it reloads the catalogue.
    ''' </summary>
    Dim ObjLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F       'Oggetto Libro
    ''' <summary>
    ''' Row count of the grid, read again after every rebind in Shown and TModifica_Click.
    ''' ModalitaInserisci increases it by one when it prepares an insert.
    ''' </summary>
    Private Nrecord As Integer                              'Restituisce il numero dei record
    Dim StatoForm As String                                 ' Variabili di Stato della form Inserimento - Modifica
    ''' <summary>
    ''' When True, Load opens the form in insert mode with the insert and modify toolbar layout.
    ''' </summary>
    Dim FlagInserimentoEsterno As Boolean = False           'Identyifica che arrivo da esterno per inserire un nuovo libro!
    '------------------------------------------
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        FlagInserimentoEsterno = False
        ' Clears the shared error text and any row filter on the shared book view before the grid
        ' is bound. The overloaded constructor below does neither.
        PublicVariabili._pErrore = ""
        PublicDataTable.pDWlibri.RowFilter = ""

    End Sub
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' This constructor only stores the flag, so shared error text and filters from earlier use
        ' stay as they are.
        FlagInserimentoEsterno = IFlagInserimentoEsterno

    End Sub
    Private Sub FrmAnagraficaLibrixTitolo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '------------------------------------------------------------
        'Inserimento da Esterna
        '------------------------------------------------------------
        If FlagInserimentoEsterno Then
            ' In external-insert mode _InLoading stays True. The ConnettiDataGrid and
            ' SelezionaRiga calls in Shown therefore skip the column layout and button update,
            ' because both exit at once while loading.
            StatoForm = "INSERIMENTO"
            MenuTool.PutItem_InsertMod(Me.ToolStrip)

        Else
            StatoForm = "LETTURA"
            _InLoading = False
        End If
    End Sub

    Private Sub FrmAnagraficaLibrixTitolo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        '------------------------------------------------------------------------------------
        'ABILITO IL TIMER E VISUALIZZO I PROGRESS BAR 
        '------------------------------------------------------------------------------------
        Timer_Avanzamento.Enabled = True
        ' DoEvents lets the progress indicator paint before the blocking bind, since the timer
        ' ticks only when messages are pumped.
        CP_Caricamento.Visible = True
        System.Windows.Forms.Application.DoEvents()

        ' Binds the grid first, so the row count and the selection read below reflect the new
        ' data.
        Call ConnettiDataGrid()
        '------------------------------------------------
        'CONSERVO IL NUMERO DI RECORD Record.
        '------------------------------------------------
        Nrecord = Me.DgvLibri.PrimaryGrid.Rows.Count

        '------------------------------------------------------------------------------------
        'SEGNALIMAZIONE  PREMUTO TASTO RIGA PER AGGIORNARE I PULSANTI 
        '------------------------------------------------------------------------------------
        Call SelezionaRiga(0)
        ' Shown always ends in read mode, even when Load set INSERIMENTO for an external insert.
        _InLoading = False
        StatoForm = "LETTURA"
        '------------------------------------------------------------------------------------
        'DISABILITO IL TIMER E PROGRESS BAR 
        '------------------------------------------------------------------------------------
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False

        System.Windows.Forms.Application.DoEvents()
    End Sub
    'PROPRIETA DELLE COLONNE
    Private Sub ModificaLayoutDataGrid()
        '------------------------------------------------------------------------
        'DAL MOMENTO CHE STO CONNETCTING 
        'il datagrid NON DEVE PASSARE PER _selectedChange !  DIREZIONALE
        '------------------------------------------------------------------------
        If Me._InLoading = True Then Exit Sub
        ' Matches columns by their upper-cased, trimmed name, so the data column's case does not
        ' matter. Any column not listed here is hidden. That includes CDPAR, which SelezionaRiga
        ' and TModifica_Click still read by name from the hidden cells.
        Dim icolonna As Integer = 0
        '-------------------------------
        'setto le colonne : 
        '-------------------------------
        Dim stringcolonna As String
        For icolonna = 0 To Me.DgvLibri.PrimaryGrid.Columns.Count - 1
            stringcolonna = Me.DgvLibri.PrimaryGrid.Columns(icolonna).Name.ToUpper.Trim

            Select Case stringcolonna
                Case "CODISBN"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "Isbn"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    ' Display indexes 0 to 5 give the fixed order Isbn, Editore, Autore, Titolo,
                    ' price, Anno, whatever the column order in the table.
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.NotSet
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 0
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Width = 200
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).ToolTip = "Codice Isbn del Libro"
                Case "EDITORE"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "Editore"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Width = 180
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 1
                Case "AUTORE"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "Autore"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Width = 200
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 2
                Case "TITOLO"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "Titolo"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.TextColor = Color.Blue
                    ' Titolo sizes itself to its longest cell, while the other visible columns
                    ' keep fixed widths.
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.AllCells
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 3

                Case "EURO"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "(€)"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.NotSet
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 4
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    ' The euro icon is loaded from a file under the startup folder each time the
                    ' layout runs. Image.FromFile throws if the file is missing.
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.Image = Image.FromFile(Application.StartupPath & "/Img/GrigliaShared/Euro16_green.png")
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.ImageAlignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleLeft
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleRight
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).ResizeMode = DevComponents.DotNetBar.SuperGrid.ColumnResizeMode.Exact

                Case "NOVITA"
                    ' The NOVITA column is shown under the header "Anno".
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).HeaderText = "Anno"
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = True
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Width = 100
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).DisplayIndex = 5
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter

                Case Else
                    Me.DgvLibri.PrimaryGrid.Columns(icolonna).Visible = False

            End Select
        Next

    End Sub
    Private Sub ConnettiDataGrid()

        '-------------------------------------------------------------------------------
        ' Connetto il DataGriw con i dati estratti 
        '-------------------------------------------------------------------------------

        Me.DgvLibri.BeginUpdate()
        ' BeginUpdate/EndUpdate hold back repainting while the data source is swapped.
        Me.DgvLibri.PrimaryGrid.DataSource = PublicDataTable.pLibri
        Me.DgvLibri.EndUpdate()

        ' Layout is applied only when a table exists. With a null source the grid is bound but
        ' keeps its default columns.
        DgvLibri.Refresh()
        '---------------------------------------------------------------------
        'Aggiorno le colonne riga e nascondo la colonna indice

        If PublicDataTable.pLibri Is Nothing Then
            'NOP
        Else
            'PROPRIETA DELLE COLONNE
            Call ModificaLayoutDataGrid()

        End If

    End Sub
    ''' <summary>
    ''' Returns the book code of the selection, or -1 if the form is loading, no row is selected, or
    ''' a cell cannot be read. It also turns the Modify and Detail buttons on or off. All callers
    ''' pass 0, so the code always comes from the grid. With several rows selected, the loop keeps
    ''' the CDPAR of the last one.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal iCodiceLibro As Integer = 0) As Integer
        'Seleziono sempre la prima righe selezionata 
        '---------------------------------------------------------------------
        'Non Soglio le DGv COn piu Righe Selezionare!!!
        '---------------------------------------------------------------------
        If Me._InLoading = True Then Return -1
        If Me.DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then Return -1
        Dim CodiceLibro As Integer = 0
        Dim codice As String = ""

        If iCodiceLibro = 0 Then
            For i As Integer = 0 To Me.DgvLibri.PrimaryGrid.SelectedRowCount - 1
                CodiceLibro = 0
                Try
                    ' The cell value goes through ToString and Convert.ToInt32. For example, 57
                    ' becomes "57" and then 57. A null cell or non-numeric text throws, and the
                    ' Catch disables both buttons and returns -1.
                    CodiceLibro = Convert.ToInt32(Me.DgvLibri.PrimaryGrid.SelectedRows.Cast(Of Object)(i).Cells("CDPAR").value.ToString)
                    codice = Me.DgvLibri.PrimaryGrid.SelectedRows.Cast(Of Object)(i).Cells(1).Value.ToString
                Catch ex As Exception
                    Me.TModifica.Enabled = False
                    Me.TDettaglio.Enabled = False
                    Return -1
                End Try
            Next

        Else
            CodiceLibro = iCodiceLibro
        End If
        ' The shared error text is cleared only for a positive code. A code of 0 still enables the
        ' buttons and is returned as 0.
        If CodiceLibro > 0 Then PublicVariabili._pErrore = ""
        Me.TModifica.Enabled = True
        Me.TDettaglio.Enabled = True
        Return CodiceLibro
    End Function
    Private Sub ModalitaNormale()
        ' Leaving search or insert mode re-enables the grid that ModalitaInserisci disabled.
        StatoForm = "LETTURA"
        Me.DgvLibri.Enabled = True
    End Sub
    Private Sub ModalitaInserisci(ByVal stato As String)
        ' Ho premuto sul bottone ricerca------------'''
        Select Case stato
            Case "INSERIMENTO"
                ' For INSERIMENTO the next code is the database maximum plus one. If
                ' GetMaxCodiceLibro reports 41, for example, the new object gets CDPAR 42. If the
                ' query fails, its error text is shown and the mode is left unchanged.
                Dim iResult As Integer = 0
                Dim Erroreintrasnazione As String = String.Empty
                '----------------------------------------------------------
                'CONTROLLO CHE SIA POSSIBILE PRELEVARE IL MASSIMO CODICE
                '---------------------------------------------------------
                If Me.GetMaxCodiceLibro(iResult, Erroreintrasnazione) = False Then
                    MessageBox.Show(Erroreintrasnazione, "Nuovo")
                    Exit Sub
                End If
                'INCREMENTO PER IL NUOVO CODICE 
                Dim objLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F
                objLibro.CDPAR = iResult + 1

                Me.Nrecord = Me.Nrecord + 1
                Call MenuTool.PutItem_InsertMod(Me.ToolStrip)
            Case "MODIFICA"
                'NOP
                Call MenuTool.PutItem_InsertMod(Me.ToolStrip)
            Case "RICERCA"
                Call MenuTool.PutItem_SerchMod(Me.ToolStrip)
        End Select
        ' The grid is disabled in every branch, including an unknown state. Only ModalitaNormale
        ' enables it again.
        Me.DgvLibri.Enabled = False
    End Sub
    ''' <summary>
    ''' Passes the query's result and error text back to the caller through the ByRef arguments. It
    ''' returns False only when GetMaxCODICE reports failure.
    ''' </summary>
    Private Function GetMaxCodiceLibro(ByRef iResult As Integer, ByRef Err As String) As Boolean
        'GETMAXCODICEANAGRAFE:FUNZIONE CHE MI RITORNA IL MASSIMO CODICE
        'DI TUTTI QUELLI INSERITI NEL DATABASE 
        Dim Execute As New dbutility.CalriRia.Database.Query.ANLIB0F()
        If Execute.GetMaxCODICE(iResult, Err) = False Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Checks a book before saving, in this order: title, author, price. It shows a message and
    ''' returns False at the first missing field. A price of exactly 0 counts as missing.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByVal StatoForm As String) As Boolean
        Dim stringa As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & _
                                " Impossibile continuare!!!"

        If Ianagrafica.TITOLO.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & stringa.Replace("XXX", "Titolo"), _
                           "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If Ianagrafica.AUTORE.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & stringa.Replace("XXX", "Autore"), _
                           "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If Ianagrafica.EURO = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & stringa.Replace("XXX", "Prezzo"), _
                           "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        '==========================================================
        'simulo che il codice sia uguale : 
        'e controllo sul titolo  (controlllo sul Titolo)


        If StatoForm = "INSERIMENTO" Then
            ' Duplicate check, used only in insert mode. A title longer than 7 characters loses
            ' its last 7, and the remaining prefix is used as the search template. For example, a
            ' 12-character title becomes its first 5 characters. Titles of 7 characters or fewer
            ' skip this check.
            Dim ObjLibroSimile As New dbutility.CalriRia.Database.Mapping.ANLIB0F
            If Ianagrafica.TITOLO.Length > 7 Then

                ' rimuovo gli ultimi 7 caratterri e verifico la ocntriinsidebza 
                ObjLibroSimile.TITOLO = Ianagrafica.TITOLO.Substring(0, Ianagrafica.TITOLO.Length - 7)
                PublicVariabili._pErrore = ""
                Dim srecord As DataTable = ObjLibroSimile.GetRecord_AsDataTable(ObjLibroSimile, PublicVariabili._pErrore, True)
                ' Any matching row triggers a Yes/No prompt with the match count. Answering No
                ' rejects the book, and a null result lets it pass.
                If Not (srecord Is Nothing) AndAlso srecord.Rows.Count > 0 Then
                    If MessageBox.Show("Attenzione " & vbCrLf & "l'anagrafica Libro, presenta forti similituini con altri " & srecord.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                        Return False
                    End If

                End If
            End If

        End If
        Return True

    End Function

    ''' <summary>
    ''' Toggles search mode. LETTURA goes to RICERCA and disables the grid through
    ''' ModalitaInserisci. RICERCA goes back to LETTURA by changing only the state, so the grid
    ''' stays disabled until Tredo_Click calls ModalitaNormale.
    ''' </summary>
    Private Sub TSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'RICERCA ANAGRAFICHE
        ' verifico lo stato del programma 
        Select Case StatoForm
            Case "LETTURA"
                Me.StatoForm = "RICERCA"
                ModalitaInserisci(Me.StatoForm)
            Case "RICERCA"
                Me.StatoForm = "LETTURA"
            Case Else
        End Select

    End Sub
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
        'QUESTO COMANDO MI AZZERA QUELLO NELLA GRIGLIA E TUTTO CIO CHE PRE-SEGNALATO PER 
        'Modifica Successive 
        Call ModalitaNormale()
        ' Updates the button state from the current selection after returning to read mode.
        SelezionaRiga()

    End Sub
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click

        'Inserimento nuova anagrafica 
        Dim Nuovalibro As New FrmAddLibro(-1)
        Nuovalibro.ShowDialog()
        PublicVariabili._pErrore = ""
        Dim objAnagrfLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F


        If Nuovalibro._Esito = True Then
            Me.Timer_Avanzamento.Enabled = True
            CP_Caricamento.Visible = True
            System.Windows.Forms.Application.DoEvents()

            ' A fresh mapping object serves as both caller and template for the reload. The view
            ' filter is then cleared so the grid shows every row. Nrecord is not recalculated on
            ' this path.
            PublicDataTable.pLibri = objAnagrfLibro.GetRecordJoinRicerca_AsDataTable(objAnagrfLibro, PublicVariabili._pErrore, False)
            PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView
            PublicDataTable.pDWlibri.RowFilter = ""
            '-----------------------------------------------------
            ' AGGIONRO LA DATA GRID DEI LIBRI
            '-----------------------------------------------------
            Call ConnettiDataGrid()

            Me.Timer_Avanzamento.Enabled = False
            CP_Caricamento.Visible = False
            System.Windows.Forms.Application.DoEvents()

        End If

        ' Close and Dispose run after the modal dialog returns, whether or not it succeeded.
        Nuovalibro.Close()
        Nuovalibro.Dispose()

    End Sub
    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'PER ORA NON POSSONO ELLIMINARE NULLA !
        Dim stringasql As String = String.Empty
        Try
        Catch ex As Exception

        End Try


    End Sub
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        'MODIFICA ANAGRAFICA SELEZIONATA : ABILITA IL TASTO SALVA PER
        'PERMETTERNE L'AGGIORNAMENTO DELL'ANAGRAFICA SELEZIONATA 
        '
        '--------------------------------------------------------------------------------------------------------------
        'Effettuo i controlli sulla selezione della riga!!!
        '--------------------------------------------------------------------------------------------------------------
        If Me.DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare la riga per cui si vuole effettuare la modifica", _
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        '-------------------------------------------------------------
        'Catturo il Codice Anagrafico Selezionato : 
        '-------------------------------------------------------------
        Dim CodiceLibro As Integer = Me.DgvLibri.PrimaryGrid.SelectedRows.Cast(Of Object)(0).Cells("CDPAR").value
        If CodiceLibro < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", _
                                  "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' VADO ALLA MODIFICA 
        Dim Nuovalibro As New FrmAddLibro(CodiceLibro)
        ' After the dialog closes, the catalogue is reloaded and rebound whatever the outcome, and
        ' the existing row filter is kept.
        Nuovalibro.ShowDialog()
        '
        Timer_Avanzamento.Enabled = True
        CP_Caricamento.Visible = True
        System.Windows.Forms.Application.DoEvents()

        PublicDataTable.pLibri = ObjLibri.GetRecordJoinRicerca_AsDataTable(ObjLibri, PublicVariabili._pErrore, False)
        '----------------------------------------------------------------------------------------------
        'AGGIORNO IL PUBLICDATATAVLE x LA RICERCA NEL BINDINSOURCE  DELLE ANAGRAFICHE pDWAnagrafica_veloce
        '---------------------===-----------------------------------------------------------------------
        PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView

        ConnettiDataGrid()

        ' The count and selection are refreshed after rebinding, so the buttons match the new
        ' rows. The return value of SelezionaRiga is ignored here.
        Me.Nrecord = Me.DgvLibri.PrimaryGrid.Rows.Count

        '------------------------
        'SELEZIONA RIGA 0
        '------------------------
        SelezionaRiga(0)
        _InLoading = False
        '------------------------------------------------------------------------------------
        'DISABILITO IL TIMER E PROGRESS BAR 
        '------------------------------------------------------------------------------------
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False

        System.Windows.Forms.Application.DoEvents()


    End Sub
    Private Sub TDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDettaglio.Click


        '-----------------------------------------------------------------
        'Effettuo i controlli sulla selezione alareo rige e della riga!!!
        '-----------------------------------------------------------------
        If Me.DgvLibri.PrimaryGrid.Rows.Count = 1 Then
            Me.DgvLibri.Focus()
        End If
        If Me.DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then

            MessageBox.Show("Selezionare la riga per cui si vuole visualizzare il dettaglio", _
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Selezionato As Integer = Me.SelezionaRiga(0)
        If Selezionato < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", _
                                  "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Opens the book card as a non-modal child of the MDI main window. Each click opens a new
        ' card.
        Dim Scheda As New FrmSchedaLibro(Selezionato)

        Scheda.MdiParent = Calriria.MDIMain
        Scheda.Show()
    End Sub
    ''' <summary>
    ''' Disposes the form and then closes it.
    ''' </summary>
    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub T_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Updates the button state on every selection change, except while loading or in search mode.
    ''' </summary>
    Private Sub DgvLibri_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvLibri.SelectionChanged
        '-----------------------------------------
        ' Permette anche la ricerca 
        '-----------------------------------------

        If _InLoading = True Then Exit Sub
        If Me.StatoForm = "RICERCA" Then Exit Sub
        '----------------------------------------
        'SEGNALIMAZIONE  PREMUTO TASTO
        '----------------------------------------
        SelezionaRiga()
    End Sub





    Private Sub DgvLibri_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvLibri.DoubleClick
        ' Same path as the Detail button, but without the extra selection-count check: with no
        ' selection SelezionaRiga returns -1 and the warning is shown.
        Dim Selezionato As Integer = Me.SelezionaRiga(0)
        If Selezionato < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", _
                                  "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim Scheda As New FrmSchedaLibro(Selezionato)

        Scheda.MdiParent = Calriria.MDIMain
        Scheda.Show()
    End Sub
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        ' Moves the progress indicator in steps of 10, from 0 through 90 to 100, and then resets
        ' it to 0, so it cycles while loading runs. DoEvents keeps it repainting between ticks.
        CP_Caricamento.Value += 10
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0
        End If
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
