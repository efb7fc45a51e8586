' Builds a list of books to book for restocking under the counter customer (code 9999) and saves
' it as bookings. A book is loaded by typing a 13-character ISBN (CaricaLibro) or by choosing
' books in a search form. Inserisci then adds it once to two parallel DataTables: _DtFrontEnd,
' which is bound to the grid, and _DtOrdiniInsert, whose rows CmdSalva_Click passes to
' _InserisciMassivo. _HashIdLibri records which book ids are already in the list, and
' ConnettiGriglia rebuilds the grid after each change. _InLoading keeps text, focus and selection
' events from re-entering each other while controls are filled in code.
Imports DevComponents.DotNetBar.Layout

Imports TenTec.Windows.iGridLib
Imports [iGrid] = TenTec.Windows.iGridLib.iGrid
Imports [iGCellStyle] = TenTec.Windows.iGridLib.iGCellStyle

Imports dbutility.CalriRia.Database.Mapping.ANLIB0F
Imports dbutility.CalriRia.Database.Mapping.ANACLI0F
Imports dbutility.CalriRia.Database.Mapping.TBL_CARICO

Imports Calriria.Strutture.Magazzino
Imports Calriria.Strutture.Prenotazioni

Public Class FrmOrdineBAnco
    ''' <summary>
    ''' ISBN given to the constructor; the Shown handler copies it into TxtIsbn, so it is looked up
    ''' as soon as the form appears.
    ''' </summary>
    Private _Isbn As String = ""

#Region "DICHIARAZIONE VARIABILI GENERALI"
    ''' <summary>
    ''' One display row per book, with the schema from _GetSchemaFrontEnd set up in the constructor;
    ''' the grid is always refilled from this table.
    ''' </summary>
    Private _DtFrontEnd As DataTable = New DataTable
    ''' <summary>
    ''' Booking rows with the schema from _GetSchema; these are the rows CmdSalva_Click writes in
    ''' one bulk call.
    ''' </summary>
    Private _DtOrdiniInsert As DataTable = New DataTable
    ''' <summary>
    ''' Key is a book's CDPAR (Integer), value is its insertion ordinal as a string; Inserisci adds
    ''' a book only when its key is absent, and CancellaRiga removes the key so the book can be
    ''' added again.
    ''' </summary>
    Private _HashIdLibri As Hashtable = New Hashtable
    ''' <summary>
    ''' Only DataINS is set, in the constructor, to the first of January of the current year as a
    ''' "01/01/yyyy" string.
    ''' </summary>
    Private _cSwapMagazzino As dbutility.CalriRia.Database.Mapping.TBL_CARICO = New dbutility.CalriRia.Database.Mapping.TBL_CARICO
    Private _cPrenotazioni As dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI = New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
    ''' <summary>
    ''' Book currently loaded from TxtIsbn; CDPAR &gt; 0 means the lookup found it, and clearing the
    ''' ISBN box replaces it with an empty instance.
    ''' </summary>
    Private _ObjLibro As dbutility.CalriRia.Database.Mapping.ANLIB0F = New dbutility.CalriRia.Database.Mapping.ANLIB0F

    ''' <summary>
    ''' Starts True and is set False at the end of the constructor; TextChanged and SelectionChanged
    ''' raise it around their work so LostFocus, SelectionChanged and SelezionaRiga return early
    ''' when fired as side effects.
    ''' </summary>
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Index of the first selected grid row, or -1 when none; Modifica reselects it after
    ''' rebinding, and pressing Enter in the price box edits only when it is 0 or more.
    ''' </summary>
    Private _IndiceGrigliaSelezionato As Integer = -1
    '[Esito si inizializza a False perchè l'uscita poteva avvenire in due modi,o tramite il pulsante "Fine"
    'oppure attraverso la X in alto a destra.Nel secondo caso,senza l'inizializzazione di questa variabile ,alla form chiamante tornava 
    'Nothing,invece noi vogliamo un false]
    Public _Esito As Boolean = False
