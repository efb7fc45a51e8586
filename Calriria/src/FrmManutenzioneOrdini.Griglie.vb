' Loads the orders of one date into the form's grids, and the line totals behind them.
' ConnettiComboDate fills the date combo, selects its first entry and then calls
' SelezionaRigaOrdine. ConnettiGrigliaOrdini queries grouped orders for a date into _DtOrdini,
' binds and lays out DGVOrdini, and updates the total. When that query returns no rows, it also
' empties the per-editor and detail grids and disables the four cancel commands. PopolaDettaglio
' fills IGridDettaglio from _DtDettaglio. CkOrdiniEvasi widens the status filter, and _pErrore is
' shared as the error out-parameter of every query.
Imports System.Data.SqlClient
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Imports dbutility.CalriRia.Database.Mapping
Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Tabella.. classi e oggetti"

#End Region

#Region "Procedure Varie"
    ''' <summary>
    ''' Builds a new TBL_ORDINI only as a filter object, passes it to the detail query and shows the
    ''' resulting table in IGridDettaglio.
    ''' </summary>
    Private Sub PopolaDettaglio()
        Dim objOrdini = New TBL_ORDINI

        objOrdini.DATAINS = DateTime.MinValue
        objOrdini.DATAMOD = DateTime.MinValue
        objOrdini.DATAORD = _DataSelezionata
        ' CDate converts _DataSelezionata, so a value that cannot be read as a date throws
        ' InvalidCastException here, before any query runs.
        objOrdini.ANNO = CDate(_DataSelezionata).Year
        objOrdini.CodDistr = _CodDistributore

        ' CODED is set only when CkIncludi is checked; otherwise it keeps the value a new
        ' TBL_ORDINI starts with.
        If CkIncludi.Checked = True Then
            objOrdini.CODED = _CodEditore
        End If


        ' Stato starts as Nothing, so ReDim Preserve only allocates it. The upper bound 4 gives
        ' five elements and 2 gives three, so checking CkOrdiniEvasi adds 500 and 600 to the
        ' filter values 0, 50, 100.
        Dim Stato() As Integer
        If CkOrdiniEvasi.Checked = True Then
            ReDim Preserve Stato(4)
            Stato(0) = 0
            Stato(1) = 50
            Stato(2) = 100
            Stato(3) = 500
            Stato(4) = 600
        Else
            ReDim Preserve Stato(2)
            Stato(0) = 0
            Stato(1) = 50
            Stato(2) = 100
        End If
        _DtDettaglio = objOrdini._GetRecordJoinLibriGroupByDettaglio_AsDataTable(objOrdini, Stato, Nothing, _pErrore, False)

        ' FillWithData runs before the null and row-count checks, so the layout and the scroll
        ' buttons below are applied only when the table has rows.
        IGridDettaglio.FillWithData(_DtDettaglio)

        If Not _DtDettaglio Is Nothing Then
            If _DtDettaglio.Rows.Count > 0 Then

                LayOutGrigliaDettaglio()

                ' FlagControlloScroll lets the four custom scroll-bar buttons be added only once;
                ' without it every reload with data would append another set of four.
                If FlagControlloScroll = False Then
                    With IGridDettaglio.VScrollBar
                        .Visibility = iGScrollBarVisibility.Visible
                        With .CustomButtons
                            .Add(iGScrollBarCustBtnAlign.Right_TopLeft, iGActions.ScrollFirstRow, "Vai Alla Prima Riga")
                            .Add(iGScrollBarCustBtnAlign.Right_BottomRight, iGActions.ScrollLastRow, "Vai All'ultima Riga")
                            .Add(iGScrollBarCustBtnAlign.Right_BottomRight, iGActions.CollapseAllRows, "Chiudi Tutte le righe")
                            .Add(iGScrollBarCustBtnAlign.Right_BottomRight, iGActions.ExpandAllRows, "Espandi Tutte le righe")
                        End With
                    End With
                    FlagControlloScroll = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes _Totale from the importo column of _DtOrdini, shows it in lblTot and hides
    ''' pChange. A missing or empty table gives 0.
    ''' </summary>
    Private Sub SommaTotale()
        _Totale = 0
        If _DtOrdini Is Nothing OrElse _DtOrdini.Rows.Count = 0 Then

            _Totale = 0
        Else
            For Each dr As DataRow In _DtOrdini.Rows
                _Totale = _Totale + dr("importo")
            Next
        End If

        ' The format "##0.00" always shows two decimals and at least one integer digit, e.g.
        ' 1234.5 becomes "1234.50" and 0 becomes "0.00".
        lblTot.Text = _Totale.ToString("##0.00")
        lblTot.ForeColor = Color.Navy
        pChange.Visible = False
    End Sub

    ''' <summary>
    ''' The date goes into the shared _ObjOrdini. Binding comes before LayOutGriglia because the
    ''' layout walks the columns that the binding creates, and SommaTotale must follow the query
    ''' because it reads _DtOrdini.
    ''' </summary>
    Private Sub ConnettiGrigliaOrdini(ByVal Idata As String)
        ' Same status filter as in PopolaDettaglio: five values when CkOrdiniEvasi is checked,
        ' three otherwise.
        Dim Stato() As Integer
        If CkOrdiniEvasi.Checked = True Then
            ReDim Preserve Stato(4)
            Stato(0) = 0
            Stato(1) = 50
            Stato(2) = 100
            Stato(3) = 500
            Stato(4) = 600
        Else
            ReDim Preserve Stato(2)
            Stato(0) = 0
            Stato(1) = 50
            Stato(2) = 100
        End If
        _ObjOrdini.DATAORD = Idata
        _pErrore = ""
        _DtOrdini = _ObjOrdini._GetElencoOrdiniGroupBY_asDataTable(_ObjOrdini, Stato, _pErrore, False, False, False)
        DGVOrdini.DataSource = _DtOrdini
        LayOutGriglia()
        SommaTotale()
        ' With no orders, the dependent tables are emptied with Rows.Clear rather than set to
        ' Nothing, so the grids stay bound to the same table objects.
        If _DtOrdini Is Nothing OrElse _DtOrdini.Rows.Count = 0 Then

            If Not _DtOrdiniPerEditore Is Nothing Then
                _DtOrdiniPerEditore.Rows.Clear()
            End If
            ' Errors from rebinding or refreshing are swallowed, so a failure in one grid still
            ' lets the other grid be cleared and the commands below be disabled.
            Try
                DGvOrdiniConEditore.DataSource = _DtOrdiniPerEditore
                DGvOrdiniConEditore.Refresh()

            Catch ex As Exception

            End Try

            If Not _DtDettaglio Is Nothing Then
                _DtDettaglio.Rows.Clear()
            End If
            Try
                IGridDettaglio.Rows.Clear()
                IGridDettaglio.FillWithData(_DtDettaglio)
                IGridDettaglio.Refresh()

            Catch ex As Exception

            End Try


            ' The four cancel commands are enabled exactly when the order query returned at least
            ' one row.
            T_Annulla_SoloEditoreSelezionato.Enabled = False
            T_AnnullaSoloIsbnSelezionato.Enabled = False
            T_Anulla_SoloDistributoreSelezionato.Enabled = False
            T_Annulla_TutteLeRighe.Enabled = False
        Else
            T_Annulla_SoloEditoreSelezionato.Enabled = True
            T_AnnullaSoloIsbnSelezionato.Enabled = True
            T_Anulla_SoloDistributoreSelezionato.Enabled = True
            T_Annulla_TutteLeRighe.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows only a whitelist of detail columns, matched by upper-cased header text, and hides
    ''' every other column.
    ''' </summary>
    Private Sub LayOutGrigliaDettaglio()
        Dim i As Integer = 0
        For i = 0 To IGridDettaglio.Cols.Count - 1
            ' Some cases overwrite the header text, e.g. QTARIC becomes "Qta. Ric.". Calling this
            ' again on the same columns would therefore match Case Else and hide them, so it
            ' relies on freshly filled columns.
            Select Case IGridDettaglio.Cols(i).Text.ToString.ToUpper
                Case "AUTORE", "TITOLO", "ANNO"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).AutoWidth(True)
                Case "EDITORE"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).Width = 100
                Case "ISBN"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).AutoWidth(True)
                Case "QTARIC"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).Text = "Qta. Ric."
                    IGridDettaglio.Cols(i).CellStyle.BackColor = Color.LightGreen
                    IGridDettaglio.Cols(i).AutoWidth(True)
                Case "QTAORD"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).Text = "Qta. Ord."
                    IGridDettaglio.Cols(i).CellStyle.BackColor = Color.LightBlue
                    IGridDettaglio.Cols(i).AutoWidth(True)
                ' This is the only listed column made read-only, and its yellow background sets it
                ' apart from the editable quantity columns.
                Case "QTADAORD"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.True
                    IGridDettaglio.Cols(i).CellStyle.BackColor = Color.LightYellow
                    IGridDettaglio.Cols(i).Text = "Qta. da Ord."
                    IGridDettaglio.Cols(i).AutoWidth(True)

                Case "EURO"
                    IGridDettaglio.Cols(i).Visible = True
                    IGridDettaglio.Cols(i).CellStyle.ReadOnly = iGBool.False
                    IGridDettaglio.Cols(i).Text = "€uro"
                    IGridDettaglio.Cols(i).AutoWidth(True)
                Case Else
                    IGridDettaglio.Cols(i).Visible = False
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Matches DGVOrdini columns by Name, not header text, so the new headers do not affect later
    ''' calls. Every listed column is read-only and all others are hidden.
    ''' </summary>
    Private Sub LayOutGriglia()
        Dim Col As DataGridViewColumn

        For Each Col In DGVOrdini.Columns
            Select Case Col.Name.ToUpper
                Case "DISTRIBUTORE"
                    Col.HeaderText = "Distributore"
                    Col.Visible = True
                    Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    Col.ReadOnly = True
                Case "IMPORTO"
                    Col.HeaderText = "€uro"
                    Col.ToolTipText = "Importo unitario in €uro"
                    Col.Visible = True
                    Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    ' The "c" format shows the amount as currency in the current culture.
                    Col.DefaultCellStyle.Format = "c"
                    Col.ReadOnly = True
                Case "QTAORDINATA"
                    Col.HeaderText = "Qta. Ordinata"
                    Col.ToolTipText = "Quantità Ordinata"
                    Col.Visible = True
                    Col.Width = 60
                    Col.ReadOnly = True
                Case "QTARICEVUTA"
                    Col.HeaderText = "Qta. Ricevuta"
                    Col.ToolTipText = "Quantità Ricevuta"
                    Col.Visible = True
                    Col.Width = 60
                    Col.ReadOnly = True
                Case "QTADAORDINARE"
                    Col.HeaderText = "Qta. Da Ordinare"
                    Col.ToolTipText = "Quantità da Ordinare"
                    Col.Visible = True
                    Col.Width = 60
                    Col.ReadOnly = True
                Case "STATOEVASO"
                    Col.HeaderText = "Evaso"
                    Col.ToolTipText = "Ordine Evaso "
                    Col.Visible = True
                    Col.Width = 60
                    Col.ReadOnly = True
                Case Else
                    Col.Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Same whitelist scheme as LayOutGriglia, applied to DGvOrdiniConEditore. It adds the Editore
    ''' and Pren. columns and uses narrower quantity columns.
    ''' </summary>
    Private Sub LayOutGrigliaPerEditore()
        Dim Col As DataGridViewColumn

        For Each Col In DGvOrdiniConEditore.Columns
            Select Case Col.Name.ToUpper
                Case "EDITORE"
                    Col.HeaderText = "Editore"
                    Col.Visible = True
                    Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    Col.ReadOnly = True

                Case "DAPREN"
                    Col.HeaderText = "Pren."
                    Col.ToolTipText = "Da prenotazione"
                    Col.Visible = True
                    Col.Width = 40
                    Col.ReadOnly = True
                Case "IMPORTO"
                    Col.HeaderText = "Importo (€)"
                    Col.ToolTipText = "Importo"
                    Col.Visible = True
                    Col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                    Col.DefaultCellStyle.Format = "c"
                    Col.ReadOnly = True
                Case "QTAORDINATA"
                    Col.HeaderText = "Qta. Ordinata"
                    Col.ToolTipText = "Quantità Ordinata"
                    Col.Visible = True
                    Col.Width = 50
                    Col.ReadOnly = True
                Case "QTARICEVUTA"
                    Col.HeaderText = "Qta. Ricevuta"
                    Col.ToolTipText = "Quantità Ricevuta"
                    Col.Visible = True
                    Col.Width = 50
                    Col.ReadOnly = True
                Case "QTADAORDINARE"
                    Col.HeaderText = "Qta. Da Ordinare"
                    Col.ToolTipText = "Quantità da Ordinare"
                    Col.Visible = True
                    Col.Width = 50
                    Col.ReadOnly = True
                Case "STATOEVASO"
                    Col.HeaderText = "Evaso"
                    Col.ToolTipText = "Ordine Evaso "
                    Col.Visible = True
                    Col.Width = 60
                    Col.ReadOnly = True
                Case Else
                    Col.Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Loads the order dates into ComboDateOrdini. CkOrdiniEvasi.Checked is passed to the query, so
    ''' the list matches the current status filter.
    ''' </summary>
    Private Sub ConnettiComboDate()
        Dim Dt As DataTable
        _pErrore = ""
        Dt = _ObjOrdini._GetElencoDateOrdini_AsDataTable(_pErrore, CkOrdiniEvasi.Checked)
        ' The value and display members use DATAORDINE, while the drop-down columns name
        ' DataOrdine and statoEvaso. The two header captions are separated by vbLf & vbCr.
        ComboDateOrdini.ValueMember = "DATAORDINE"
        ComboDateOrdini.DisplayMember = "DATAORDINE"
        ComboDateOrdini.DropDownColumns = "DataOrdine,statoEvaso"
        ComboDateOrdini.DropDownColumnsHeaders = "Data Ordine" & vbLf & vbCr & "Evaso"
        ComboDateOrdini.DataSource = Dt
        ' With no dates, the combo, both DataGridViews and the detail grid rows are all cleared,
        ' so no grid keeps rows from an earlier date.
        If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
            ComboDateOrdini.DataSource = Nothing
            DGVOrdini.DataSource = Nothing
            DGvOrdiniConEditore.DataSource = Nothing
            IGridDettaglio.Rows.Clear()
        Else

            ' The first row the query returned becomes the selection before SelezionaRigaOrdine
            ' runs.
            ComboDateOrdini.SelectedIndex = 0

            SelezionaRigaOrdine()

        End If

    End Sub

#End Region

End Class
