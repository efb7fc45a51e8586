' Handlers for the order-maintenance form move order dates, cancel orders, edit quantities and
' copy ISBNs, all working on shared form state: _DataSelezionata holds the date chosen in
' ComboDateOrdini, while _DtOrdiniPerEditore and _DtDettaglio hold the rows loaded for the current
' distributor and publisher. Each date-move or cancel handler builds a TBL_ORDINI filter or
' record, calls its data methods (_ModificaDataOrdine, _GetRecord_AsDataTable, _Cancella) and then
' calls ConnettiGrigliaOrdini or ConnettiComboDate to reload the grids. The SelectionChanged
' handlers call SelezionaRigaOrdine or SelezionaRigaOrdinePerEditore to refill the detail, and
' return early while _FormInLoading is set. A quantity edit in IGridDettaglio adds a restock row
' holding only the difference and inserts it through _ObjOrdini._InsertMassivo.
Imports dbutility.FTP
Imports TenTec.Windows.iGridLib
Imports Commons
Imports SupportManage
Imports dbutility.CalriRia.Database.Mapping
Imports Libreria.form

Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Moves the order date for every distributor listed in DGVOrdini. For each grid row,
    ''' PopolaDettaglioPerEditore refills _DtOrdiniPerEditore for that distributor, and each of its
    ''' publisher rows gets a TBL_ORDINI carrying only CODED and DATAORD, which is passed to
    ''' _ModificaDataOrdine with the date picked in FrmCambiaData. The form-level _CodDistributore
    ''' and _Fkstato are overwritten on each pass.
    ''' </summary>
    Private Sub TModifcaDataTutteLerighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifcaDataTutteLerighe.Click
        If CkOrdiniEvasi.Checked Then
            MessageBox.Show("attenzione" & vbCrLf & "si sta provando a spostare la data con il check INCLUDI ORDINI EVASI" & vbCrLf & "Despuntare la il Check e poi proseguire", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim Titolo = "Modifica Ordine Per Tutte Le Righe"
        Dim f = New FrmCambiaData(Titolo)
        f.ShowDialog()


        ' The dialog's _dataSelezionata is copied before the form is closed and disposed; the
        ' value "XXX" ends the handler before any date is changed.
        Dim _DataSel = f._dataSelezionata
        f.Close()
        f.Dispose()
        If _DataSel = "XXX" Then Return
        lblWait.Visible = True
        lblWait.Refresh()
        Application.DoEvents()

        lblWait.Visible = True
        lblWait.Refresh()
        Application.DoEvents()

        ' The bound is the grid's row count, so every distributor shown is processed, not just the
        ' selected one.
        For i As Integer = 0 To DGVOrdini.RowCount - 1
            _CodDistributore = DGVOrdini.Rows(i).Cells("CodDistr").Value
            ' _Fkstato is reset to -1 before each distributor's refill of _DtOrdiniPerEditore.
            _Fkstato = -1
            PopolaDettaglioPerEditore(_CodDistributore)
            For j As Integer = 0 To _DtOrdiniPerEditore.Rows.Count - 1
                ' The CodDistr value goes to a string and back to Integer by implicit conversion,
                ' so a non-numeric value throws here.
                Dim _CodDistr As Integer = _DtOrdiniPerEditore.Rows(j)("CodDistr").ToString()
                Dim _distrib = New ANADIS0F(_CodDistr)
                Dim _Editore = New ANEDI0F(_DtOrdiniPerEditore.Rows(j)("CodED").ToString())
                Dim _Ordine = New TBL_ORDINI With {.CODED = _Editore.CODED}


                ' The record carries the currently selected date as DATAORD, while the date from
                ' the dialog goes as the second argument to _ModificaDataOrdine; both pass through
                ' CDate, so both must parse as dates.
                _Ordine.DATAORD = CDate(_DataSelezionata)


                ' The shared error string is cleared before each call, so any text it holds
                ' afterwards comes from this call.
                PublicVariabili._pErrore = ""
                _Ordine._ModificaDataOrdine(_Ordine, CDate(_DataSel), PublicVariabili._pErrore)
            Next

        Next
        ' The date is reread from ComboDateOrdini after the move, so the grid reloads for the date
        ' still selected in the combo, not for the new date.
        _DataSelezionata = ComboDateOrdini.SelectedValue.ToString.Trim


        ConnettiGrigliaOrdini(_DataSelezionata)
        TAnnulla.Enabled = True

        lblWait.Visible = False
        lblWait.Refresh()
    End Sub

    ''' <summary>
    ''' Moves the order date for one distributor only. Unlike the all-rows handler it does not call
    ''' PopolaDettaglioPerEditore, so it works on whatever rows _DtOrdiniPerEditore already holds
    ''' from the last distributor selection; the title shows the Distributore of DGVOrdini's current
    ''' row.
    ''' </summary>
    Private Sub T_modificaDataDistrSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_modificaDataDistrSel.Click
        If CkOrdiniEvasi.Checked Then
            MessageBox.Show("attenzione" & vbCrLf & "si sta provando a spostare la data con il check INCLUDI ORDINI EVASI" & vbCrLf & "Despuntare la il Check e poi proseguire", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Dim Titolo = "Modifica Ordine Per Distributore " & DGVOrdini.CurrentRow.Cells("Distributore").Value.ToString()
        Dim f = New FrmCambiaData(Titolo)
        f.ShowDialog()

        Dim _DataSel = f._dataSelezionata
        f.Close()
        f.Dispose()
        If _DataSel = "XXX" Then Return
        lblWait.Visible = True
        lblWait.Refresh()
        Application.DoEvents()


        ' Each publisher row in _DtOrdiniPerEditore yields one _ModificaDataOrdine call, with the
        ' same per-row steps as the all-rows handler.
        For j As Integer = 0 To _DtOrdiniPerEditore.Rows.Count - 1
            Dim _CodDistr As Integer = _DtOrdiniPerEditore.Rows(j)("CodDistr").ToString()
            Dim _distrib = New ANADIS0F(_CodDistr)
            Dim _Editore = New ANEDI0F(_DtOrdiniPerEditore.Rows(j)("CodED").ToString())
            Dim _Ordine = New TBL_ORDINI With {.CODED = _Editore.CODED}


            _Ordine.DATAORD = CDate(_DataSelezionata)

            PublicVariabili._pErrore = ""
            _Ordine._ModificaDataOrdine(_Ordine, CDate(_DataSel), PublicVariabili._pErrore)


        Next

        ' As above, the reload uses the combo's date, not the date just applied.
        _DataSelezionata = ComboDateOrdini.SelectedValue.ToString.Trim


        ConnettiGrigliaOrdini(_DataSelezionata)
        TAnnulla.Enabled = True

        lblWait.Visible = False
        lblWait.Refresh()
    End Sub

    ''' <summary>
    ''' Cancels, for the publisher selected in DGvOrdiniConEditore, the orders on the selected date
    ''' for each ISBN in _DtDettaglio. Each detail row yields a filter with CODED, Isbn, DATAORD and
    ''' ANNO for _GetRecord_AsDataTable; every returned Id is reloaded and deleted through _Cancella
    ''' unless isStampato is set.
    ''' </summary>
    Private Sub T_Annulla_SoloEditoreSelezionato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Annulla_SoloEditoreSelezionato.Click
        Dim Editore As String = DGvOrdiniConEditore.SelectedRows(0).Cells("Editore").Value
        If MessageBox.Show("Si Sta Annullando L'ordine Selezionato Per L'editore " & Editore.Trim.ToUpper & vbCrLf & "L'operazione non sarà ripristinabile" & vbCrLf & "Si desidera Continuare ?", "Annulla Ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return
        Dim _Msg = False
        ' The DGVOrdini row index is saved to reselect the same position after the reload, clamped
        ' if the grid shrinks. Example: _riga = 4 and a reload leaving 3 rows gives _riga = 2.
        Dim _riga = DGVOrdini.SelectedRows(0).Index
        ' The toolstrip is disabled and DoEvents lets the wait label paint before the loop, so no
        ' other command starts meanwhile.
        Me.ToolStrip.Enabled = False
        Me.lblWait.Visible = True
        Application.DoEvents()
        Dim _coded As Integer = DGvOrdiniConEditore.SelectedRows(0).Cells("CodEd").Value
        For Each _R As DataRow In _DtDettaglio.Rows


            Dim _Ordine = New TBL_ORDINI With {.CODED = _coded}
            _Ordine.Isbn = _R("Isbn").ToString.Trim().ToUpper()
            _Ordine.DATAINS = Date.MinValue
            _Ordine.DATAMOD = Date.MinValue
            _Ordine.DATAORD = CDate(_DataSelezionata)
            ' ANNO repeats the year of DATAORD, so the lookup is narrowed by both fields.
            _Ordine.ANNO = CDate(_DataSelezionata).Year
            Dim _dt = _Ordine._GetRecord_AsDataTable(_Ordine, PublicVariabili._pErrore, False)

            If Not _dt Is Nothing Then
                If _dt.Rows.Count > 0 Then


                    ' Every matching record per ISBN for the publisher is loaded and deleted.
                    For Each _Rdt As DataRow In _dt.Rows
                        ' The lookup row supplies only the Id; reloading by Id gives isStampato
                        ' and _Cancella the full stored order.
                        _Ordine = New TBL_ORDINI(CInt(_Rdt("Id")), PublicVariabili._pErrore)

                        If Not _Ordine.isStampato Then
                            _Ordine._Cancella(_Ordine, False, PublicVariabili._pErrore)
                        Else
                            ' Printed orders are kept and only flagged, so one message after the
                            ' loop covers them all.
                            _Msg = True
                        End If
                    Next
                End If

            End If

        Next

        If _Msg Then
            MessageBox.Show("Attenzione" & vbCrLf & "Nella richiesta di cancellazione vi erano ordini gia Stampati" & vbCrLf & "Questi NON sono stati cancellati", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The grid is reloaded for the same date before the saved row is restored.
        ConnettiGrigliaOrdini(_DataSelezionata)

        If DGVOrdini.Rows.Count > 0 Then
            If _riga > DGVOrdini.Rows.Count - 1 Then _riga = DGVOrdini.Rows.Count - 1
            ' Setting CurrentCell on column 3 moves the current row; SelezionaRigaOrdine then
            ' refills the detail for it.
            DGVOrdini.CurrentCell = DGVOrdini.Rows(_riga).Cells(3)
            DGVOrdini.Rows(_riga).Selected = True
            SelezionaRigaOrdine()
        End If
        Me.ToolStrip.Enabled = True
        Me.lblWait.Visible = False
        Application.DoEvents()
    End Sub



    ''' <summary>
    ''' Cancels every order on the selected date for the distributor selected in
    ''' DGvOrdiniConEditore, using a single lookup filtered by CodDistr, DATAORD and ANNO rather
    ''' than one per ISBN. Printed orders are skipped and reported; unlike the publisher handler, no
    ''' DGVOrdini row is restored after the reload.
    ''' </summary>
    Private Sub T_Anulla_SoloDistributoreSelezionato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Anulla_SoloDistributoreSelezionato.Click
        Dim Distributore As String = DGvOrdiniConEditore.SelectedRows(0).Cells("Distributore").Value
        If MessageBox.Show("Si Sta Annullando L'ordine Selezionato per il distributore " & Distributore.ToUpper.Trim & vbCrLf & "L'operazione non sarà ripristinabile" & vbCrLf & "Si desidera Continuare ?", "Annulla Ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Dim _Msg = False
        Me.ToolStrip.Enabled = False
        Me.lblWait.Visible = True
        Application.DoEvents()
        Dim _Coddistr As Integer = DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value
        ' _Ordine starts as the filter and is reassigned to each loaded record in the loop; the
        ' lookup has already run by then.
        Dim _Ordine = New TBL_ORDINI With {.CodDistr = _Coddistr}

        _Ordine.DATAINS = Date.MinValue
        _Ordine.DATAMOD = Date.MinValue
        _Ordine.DATAORD = CDate(_DataSelezionata)
        _Ordine.ANNO = CDate(_DataSelezionata).Year
        Dim _dt = _Ordine._GetRecord_AsDataTable(_Ordine, PublicVariabili._pErrore, False)

        If Not _dt Is Nothing Then
            If _dt.Rows.Count > 0 Then
                For Each _R As DataRow In _dt.Rows

                    _Ordine = New TBL_ORDINI(CInt(_R("Id")), PublicVariabili._pErrore)

                    If Not _Ordine.isStampato Then
                        _Ordine._Cancella(_Ordine, False, PublicVariabili._pErrore)
                    Else
                        _Msg = True
                    End If
                Next

            End If

        End If
        If _Msg Then
            MessageBox.Show("Attenzione" & vbCrLf & "Nella richiesta di cancellazione vi erano ordini gia Stampati" & vbCrLf & "Questi NON sono stati cancellati", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ConnettiGrigliaOrdini(_DataSelezionata)

        Me.ToolStrip.Enabled = True
        Me.lblWait.Visible = False
        Application.DoEvents()
    End Sub



    ''' <summary>
    ''' Cancels the orders on the selected date for each ISBN selected in IGridDettaglio. The filter
    ''' sets no CODED or CodDistr, only Isbn, DATAORD and ANNO. Printed orders are skipped and
    ''' reported.
    ''' </summary>
    Private Sub T_AnnullaSoloIsbnSelezionato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_AnnullaSoloIsbnSelezionato.Click
        If IGridDettaglio.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare almeno una Riga da Cancellare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim isbn = ""
        Dim msg = ""
        ' ISBNs are joined with a trailing comma for the confirmation text. Example: rows A and B
        ' give "A,B,"; the Substring drops the last character to give "A,B", and the commas then
        ' become line breaks.
        For g As Integer = 0 To IGridDettaglio.SelectedRows.Count - 1
            isbn &= IGridDettaglio.SelectedRows(g).Cells("ISBN").Value + ","
        Next


        isbn = isbn.Substring(0, isbn.ToString.Trim.Length - 1)

        msg = isbn.Replace(",", vbCrLf)
        If MessageBox.Show("Si sta annullando i seguenti ISBN  selezionati" & vbCrLf & msg & vbCrLf & "L'operazione non sarà ripristinabile" & vbCrLf & "Si desidera continuare?", "Annulla Ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Dim _Msg As Boolean = False
        ' Each selected ISBN runs its own lookup; disabling the toolstrip and showing the wait
        ' label repeat on every pass.
        For i As Integer = 0 To IGridDettaglio.SelectedRows.Count - 1
            Dim _riga = DGVOrdini.SelectedRows(0).Index

            Me.ToolStrip.Enabled = False
            Me.lblWait.Visible = True
            Application.DoEvents()

            Dim _Ordine = New TBL_ORDINI
            ' The ISBN is read again from the grid row, so the joined list above serves only the
            ' message.
            isbn = IGridDettaglio.SelectedRows(i).Cells("ISBN").Value
            _Ordine.Isbn = isbn
            _Ordine.DATAINS = Date.MinValue
            _Ordine.DATAMOD = Date.MinValue
            _Ordine.DATAORD = CDate(_DataSelezionata)
            _Ordine.ANNO = CDate(_DataSelezionata).Year
            Dim _dt = _Ordine._GetRecord_AsDataTable(_Ordine, PublicVariabili._pErrore, False)

            If Not _dt Is Nothing Then
                If _dt.Rows.Count > 0 Then

                    For g As Integer = 0 To _dt.Rows.Count - 1

                        _Ordine = New TBL_ORDINI(CInt(_dt.Rows(g)("Id")), PublicVariabili._pErrore)

                        If Not _Ordine.isStampato Then
                            _Ordine._Cancella(_Ordine, False, PublicVariabili._pErrore)
                        Else
                            _Msg = True
                        End If
                    Next


                End If

            End If

        Next
        If _Msg Then
            MessageBox.Show("Attenzione" & vbCrLf & "Nella richiesta di cancellazione vi erano ordini gia Stampati" & vbCrLf & "Questi NON sono stati cancellati", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ConnettiGrigliaOrdini(_DataSelezionata)
        ' The first DGVOrdini row is selected after the reload; the empty Catch lets an empty grid
        ' pass, and SelezionaRigaOrdine runs in either case.
        Try
            DGVOrdini.CurrentCell = DGVOrdini.Rows(0).Cells(3)
            DGVOrdini.Rows(0).Selected = True
        Catch ex As Exception

        End Try

        SelezionaRigaOrdine()
        Me.ToolStrip.Enabled = True
        Me.lblWait.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Cancels all orders of the selected date with a filter on DATAORD and ANNO only; printed
    ''' orders are kept and reported, as in the other cancel handlers.
    ''' </summary>
    Private Sub T_Anulla_TutteLeRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Annulla_TutteLeRighe.Click
        If MessageBox.Show("Si stanno annullando tutti gli ordini della data " & _DataSelezionata & vbCrLf & "L'operazione non sarà ripristinabile" & vbCrLf & "Si desidera continuare?", "Annulla Ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Me.ToolStrip.Enabled = False
        Me.lblWait.Visible = True
        Application.DoEvents()

        Dim _Msg = False
        Dim _Ordine = New TBL_ORDINI()
        _Ordine.DATAINS = Date.MinValue
        _Ordine.DATAMOD = Date.MinValue
        _Ordine.DATAORD = CDate(_DataSelezionata)
        _Ordine.ANNO = CDate(_DataSelezionata).Year
        Dim _dt = _Ordine._GetRecord_AsDataTable(_Ordine, PublicVariabili._pErrore, False)

        If Not _dt Is Nothing Then
            If _dt.Rows.Count > 0 Then


                For Each _R As DataRow In _dt.Rows

                    _Ordine = New TBL_ORDINI(CInt(_R("Id")), PublicVariabili._pErrore)

                    If Not _Ordine.isStampato Then
                        _Ordine._Cancella(_Ordine, False, PublicVariabili._pErrore)
                    Else
                        _Msg = True
                    End If
                Next


            End If

        End If
        If _Msg Then
            MessageBox.Show("Attenzione" & vbCrLf & "Nella richiesta di cancellazione vi erano ordini gia Stampati" & vbCrLf & "Questi NON sono stati cancellati", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ConnettiGrigliaOrdini(_DataSelezionata)
        Me.ToolStrip.Enabled = True
        Me.lblWait.Visible = False
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Same lookup as the handler above, but every returned order is deleted whether printed or
    ''' not, so no message is collected. It then calls ConnettiComboDate to refresh the list of
    ''' dates instead of reloading the order grid.
    ''' </summary>
    Private Sub T_Annulla_TutteLeRighe_ConDefinitive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Annulla_TutteLeRighe_ConDefinitive.Click
        If MessageBox.Show("Si stanno annullando tutti gli ordini della data " & _DataSelezionata & vbCrLf & "Compresi gli ordini stampati DEFINITIVAMENTE!!!!" & vbCrLf & "L'operazione non sarà ripristinabile" & vbCrLf & "Si desidera continuare?", "Annulla Ordine", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return
        Me.ToolStrip.Enabled = False
        Me.lblWait.Visible = True
        Application.DoEvents()

        Dim _Msg = False
        Dim _Ordine = New TBL_ORDINI()
        _Ordine.DATAINS = Date.MinValue
        _Ordine.DATAMOD = Date.MinValue
        _Ordine.DATAORD = CDate(_DataSelezionata)
        _Ordine.ANNO = CDate(_DataSelezionata).Year
        Dim _dt = _Ordine._GetRecord_AsDataTable(_Ordine, PublicVariabili._pErrore, False)

        If Not _dt Is Nothing Then
            If _dt.Rows.Count > 0 Then


                For Each _R As DataRow In _dt.Rows

                    _Ordine = New TBL_ORDINI(CInt(_R("Id")), PublicVariabili._pErrore)

                    _Ordine._Cancella(_Ordine, False, PublicVariabili._pErrore)
                Next


            End If

        End If

        ConnettiComboDate()
        Me.ToolStrip.Enabled = True
        Me.lblWait.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Hovering opens the drop-down, so the cancel commands show without a click.
    ''' </summary>
    Private Sub TAnnulla_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAnnulla.MouseHover
        TAnnulla.ShowDropDown()
    End Sub

    ''' <summary>
    ''' A header click with ColIndex -1 toggles selection: with none selected all rows are selected,
    ''' with all selected the selection clears, and a partial selection becomes all. Example: 10
    ''' rows with 4 selected gives 10 selected, and a second click clears them. With no rows nothing
    ''' happens.
    ''' </summary>
    Private Sub IGridDettaglio_ColHdrClick(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGColHdrClickEventArgs) Handles IGridDettaglio.ColHdrClick

        Select Case e.ColIndex
            Case -1
                If IGridDettaglio.Rows.Count > 0 Then
                    If IGridDettaglio.SelectedRows.Count = 0 Then
                        IGridDettaglio.PerformAction(iGActions.SelectAllRows)
                        Return
                    End If
                    If IGridDettaglio.SelectedRows.Count = IGridDettaglio.Rows.Count Then
                        IGridDettaglio.PerformAction(iGActions.ClearSelection)
                        Return
                    Else
                        IGridDettaglio.PerformAction(iGActions.SelectAllRows)
                        Return
                    End If
                End If
        End Select
    End Sub



    ''' <summary>
    ''' The guard keeps the detail from loading while _FormInLoading is set; the Click handler below
    ''' has no such check.
    ''' </summary>
    Private Sub DGVOrdini_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVOrdini.SelectionChanged
        If _FormInLoading Then Return

        SelezionaRigaOrdine()
        ' Focus returns to DGVOrdini after SelezionaRigaOrdine has refilled the detail.
        DGVOrdini.Focus()
    End Sub

    Private Sub DGVOrdini_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVOrdini.Click

        SelezionaRigaOrdine()
        DGVOrdini.Focus()
    End Sub



    ''' <summary>
    ''' After the selected publisher's detail loads, its first row is selected, made current and
    ''' focused, so keyboard edits start at the top-left cell.
    ''' </summary>
    Private Sub DGvOrdiniConEditore_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGvOrdiniConEditore.SelectionChanged
        If _FormInLoading Then Return

        SelezionaRigaOrdinePerEditore()
        If IGridDettaglio.Rows.Count > 0 Then
            IGridDettaglio.Focus()
            IGridDettaglio.Rows(0).Selected = True
            IGridDettaglio.PerformAction(iGActions.MoveTopLeftCell)
            IGridDettaglio.PerformAction(iGActions.FocusCurrentCell)
            IGridDettaglio.CurRow = IGridDettaglio.Rows(0)
        End If

    End Sub

    ''' <summary>
    ''' Loads the current row's detail and opens ExpDettaglio if collapsed, unless the form is still
    ''' loading.
    ''' </summary>
    Private Sub DGVOrdini_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs)
        If _FormInLoading Then Return
        SelezionaRigaOrdine()
        If Not ExpDettaglio.Expanded Then ExpDettaglio.Expanded = True
    End Sub

    ''' <summary>
    ''' After a QTADAORD edit, finds the ISBN in _DtDettaglio and records the change as a new order
    ''' row holding only the difference from QtaOrd, written by _InsertMassivo; _Totale moves by
    ''' price times that difference. Example: QtaOrd 5, new value 8 and euro 12.50 give _DeltaOrdini
    ''' 3 and add 37.50; a new value of 2 gives -3 and subtracts 37.50.
    ''' </summary>
    Private Sub IGridDettaglio_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridDettaglio.AfterCommitEdit
        Try
            ' sender is used late-bound, so curcell and Colkey are resolved at run time; any
            ' failure lands in the Catch.
            Dim colName = sender.curcell.Colkey.ToString.Trim.ToUpper

            ' Only edits in the QTADAORD column are handled; any other column leaves the handler.
            If colName <> "QTADAORD" Then Exit Sub

            Dim _isbn As String

            _isbn = ""

            _isbn = IGridDettaglio.CurRow.Cells("isbn").Value
            Dim _NewQta = CInt(IGridDettaglio.CurRow.Cells("QTADAORD").Value)
            For Each _R As DataRow In _DtDettaglio.Rows
                If _R("isbn") = _isbn Then
                    lblWait.Visible = True
                    Application.DoEvents()
                    ' A lower quantity needs confirmation; answering No leaves before anything is
                    ' written, so _DtDettaglio and the total stay unchanged.
                    If _NewQta < _R("QtaOrd") Then
                        If MessageBox.Show("Si sta tentando di diminuire Un Ordine per cui esiste Una prenotazione" & vbCrLf & "Continuare ?", "Ordine Da prenotazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            Exit Sub
                        End If

                    End If
                    ' An unchanged quantity writes nothing and only hides the wait label.
                    If _NewQta = _R("QtaOrd") Then
                        lblWait.Visible = False
                        Application.DoEvents()
                        Return
                    End If


                    Dim _DeltaOrdini As Integer = _NewQta - _R("QtaOrd")
                    ' euro is read through its string form with CDbl, so it follows the current
                    ' culture's number format.
                    _Totale = _Totale + CDbl(_R("euro").ToString) * _DeltaOrdini
                    lblTot.Text = _Totale
                    lblTot.ForeColor = Color.Maroon
                    pChange.Visible = True
                    ' The detail row takes the new quantity before the insert. An exception
                    ' further down is reported by the Catch, but the row and total can already
                    ' show the change without a matching restock row.
                    _R("QtaOrd") = _NewQta

                    ' The book record gives ISBN, part and material codes and publisher; the
                    ' publisher record then gives the distributor code.
                    Dim _lib = New ANLIB0F(_isbn)

                    Dim _NewOrdine = _DtOrdiniManutenzione.NewRow()
                    ' Fields not taken from the book get fixed values: zero IDs and received
                    ' quantity, -1 for client and booking, null receive and send dates, not
                    ' printed.
                    _NewOrdine("ID") = 0
                    _NewOrdine("NumeroOrdine") = 0
                    _NewOrdine("CodiceCliente") = -1
                    _NewOrdine("DenominazioneCLiente") = ""
                    _NewOrdine("ISBN") = _lib.CODISBN
                    _NewOrdine("FkAnalib") = _lib.CDPAR
                    _NewOrdine("FkMat") = _lib.CODMAT
                    _NewOrdine("CODED") = _lib.CODED
                    Dim _Editore = New ANEDI0F(_lib.CODED)
                    _NewOrdine("CodDistr") = _Editore.DISTRIB

                    'Qta Ordinata sono la differenza
                    _NewOrdine("QtaOrd") = _DeltaOrdini
                    _NewOrdine("QtaRic") = 0
                    _NewOrdine("FKPrenotazione") = -1
                    _NewOrdine("DataIns") = Now
                    _NewOrdine("DataMod") = Now
                    ' DataOrd is the combo's date rewritten as dd/MM/yyyy, and ANNO takes the
                    ' year of DataOrd.
                    _NewOrdine("DataOrd") = CDate(ComboDateOrdini.Text).ToString("dd/MM/yyyy")
                    _NewOrdine("ANNO") = CDate(ComboDateOrdini.Text).Year
                    _NewOrdine("DataRic") = DBNull.Value
                    _NewOrdine("DataInvio") = DBNull.Value
                    _NewOrdine("Istampato") = 0
                    _NewOrdine("FKStato") = OrdiniSQL.STATO_ORDINE.CARICATO
                    _NewOrdine("Stato") = "Ordine Da Riassortimento"
                    _NewOrdine("IdUser") = Utente.IdUtente
                    _DtOrdiniManutenzione.Rows.Add(_NewOrdine)
                    ' AcceptChanges runs before the insert, so the new row reaches _InsertMassivo
                    ' in Unchanged state; the table is then cleared so the next edit starts empty.
                    _DtOrdiniManutenzione.AcceptChanges()

                    PublicVariabili._pErrore = ""
                    _ObjOrdini._InsertMassivo(_DtOrdiniManutenzione, PublicVariabili._pErrore)
                    _DtOrdiniManutenzione.Rows.Clear()
                    lblWait.Visible = False
                    Application.DoEvents()
                    _DtDettaglio.AcceptChanges()
                    ' The loop stops at the first row with a matching ISBN.
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' On any error the wait label is hidden and ex.Message is shown.
            lblWait.Visible = False
            MessageBox.Show("Errore durante la registrazione dell'ordine" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub IGridDettaglio_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridDettaglio.SelectionChanged

    End Sub

    ''' <summary>
    ''' Copies the ISBNs selected in IGridDettaglio to the clipboard, one per line, each followed by
    ''' CRLF. Clipboard.SetText throws on an empty string, so with no rows selected the Catch shows
    ''' its message.
    ''' </summary>
    Private Sub T_CopiaCodiceBarra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim _ElencoIsbn = String.Empty
        Clipboard.Clear()
        With Me.IGridDettaglio.SelectedRows
            For i As Integer = 0 To .Count - 1
                Me.Cursor = Cursors.WaitCursor
                _ElencoIsbn += .Item(i).Cells.Item("ISBN").Value.ToString.Trim & vbCrLf
            Next i
        End With
        Me.Cursor = Cursors.Arrow
        Try
            Clipboard.SetText(_ElencoIsbn)
        Catch ex As Exception
            MessageBox.Show("Memoria esaurita. Riprovare  " & vbCrLf & "ERR :", _
                            "Errore", _
                            MessageBoxButtons.OK)
            Clipboard.Clear()
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Changing the date refreshes _DataSelezionata, which every handler above reads as the order
    ''' date, and reloads the distributor grid for it.
    ''' </summary>
    Private Sub ComboDateOrdini_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDateOrdini.SelectedIndexChanged
        lblWait.Visible = True
        lblWait.Refresh()
        _DataSelezionata = ComboDateOrdini.SelectedValue.ToString.Trim
        ConnettiGrigliaOrdini(_DataSelezionata)
        TAnnulla.Enabled = True
        lblWait.Visible = False
        lblWait.Refresh()
    End Sub

End Class