#End Region
#Region " FUNZONI DI UTILITA' E POPOLAMENTO ==>>"
    ''' <summary>
    ''' With several rows selected, the last one wins. Setting TxtIsbn first fires TextChanged and
    ''' CaricaLibro, which sets the quantity to 1; the quantity is assigned afterwards so the grid's
    ''' value replaces that 1.
    ''' </summary>
    Private Sub PopolaDettaglioBox()
        For Each ROWGRID In IGridRisultato.SelectedRows

            Try
                TxtIsbn.Text = ROWGRID.Cells("ISBN").Value.ToString
                iQta.Value = ROWGRID.Cells("QUANTITA").Value
            Catch ex As Exception
                ' A missing cell or a null value throws on ToString, which stops copying and
                ' leaves whatever was already written.
                Exit For
            End Try
        Next
    End Sub
    ''' <summary>
    ''' With no argument, reads the book id from the selected rows, where the last one wins. It
    ''' returns -1 while loading or when a cell cannot be read or converted, 0 when nothing is
    ''' selected, and otherwise the id. Callers treat any value of 0 or less as no selection.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal iCodiceLibro As Integer = 0) As Integer
        If _InLoading = True Then Return -1
        Dim idLibro As Integer = 0
        Dim sIsbn As String = ""
        If iCodiceLibro = 0 Then
            For Each ROWGRID In IGridRisultato.SelectedRows
                idLibro = 0
                Try
                    idLibro = Convert.ToInt32(ROWGRID.Cells("Fk_Analib").Value.ToString)
                    sIsbn = ROWGRID.Cells("ISBN").Value.ToString
                Catch ex As Exception
                    Return -1
                End Try
            Next
        Else
            idLibro = iCodiceLibro
        End If
        ' A valid id also clears the shared error text so stale messages are not shown later.
        If idLibro > 0 Then PublicVariabili._pErrore = ""
        Return idLibro
    End Function

    ''' <summary>
    ''' Called on every text change and on focus loss. Only a trimmed length of exactly 13 starts a
    ''' lookup (the ISBN is upper-cased), and an empty box resets the detail fields. Any other
    ''' length, such as 12 characters while typing, changes nothing, so the previous book's title
    ''' and price stay on screen.
    ''' </summary>
    Private Sub CaricaLibro()
        Select Case TxtIsbn.Text.Trim.Length
            Case 13
                _ObjLibro = New dbutility.CalriRia.Database.Mapping.ANLIB0F(TxtIsbn.Text.Trim.ToUpper)
                ' CDPAR > 0 means the archive returned a book; a new book always starts with
                ' quantity 1 and its list price.
                If _ObjLibro.CDPAR > 0 Then
                    iQta.Value = 1
                    TxtTitolo.Text = _ObjLibro.TITOLO
                    Dprezzo.Value = _ObjLibro.EURO

                    CmdPulisci.Enabled = True
                    cmdAdd.Enabled = True
                    CmdSchedaLibro.Enabled = True
                    TxtIsbn.ForeColor = Color.Blue
                Else
                    cmdAdd.Enabled = False
                    ' Because TextChanged runs this with _InLoading True, the focus loss caused by
                    ' the message box does not start a second lookup.
                    Windows.Forms.MessageBox.Show("Attenzione !!!" & vbCrLf & "il Codice ISBN digitato non esiste in archivio", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
                    TxtIsbn.ForeColor = Color.Red
                End If
            Case 0
            Case Else
        End Select

        ' Replacing _ObjLibro with a blank instance makes later reads of CDPAR see no book, so the
        ' Add and card buttons cannot act on the previous one.
        If TxtIsbn.Text.Trim.Length = 0 Then
            _ObjLibro = New dbutility.CalriRia.Database.Mapping.ANLIB0F
            Dprezzo.Value = 0
            iGiacenza1.Value = 0
            iOrdinato.Value = 0
            iQta.Value = 0
            CmdPulisci.Enabled = False
            TxtTitolo.Text = ""
            cmdAdd.Enabled = False

            CmdSchedaLibro.Enabled = False
        End If


    End Sub
#End Region
#Region " PARTE CHE AGISCE SUI DATI DELLA GRIGLIA ==>>"
    ''' <summary>
    ''' For the book iCdPar, puts iQuantita in one of three quantity columns chosen by itipoQta (1,
    ''' 2 or 3) and zeroes the other two. It then recomputes Tot as the sum of the three times
    ''' prezzo, and stores the book's list price and the given price. Example: itipoQta 2, iQuantita
    ''' 3, prezzo 10 gives Qta_Usato 3, the others 0, and Tot 30. Any other itipoQta leaves the
    ''' quantities as they were and recomputes Tot from them.
    ''' </summary>
    Private Sub ModificaRiga(ByVal iCdPar As Integer, ByVal itipoQta As Integer, ByVal iQuantita As Integer, ByVal prezzo As Double, ByVal iFlagConnettiGriglia As Boolean, ByVal IFlagDaRicerca As Boolean)
        Dim IndiceOperazione As Integer = 0
        Dim objLibro As dbutility.CalriRia.Database.Mapping.ANLIB0F = New dbutility.CalriRia.Database.Mapping.ANLIB0F(iCdPar)

        If Not _HashIdLibri Is Nothing Then IndiceOperazione = _HashIdLibri.Count
        Dim IDSelect As Integer = iCdPar

        ' Only the first matching display row is updated (Exit For), while every matching booking
        ' row below is updated.
        For Each Rg_DataTable In _DtFrontEnd.Rows
            If Rg_DataTable("Fk_AnaLib") = IDSelect Then
                Dim Qta As Integer = 0
                Select Case itipoQta
                    Case 1
                        Rg_DataTable("Qta_Nuovo") = iQuantita
                        Rg_DataTable("Qta_Usato") = 0
                        Rg_DataTable("Qta_Saggio") = 0
                        Qta = Rg_DataTable("Qta_Nuovo")
                    Case 2
                        Rg_DataTable("Qta_Usato") = iQuantita
                        Rg_DataTable("Qta_Nuovo") = 0
                        Rg_DataTable("Qta_Saggio") = 0
                        Qta = Rg_DataTable("Qta_Usato")
                    Case 3
                        Rg_DataTable("Qta_Saggio") = iQuantita
                        Rg_DataTable("Qta_Nuovo") = 0
                        Rg_DataTable("Qta_Usato") = 0
                        Qta = Rg_DataTable("Qta_Saggio")
                End Select

                Qta = Rg_DataTable("Qta_Nuovo") + Rg_DataTable("Qta_Usato") + Rg_DataTable("Qta_Saggio")
                Rg_DataTable("Tot") = Qta * prezzo

                Rg_DataTable("Tot") = Qta * prezzo

                Rg_DataTable("Prezzo") = objLibro.EURO
                Rg_DataTable("PREZZO_SCONTATO") = prezzo
                Exit For
            End If
        Next
        For Each Rg_DataTable In _DtOrdiniInsert.Rows
            If Rg_DataTable("Fk_AnaLib") = IDSelect Then
                Dim Qta As Integer = 0
                Select Case itipoQta
                    Case 1
                        Rg_DataTable("Qta_Nuovo") = iQuantita
                        Rg_DataTable("Qta_Usato") = 0
                        Rg_DataTable("Qta_Saggio") = 0


                    Case 2
                        Rg_DataTable("Qta_Usato") = iQuantita
                        Rg_DataTable("Qta_Nuovo") = 0
                        Rg_DataTable("Qta_Saggio") = 0

                    Case 3
                        Rg_DataTable("Qta_Saggio") = iQuantita
                        Rg_DataTable("Qta_Nuovo") = 0
                        Rg_DataTable("Qta_Usato") = 0

                End Select

            End If
        Next

        ' Marks all rows Unchanged after each edit, so both tables act as plain row lists rather
        ' than change sets.
        _DtFrontEnd.AcceptChanges()
        _DtOrdiniInsert.AcceptChanges()
        If iFlagConnettiGriglia = True Then ConnettiGriglia()

    End Sub
    ''' <summary>
    ''' Adds a book only if its id is not yet in _HashIdLibri, building one booking row and one
    ''' display row from the archive record. Unit price and total come from the book's EURO, not
    ''' from the prezzo argument. Example: iQuantita 2 with EURO 12.50 gives Totale 25.00 in both
    ''' rows. The grid is rebound only when iFlagConnettiGriglia is True, so batch callers can
    ''' rebind once at the end.
    ''' </summary>
    Private Sub Inserisci(ByVal iCdPar As Integer, ByVal iQuantita As Integer, ByVal prezzo As Double, ByVal iFlagConnettiGriglia As Boolean, ByVal IFlagDaRicerca As Boolean)
        Dim IndiceOperazione As Integer = 0
        Dim objLibro As dbutility.CalriRia.Database.Mapping.ANLIB0F = New dbutility.CalriRia.Database.Mapping.ANLIB0F(iCdPar)

        If Not _HashIdLibri Is Nothing Then IndiceOperazione = _HashIdLibri.Count
        ' Hashtable indexing returns Nothing for an absent key, which is how a repeated book is
        ' recognised and left out of the new-row path.
        If _HashIdLibri(iCdPar) Is Nothing Then
            ' The ordinal is the count before adding, so the third distinct book gets "2".
            _HashIdLibri.Add(iCdPar, IndiceOperazione.ToString.Trim)
            IndiceOperazione += 1
            'Inserisco I Dati Nella Datatable Del FrontEnd
            'Visto che ho inserito ,non mi resta che aggiornare la variabile che tiene conto del numero di oggetti inseriti
            Dim NewRigaInsert As DataRow = _DtOrdiniInsert.NewRow
            Dim NewRigaFrontEnd As DataRow = _DtFrontEnd.NewRow
            NewRigaInsert("ID") = 0
            ' 9999 is the counter customer that the constructor creates when it is missing.
            NewRigaInsert("CODCLI") = 9999
            NewRigaInsert("DENOMINAZIONE") = InfoAzienda._cAppConfig.RagSoc


            NewRigaInsert("Isbn") = objLibro.CODISBN
            NewRigaInsert("FkAnalib") = objLibro.CDPAR
            ' A subject code above 0 is resolved to its description; otherwise -1 and an empty
            ' name mark the row as having no subject.
            If objLibro.CODMAT > 0 Then
                Dim cmat As dbutility.CalriRia.Database.Mapping.ANMAT0F = New dbutility.CalriRia.Database.Mapping.ANMAT0F(objLibro.CODMAT)
                NewRigaInsert("FkMat") = objLibro.CODMAT
                NewRigaInsert("Materia") = cmat.DESCRI
            Else
                NewRigaInsert("FkMat") = -1
                NewRigaInsert("Materia") = ""
            End If

            NewRigaInsert("Quantita") = iQuantita
            NewRigaInsert("PzzoUnitario") = objLibro.EURO
            NewRigaInsert("Sconto") = 0
            NewRigaInsert("Totale") = iQuantita * objLibro.EURO

            ' The booking date is the time of insertion; order, receipt, delivery and deposit
            ' dates start as DBNull with zero deposits.
            NewRigaInsert("DataPrenotazione") = Now
            NewRigaInsert("DataOrdine") = DBNull.Value
            NewRigaInsert("DataRicevuto") = DBNull.Value
            NewRigaInsert("DataConsegna") = DBNull.Value

            NewRigaInsert("Caparra1") = 0
            NewRigaInsert("DataCaparra1") = DBNull.Value
            NewRigaInsert("Caparra2") = 0
            NewRigaInsert("DataCaparra2") = DBNull.Value
            NewRigaInsert("Caparra3") = 0
            NewRigaInsert("DataCaparra3") = DBNull.Value
            ' Status code 15 is stored together with its label text, so the two must be changed
            ' together.
            NewRigaInsert("FKSTATO") = 15
            NewRigaInsert("STATO") = "Prenotato per Riassortimento"


            _DtOrdiniInsert.Rows.Add(NewRigaInsert)

            'DAtatable per  FrontEnd
            NewRigaFrontEnd("Isbn") = objLibro.CODISBN
            NewRigaFrontEnd("FkANALIB") = iCdPar
            NewRigaFrontEnd("Titolo") = objLibro.TITOLO
            NewRigaFrontEnd("Autore") = objLibro.AUTORE
            NewRigaFrontEnd("Quantita") = iQuantita
            NewRigaFrontEnd("PzzoUnitario") = objLibro.EURO
            NewRigaFrontEnd("Totale") = iQuantita * objLibro.EURO
            _DtFrontEnd.Rows.Add(NewRigaFrontEnd)
        Else

            Dim IDSelect As Integer = iCdPar

            For Each Rg_DataTable In _DtFrontEnd.Rows
                If Rg_DataTable("Fk_AnaLib") = IDSelect Then
                    Dim Qta As Integer = 0
                    Qta = Rg_DataTable("Qta_Nuovo") + Rg_DataTable("Qta_Usato") + Rg_DataTable("Qta_Saggio")


                    Exit For
                End If
            Next
            For Each Rg_DataTable In _DtOrdiniInsert.Rows
                If Rg_DataTable("Fk_AnaLib") = IDSelect Then
                    Dim Qta As Integer = 0

                End If
            Next
        End If

        _DtFrontEnd.AcceptChanges()
        _DtOrdiniInsert.AcceptChanges()

        If iFlagConnettiGriglia = True Then ConnettiGriglia()

    End Sub
    ''' <summary>
    ''' FillWithData rebuilds the grid from _DtFrontEnd, so subtotals and column layout must be
    ''' reapplied after every fill, in this order.
    ''' </summary>
    Private Sub ConnettiGriglia()

        IGridRisultato.FillWithData(_DtFrontEnd)
        iGSubtotalManager.ForeColor = Color.Black
        iGSubtotalManager.BackColor = Color.LightGreen
        ManipolaSubTotals()

        LayOutGriglia()
    End Sub
    Private Sub ManipolaSubTotals()

        ' Removes subtotal rows from a previous call before adding them again, so repeated rebinds
        ' show one set.
        iGSubtotalManager.HideSubtotals(Me.IGridRisultato)

        iGSubtotalManager.ShowSubtotalsInCells = True
        ' The subtotals use the fixed column positions 8 and 9 of the front-end schema; reordering
        ' that schema moves which columns are totalled.
        iGSubtotalManager.ShowSubtotals(Me.IGridRisultato, New Integer() {8, 9})
    End Sub
    ''' <summary>
    ''' Matches each column by its upper-cased header text. It renames and shows the six known
    ''' columns and hides every other one, so a new schema column stays invisible until a Case is
    ''' added here. Only QUANTITA is set read-only.
    ''' </summary>
    Private Sub LayOutGriglia()

        Dim FiledConCurrency As Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        For i As Integer = 0 To IGridRisultato.Cols.Count - 1
            Select Case ((IGridRisultato.Cols(i).Text).ToString.ToUpper)
                Case "ISBN"
                    IGridRisultato.Cols(i).Text = "Isbn"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                Case "AUTORE"
                    IGridRisultato.Cols(i).Text = "Autore"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                Case "TITOLO"
                    IGridRisultato.Cols(i).Text = "Titolo"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Width = 180
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                Case "QUANTITA"
                    IGridRisultato.Cols(i).Text = "Qta"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.True
                Case "PZZOUNITARIO"
                    IGridRisultato.Cols(i).Text = "(€) Unit."
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    ' Formats the value with a euro sign and two decimals, for example 1234.5 as
                    ' €1,234.50.
                    IGridRisultato.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.BackColor = Color.LightBlue
                    IGridRisultato.Cols(i).CellStyle.Font = FiledConCurrency
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                Case "TOTALE"
                    IGridRisultato.Cols(i).Text = "(€) Totale"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    IGridRisultato.Cols(i).CellStyle.BackColor = Color.LightGreen
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(i).CellStyle.Font = FiledConCurrency
                Case Else
                    IGridRisultato.Cols(i).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Works on the first selected row and asks for confirmation first. It removes the first row
    ''' with the same ISBN from each table, then drops the book id from _HashIdLibri and rebinds.
    ''' Single quotes in the ISBN are doubled so the DataTable.Select filter string stays valid.
    ''' </summary>
    Private Sub CancellaRiga()
        If (Me.IGridRisultato.SelectedRows.Count = 0) Then
            Windows.Forms.MessageBox.Show("Selezionare una Riga ", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Else
            Dim GridRow As iGRow = Me.IGridRisultato.SelectedRows(0)

            If Windows.Forms.MessageBox.Show("Si sta elimando la Vendita del Libro " & GridRow.Cells("Titolo").Value & vbCrLf & "Continuare?" _
                                            , "Cancellazione Libro Vendita", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return
            Dim indiceRiga As Integer = GridRow.Index

            'Cancello la Riga dal DataTable che mi permette le interfacce con il FronEnd
            Dim RigaDaEliminareOrd() As DataRow = _DtOrdiniInsert.Select("isbn='" & Convert.ToString(GridRow.Cells("isbn").Value).Replace("'", "''") & "'")
            If RigaDaEliminareOrd.Length > 0 Then _DtOrdiniInsert.Rows.Remove(RigaDaEliminareOrd(0))


            'Cancello la Riga dal DataTable che mi permette le interfacce con il FronEnd
            Dim RigaDaEliminare() As DataRow = _DtFrontEnd.Select("isbn='" & Convert.ToString(GridRow.Cells("isbn").Value).Replace("'", "''") & "'")
            If RigaDaEliminare.Length > 0 Then _DtFrontEnd.Rows.Remove(RigaDaEliminare(0))

            'Cancello Isbn libro Dal Buffer
            _HashIdLibri.Remove(Convert.ToInt32(GridRow.Cells("FkANALIB").Value))
            _DtFrontEnd.AcceptChanges()
            _DtOrdiniInsert.AcceptChanges()
            ConnettiGriglia()
            ' An empty grid disables delete, book card and confirm. Otherwise the row above the
            ' deleted one is selected: deleting index 2 selects index 1, and deleting index 0
            ' leaves no selection.
            If IGridRisultato.Rows.Count = 0 Then
                Me.cmdCancella.Enabled = False
                CmdSchedaLibro.Enabled = False
                CmdOK.Enabled = False
            Else
                If indiceRiga = 0 Then Exit Sub
                ' Ends and then cancels any open cell editor before changing the selection, so an
                ' edit in progress does not follow the selection to another row.
                IGridRisultato.PerformAction(iGActions.EndEdit)
                IGridRisultato.PerformAction(iGActions.CancelEdit)
                IGridRisultato.Rows(indiceRiga - 1).Selected = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called when Enter is pressed in the price box while a grid row is selected. It writes the
    ''' new quantity and Totale = quantity × PzzoUnitario to every row of the current book in both
    ''' tables. Example: 4 × 9.90 gives 39.60.
    ''' </summary>
    Private Sub Modifica()
        ' Both tables hold one Quantita per book, so the new quantity is written there directly.
        For Each Rg As DataRow In _DtFrontEnd.Select("FkANALIB=" & _ObjLibro.CDPAR).Concat(_DtOrdiniInsert.Select("FkANALIB=" & _ObjLibro.CDPAR))
            Rg("Quantita") = iQta.Value
            Rg("Totale") = iQta.Value * Rg("PzzoUnitario")
        Next
        ConnettiGriglia()
        If CmdOK.Enabled = False Then
            CmdOK.Enabled = True
            Me.cmdCancella.Enabled = True
            CmdSchedaLibro.Enabled = True
        End If
        ' Clearing the ISBN fires TextChanged, and CaricaLibro resets _ObjLibro and the detail
        ' fields, ready for the next book.
        TxtIsbn.Text = ""
        TxtIsbn.Focus()
        ' The index was captured on selection before the rebind, so it points at the same position
        ' in the refilled grid.
        If _IndiceGrigliaSelezionato >= 0 Then
            IGridRisultato.CurRow = IGridRisultato.Rows(_IndiceGrigliaSelezionato)
            IGridRisultato.Rows(_IndiceGrigliaSelezionato).Selected = True
        End If
        Me.lblWait.Visible = False
        lblWait.Refresh()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Reads the three quantity cells of the given grid row; if several are positive, the later
    ''' check wins (saggio over usato over nuovo). Example: nuovo 2 and saggio 1 give type 3. The
    ''' quantity passed on is the one in iQta, not the cell value.
    ''' </summary>
    Private Sub Modifica(ByVal indiceRiferimento As Integer)
        Dim itipoQta As Integer = 0
        Dim iQuantita As Integer = 0
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_NUOVO").Value > 0 Then
            itipoQta = 1
            iQuantita = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_NUOVO").Value

        End If
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_USATO").Value > 0 Then
            itipoQta = 2
            iQuantita = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_USATO").Value
        End If
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_SAGGIO").Value > 0 Then
            itipoQta = 3
            iQuantita = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_SAGGIO").Value
        End If

        ModificaRiga(_ObjLibro.CDPAR, itipoQta, iQta.Value, Dprezzo.Value, True, False)
        If CmdOK.Enabled = False Then
            CmdOK.Enabled = True
            Me.cmdCancella.Enabled = True
            CmdSchedaLibro.Enabled = True
        End If
        TxtIsbn.Text = ""
        TxtIsbn.Focus()
        If _IndiceGrigliaSelezionato >= 0 Then
            IGridRisultato.CurRow = IGridRisultato.Rows(_IndiceGrigliaSelezionato)
            IGridRisultato.Rows(_IndiceGrigliaSelezionato).Selected = True
        End If
        Me.lblWait.Visible = False
        lblWait.Refresh()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Makes sure the counter customer exists, then builds a restocking order row for each display
    ''' row flagged SottoScorta, using the book's subject, publisher and distributor codes. It
    ''' bulk-inserts the booking rows and, when any were built, the order rows. Failures are
    ''' reported only through PublicVariabili._pErrore.
    ''' </summary>
    Private Sub Vendi()

        Dim ClienteBanco As dbutility.CalriRia.Database.Mapping.ANACLI0F = New dbutility.CalriRia.Database.Mapping.ANACLI0F(9999)
        If ClienteBanco.CODCLI < 0 Then

            ClienteBanco.TIPO = Strutture.TCliente.Cliente
            ClienteBanco.NOME = InfoAzienda._cAppConfig.RagSoc
            Try
                ClienteBanco.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            ClienteBanco.TEL2 = ""
            ClienteBanco.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            ClienteBanco._Inserisci(ClienteBanco, PublicVariabili._pErrore)
        End If
        Dim IdInsertPrenotazione As Integer = -1
        Dim DtOrdine As DataTable = New DataTable("Prenotazioni")
        Dim RigaOrdine As dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI = New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        ' Loads the column layout of the order table into DtOrdine before any row is built, so the
        ' NewRow calls below have every column they set.
        RigaOrdine._GetSchema(DtOrdine, PublicVariabili._pErrore)
        For i As Integer = 0 To _DtFrontEnd.Rows.Count - 1
            If _DtFrontEnd.Rows(i).Item("SottoScorta") = True Then
                'Inserisco Una Riga Nel DataTable

                Dim OBJBOOK As New dbutility.CalriRia.Database.Mapping.ANLIB0F(CInt(_DtFrontEnd.Rows(i).Item("Fk_ANALIB").ToString))


                Dim NewRigaOrdiniBanco As DataRow = DtOrdine.NewRow

                NewRigaOrdiniBanco("ID") = 0
                NewRigaOrdiniBanco("NumeroOrdine") = 0

                NewRigaOrdiniBanco("CODCLI") = 9999
                NewRigaOrdiniBanco("DENOMINAZIONE") = InfoAzienda._cAppConfig.RagSoc

                NewRigaOrdiniBanco("ISBN") = _DtFrontEnd.Rows(i).Item("ISBN")
                NewRigaOrdiniBanco("FkAnalib") = _DtFrontEnd.Rows(i).Item("Fk_ANALIB")
                NewRigaOrdiniBanco("FkMat") = OBJBOOK.CODMAT
                NewRigaOrdiniBanco("CODED") = OBJBOOK.CODED
                NewRigaOrdiniBanco("CodDistr") = OBJBOOK.CODDIS
                ' Ordered and received quantities start at 0, with no linked booking (-1) and
                ' status code 100 stored with its label.
                NewRigaOrdiniBanco("QtaOrd") = 0
                NewRigaOrdiniBanco("QtaRic") = 0
                NewRigaOrdiniBanco("FKPrenotazione") = -1
                NewRigaOrdiniBanco("DataIns") = Now
                NewRigaOrdiniBanco("DataMod") = Now
                NewRigaOrdiniBanco("DataOrd") = Now
                NewRigaOrdiniBanco("ANNO") = Now.Year
                NewRigaOrdiniBanco("DataRic") = DBNull.Value
                NewRigaOrdiniBanco("DataInvio") = DBNull.Value
                NewRigaOrdiniBanco("Istampato") = 0
                NewRigaOrdiniBanco("FKStato") = 100
                NewRigaOrdiniBanco("Stato") = "Ordine Da Riassortimento"
                NewRigaOrdiniBanco("IdUser") = Utente.IdUtente
                DtOrdine.Rows.Add(NewRigaOrdiniBanco)

            End If
        Next
        _cPrenotazioni._InserisciMassivo(_DtOrdiniInsert, PublicVariabili._pErrore)
        If Not DtOrdine Is Nothing AndAlso DtOrdine.Rows.Count > 0 Then
            RigaOrdine._InserisciMassivo(DtOrdine, PublicVariabili._pErrore)


        End If

    End Sub
#End Region
#Region "EVENTI MANIFESTI SUI CONTROLLI =>>"
    ''' <summary>
    ''' Handles both checkboxes: the checked one turns green and the other red. When neither is
    ''' checked, the colours stay as they were.
    ''' </summary>
    Private Sub Ck_Riassortimento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ck_Riassortimento.CheckedChanged, Ck_OrdineCliente.CheckedChanged

        If Ck_Riassortimento.Checked Then
            Ck_Riassortimento.TextColor = Color.Green
            Ck_OrdineCliente.TextColor = Color.Red
        Else
            If Ck_OrdineCliente.Checked Then
                Ck_Riassortimento.TextColor = Color.Red
                Ck_OrdineCliente.TextColor = Color.Green
            Else


            End If
        End If


    End Sub
    ''' <summary>
    ''' Skipped while loading, and skipped once a price has been loaded, so leaving the box does not
    ''' reload a book that is already shown.
    ''' </summary>
    Private Sub TxtIsbn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsbn.LostFocus
        If _InLoading = True Then Exit Sub
        If Dprezzo.Value > 0.0 Then Exit Sub
        CaricaLibro()

    End Sub

    ''' <summary>
    ''' Always leaves _InLoading False, even when the text change was caused by code that had
    ''' already set it True.
    ''' </summary>
    Private Sub TxtIsbn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsbn.TextChanged
        _InLoading = True
        CaricaLibro()
        _InLoading = False
    End Sub
    ''' <summary>
    ''' Reacts only to a committed QUANTITA cell with a value above 0. It copies the value into
    ''' QTAORD of the first booking row with the same ISBN, or into QUANTITA if that write throws,
    ''' then into Quantita of the matching display row. Totale is not recalculated here. Any other
    ''' exception is swallowed, and the wait label ends hidden because OperazioneInCorso stays
    ''' False.
    ''' </summary>
    Private Sub IGridRisultato_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridRisultato.AfterCommitEdit
        Dim OperazioneInCorso As Boolean = False
        Try


            Select Case sender.curcell.Colkey.ToString.Trim.ToUpper
                Case "QUANTITA"

                    If sender.Curcell.Value > 0 Then

                        For i As Integer = 0 To _DtOrdiniInsert.Rows.Count - 1

                            Dim IsError As Boolean = False
                            If _DtOrdiniInsert.Rows(i)("ISBN") = IGridRisultato.CurRow.Cells("ISBN").Value Then
                                Try
                                    _DtOrdiniInsert.Rows(i)("QTAORD") = IGridRisultato.CurRow.Cells("QUANTITA").Value

                                Catch ex As Exception
                                    IsError = True
                                End Try
                                If IsError Then _DtOrdiniInsert.Rows(i)("QUANTITA") = IGridRisultato.CurRow.Cells("QUANTITA").Value
                                Exit For
                            End If
                        Next
                        For i As Integer = 0 To _DtOrdiniInsert.Rows.Count - 1
                            If _DtFrontEnd.Rows(i)("ISBN") = IGridRisultato.CurRow.Cells("ISBN").Value Then
                                _DtFrontEnd.Rows(i)("Quantita") = IGridRisultato.CurRow.Cells("QUANTITA").Value
                                Exit For
                            End If
                        Next
                    Else

                    End If

                Case Else

            End Select
        Catch ex As Exception

        End Try
        If OperazioneInCorso Then
            Me.lblWait.Visible = True

        Else
            Me.lblWait.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Clearing the ISBN resets the detail fields through TextChanged. Forgetting the selected
    ''' index stops Enter in the price box from editing a row.
    ''' </summary>
    Private Sub CmdPulisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPulisci.Click
        TxtIsbn.Text = ""
        Me.cmdCancella.Enabled = False
        _IndiceGrigliaSelezionato = -1
    End Sub
    Private Sub Dprezzo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dprezzo.KeyPress


        ' Chr(13) is the Enter key; focus moves on to the stock field whether or not a row was
        ' edited.
        If e.KeyChar = Chr(13) Then
            If _IndiceGrigliaSelezionato >= 0 Then
                Modifica()

            End If
            iGiacenza1.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Adds the loaded book with the quantity in the box and rebinds the grid. The first added row
    ''' enables confirm, delete and book card. A book already in the list is not added twice.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim itipoQta As Integer = 0
        Inserisci(_ObjLibro.CDPAR, iQta.Value, Dprezzo.Value, True, False)
        If CmdOK.Enabled = False Then
            CmdOK.Enabled = True
            Me.cmdCancella.Enabled = True
            CmdSchedaLibro.Enabled = True
        End If
        TxtIsbn.Text = ""
        TxtIsbn.Focus()
        Me.lblWait.Visible = False
        lblWait.Refresh()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Takes the book id from the loaded ISBN when the box has text, otherwise from the grid
    ''' selection; an ISBN that was not found gives CDPAR of 0 or less and shows the selection
    ''' message.
    ''' </summary>
    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click
        Dim IdLibTxt As Integer = -1
        If TxtIsbn.Text.Trim.Length > 0 Then
            IdLibTxt = _ObjLibro.CDPAR
        Else
            IdLibTxt = SelezionaRiga()
        End If
        If IdLibTxt <= 0 Then
            Windows.Forms.MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        Else
            ' The form name is pushed on the shared stack before the card opens as a modal dialog.
            PublicVariabili._cStack.addItem("FrmSchedaLibro")
            Dim _Frm As FrmSchedaLibro = New FrmSchedaLibro(IdLibTxt)
            _Frm.ShowDialog()
        End If


    End Sub

    Private Sub cmdCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancella.Click
        CancellaRiga()
        If IGridRisultato.Rows.Count > 0 Then
            Me.CmdSchedaLibro.Enabled = True
            Me.cmdCancella.Enabled = True

        Else
            CmdSchedaLibro.Enabled = False
            Me.cmdCancella.Enabled = False

        End If
        ' After a deletion the detail box no longer describes a book to add, so Add stays disabled
        ' until a new ISBN is loaded.
        cmdAdd.Enabled = False
    End Sub
    ''' <summary>
    ''' Opens the search form modally and reads its selection before disposing it. Each chosen book
    ''' is inserted with quantity 1 and its list price, skipping books already listed. The grid is
    ''' rebound once after the loop, and the form is disabled meanwhile so no input arrives in
    ''' between.
    ''' </summary>
    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click
        Dim _Frm As FrmRicercaLibro = New FrmRicercaLibro
        Cursor = Cursors.Arrow
        _Frm.ShowDialog()
        Dim AryLibriSelezionati() As Strutture.Prenotazioni.Ricerca = _Frm._oSetLibriSel
        _Frm.Close()
        _Frm.Dispose()
        If AryLibriSelezionati Is Nothing OrElse AryLibriSelezionati.Length = 0 Then Exit Sub
        TxtIsbn.Text = ""
        Me.lblWait.Visible = True
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Me.Enabled = False


        For I As Integer = 0 To AryLibriSelezionati.Count - 1
            Dim ObjLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F(AryLibriSelezionati(I).IdLibro)

            Inserisci(AryLibriSelezionati(I).IdLibro, 1, ObjLibro.EURO, False, True)

        Next
        ConnettiGriglia()
        Me.lblWait.Visible = False
        Application.DoEvents()
        Me.Enabled = True
        Cursor = Cursors.Arrow
        TxtIsbn.Focus()
    End Sub
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click

        ' Asks only when rows exist, with No as the default button, so pressing Enter keeps the
        ' data.
        If IGridRisultato.Rows.Count > 0 Then
            If Windows.Forms.MessageBox.Show("Attenzione " & vbCrLf & "ci sono delle vendite non salvate. " & vbCrLf & "Confermando l'uscita, i dati verranno persi " & vbCrLf & "Uscire ?", "Attenzione", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question, _
                                            Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        _Esito = False
        Me.Close()
    End Sub


    ''' <summary>
    ''' Writes only _DtOrdiniInsert. The shared error text is cleared first, so any text found
    ''' afterwards comes from this insert. On error the form stays open with its rows intact; on
    ''' success _Esito becomes True before closing.
    ''' </summary>
    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        If IGridRisultato.Rows.Count = 0 Then
            BookMessageBox.ShowInformation("Attenzione", "Per poter confermare la riga inserita cliccare sul pulsante <br/><b> Conferma Inserimento </b>")
            Exit Sub
        End If
        Me.lblWait.Visible = True
        Application.DoEvents()
        PublicVariabili._pErrore = ""
        '[Esito Lo pongo a True ,perchè ho usciro dalla procedura di inserimento con il pulsante "Fine",comunico alla form chiamante 
        'l'avvenuto inserimento dei dati in griglia]
        _cPrenotazioni._InserisciMassivo(_DtOrdiniInsert, PublicVariabili._pErrore)
        If Not String.IsNullOrEmpty(PublicVariabili._pErrore) Then
            Me.lblWait.Visible = False
            Windows.Forms.MessageBox.Show(PublicVariabili._pErrore, "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
            Exit Sub
        End If
        _Esito = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Ignored while loading. A selection records its index, fills the detail boxes with _InLoading
    ''' raised so nested events skip, and disables Add because the box now shows a listed book. No
    ''' selection re-enables Add.
    ''' </summary>
    Private Sub IGridRisultato_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.SelectionChanged
        If _InLoading Then Exit Sub


        If IGridRisultato.SelectedRows.Count > 0 Then
            Me.CmdSchedaLibro.Enabled = True
            Me.cmdCancella.Enabled = True
            _IndiceGrigliaSelezionato = IGridRisultato.SelectedRows(0).Index

            _InLoading = True
            PopolaDettaglioBox()
            _InLoading = False
            cmdAdd.Enabled = False
        Else
            _IndiceGrigliaSelezionato = -1
            CmdSchedaLibro.Enabled = False
            Me.cmdCancella.Enabled = False
            cmdAdd.Enabled = True

        End If

    End Sub


#End Region

    ''' <summary>
    ''' Both table schemas are loaded before any row can be added. _InLoading is cleared before the
    ''' form is shown, so events fired from then on are handled. The counter customer 9999 is
    ''' created from the company settings when the lookup returns CODCLI below 0.
    ''' </summary>
    Public Sub New(ByVal iIsbn As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _cPrenotazioni._GetSchemaFrontEnd(_DtFrontEnd, PublicVariabili._pErrore)
        _cPrenotazioni._GetSchema(_DtOrdiniInsert, PublicVariabili._pErrore)
        _cSwapMagazzino.DataINS = "01" & "/" & "01" & "/" & Now.Year()
        _Isbn = iIsbn

        _InLoading = False

        Dim ClienteBanco As dbutility.CalriRia.Database.Mapping.ANACLI0F = New dbutility.CalriRia.Database.Mapping.ANACLI0F(9999)
        If ClienteBanco.CODCLI < 0 Then
            ClienteBanco.CODCLI = 9999
            ClienteBanco.TIPO = Strutture.TCliente.Cliente
            ClienteBanco.NOME = InfoAzienda._cAppConfig.RagSoc
            ' A failure reading the office phone leaves TEL unset and lets the customer be created
            ' anyway.
            Try
                ClienteBanco.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            ClienteBanco.TEL2 = ""
            ClienteBanco.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            ClienteBanco._Inserisci(ClienteBanco, PublicVariabili._pErrore)

        End If


    End Sub

    Private Sub FrmOrdineBAnco_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Setting the text fires TextChanged, so a 13-character ISBN from the caller is looked up
        ' at once and an empty one resets the fields.
        TxtIsbn.Text = _Isbn
        TxtIsbn.Focus()

    End Sub

End Class
