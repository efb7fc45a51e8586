' Runs a wizard that turns reservation (TBL_PRENOTAZIONI) and order rows into new orders for the
' distributors the user ticks. On the first page, the category check boxes and their option
' buttons drive a markup summary. The Next handler turns those choices into the shared
' ArrayTipoPrenotazione code array, queries the matching distributors and binds them to
' IGridRisultato with an added SEL tick column. Selecting a distributor row loads its customers
' with the same code array. Finish validates the choices and encodes them as a comma-separated
' list of tokens; Salvataggio then sends each token to a saving routine, sets _Esito and hides the
' form.
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Utility

Public Class FrmOrdiniDaPren

    ''' <summary>
    ''' Public so the caller can read the outcome once the form is hidden: True after Salvataggio
    ''' has run, False after either Cancel button.
    ''' </summary>
    Public _Esito As Boolean = False

    Dim ArrayCodiciDistributori() As Integer
    ''' <summary>
    ''' Holds the distributor table from the latest Next click; ConnettiDatagridDistributori adds
    ''' the SEL column to this same table object.
    ''' </summary>
    Dim DataTableDistributori As DataTable
    ''' <summary>
    ''' Built by the Next handler from the check boxes and reused by PopolaDettaglioCliente, so the
    ''' customer detail matches the filter of the last Next click. It is Nothing when no category is
    ''' ticked.
    ''' </summary>
    Dim ArrayTipoPrenotazione() As Integer = Nothing

    ''' <summary>
    ''' Markup text with &lt;br/&gt; and &lt;b&gt; tags, shown in labelMessaggio while CkTutte is
    ''' ticked; NOTutti is the counterpart for manual selection.
    ''' </summary>
    Const Tutti As String = "Seleziona <br/>- <b>Tutte</b> le Prenotazioni (con e senza caparra) mai passate negli Ordini, <br/>- <b>Tutti</b> le Prenotazioni(con e Senza Caparra) già passate negli Ordini ma non soddisfatte,<br/>- <b>Tutti</b> il Fabbisogno  per la Vendita al Banco non Ricevuto <b>Genera gli Ordini</b>"
    Const NOTutti As String = "Selezionare la/e Opzioni per le quali si vuole Creare un <b>Nuovo Ordine</b>.<br/> Passando il Mouse sui singoli check, vi apparirà una ulteriore spiegazione degli stessi "

    ''' <summary>
    ''' SelezionaTutto runs first so that the summary reflects the check boxes it may have just set.
    ''' </summary>
    Private Sub FrmOrdiniDaPren_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.SelezionaTutto()
        Me.lblVisualizzaScelte.Text = Me.GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' Builds the markup summary with one section per ticked category, each naming its option
    ''' choice. Example: Prenotazioni ticked with OpzTuttePre, plus Riassortimento, gives the
    ''' Prenotato line marked Selezionate Tutte followed by the Riassortimento line. Returns an
    ''' empty string when nothing is ticked.
    ''' </summary>
    Private Function GeneraTestoVisualizzaione() As String
        Dim _rit As String = ""

        If Me.CkPrenotazioni.Checked = True Then
            _rit = "- Prenotazioni in stato Prenotato "
            ' Anything other than OpzTuttePre being ticked, including hidden option buttons, is
            ' reported as Solo quelle con Caparra.
            If Me.OpzTuttePre.Checked = True Then
                _rit = _rit & " - <b>Selezionate Tutte</b><br/>"
            Else
                _rit = _rit & " - <b>Solo quelle con Caparra</b><br/>"
            End If
        End If

        If Me.CkOrdini.Checked = True Then
            If Me.CkPrenotazioni.Checked = True Then
                ' Each section already ends in <br/>, so this guard only adds a break when the
                ' text so far does not end with one.
                If Not (_rit.EndsWith("<br/>")) Then _rit = _rit & "<br/>"
            End If

            _rit = _rit & "- Prenotazioni in stato Ordinato ma <b>non Ricevute</b>"
            If Me.OpzTutteOrd.Checked = True Then
                _rit = _rit & " - <b>Selezionate Tutte</b><br/>"
            Else
                _rit = _rit & " - <b>Solo quelle con Caparra</b><br/>"
            End If
        End If

        If Me.CkRiassortimento.Checked = True Then


            If (Me.CkPrenotazioni.Checked = True) Or (Me.CkOrdini.Checked = True) Then
                If Not (_rit.EndsWith("<br/>")) Then Me.lblVisualizzaScelte.Text &= "<br/>"
            End If


            ' This last section has no trailing break.
            _rit = _rit & "- Riassortimento dei Libri per il Banco non Ricevuti"
        End If

        Return _rit
    End Function

    ''' <summary>
    ''' Makes two checks before saving. At least one category, or CkTutte, must be ticked, and at
    ''' least one distributor row must be ticked. Each failure shows a message and returns False,
    ''' which stops the Finish handler.
    ''' </summary>
    Private Function ControllaValidita() As Boolean


        If Me.CkPrenotazioni.Checked = False And Me.CkOrdini.Checked = False _
        And Me.CkRiassortimento.Checked = False And Me.CkTutte.Checked = False Then
            MessageBox.Show("Attenzione!!!!" & vbCrLf & _
                            "E' Necessario Effettuare una scelta", "Scelta non effettuata ", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)

            Return False
        End If

        ' Reads the tick from the grid's last column. This relies on SEL being last, as
        ' ConnettiDatagridDistributori adds it after the query's own columns. An empty grid falls
        ' through to the second message.
        For _index = 0 To Me.IGridRisultato.Rows.Count - 1
            If Me.IGridRisultato.Rows(_index).Cells(Me.IGridRisultato.Cols.Count - 1).Value = True Then Return True
        Next

        MessageBox.Show("Attenzione!!!!" & vbCrLf & _
                        "E' Necessario Effettuare almeno una scelta", "Scelta non effettuata ", MessageBoxButtons.OK, _
                        MessageBoxIcon.Information)

        Return False

    End Function

    ''' <summary>
    ''' Maps the token to a code set: TUTTE gives 0 and 10, CONCAPARRA gives 10 and DARIASSORTIMENTO
    ''' gives 15. It then queries the rows for each ticked distributor and opens a modal
    ''' FrmSalvataggioOrdini in GENORDINI mode for each non-empty result, so one dialog opens per
    ''' distributor. Returns True if any ticked distributor had rows.
    ''' </summary>
    Private Function SalvataggioPrenotazioni(ByVal iTipo As String) As Boolean
        Dim _oggPre As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        Dim _ArrayTipoPrenotazioni() As Integer = Nothing
        Dim _dataPrenotazioneRicevuta As Date = CDate("01/01/1900")

        ' Any other token leaves the array Nothing, and Nothing is what the query then receives.
        Select Case iTipo
            Case "DAPRENOTAZIONE_TUTTE"
                ReDim Preserve _ArrayTipoPrenotazioni(1)
                _ArrayTipoPrenotazioni(0) = 0
                _ArrayTipoPrenotazioni(1) = 10

            Case "DAPRENOTAZIONE_CONCAPARRA"
                ReDim Preserve _ArrayTipoPrenotazioni(0)
                _ArrayTipoPrenotazioni(0) = 10

            Case "DARIASSORTIMENTO"
                ReDim Preserve _ArrayTipoPrenotazioni(0)
                _ArrayTipoPrenotazioni(0) = 15
        End Select

        Dim _ritorno As Boolean = False

        For rowPre = 0 To Me.IGridRisultato.Rows.Count - 1

            Dim _oggOrd As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
            If Me.IGridRisultato.Rows(rowPre).Cells("SEL").Value = True Then

                ' Column 0 of the distributor row is the code that filters the query.
                Dim _codCliente As Integer = CInt(Me.IGridRisultato.Rows(rowPre).Cells(0).Value)

                Dim _dataTable As DataTable = _oggOrd._GetElencoPrenotazioniJOIN_asDataTable(_oggPre, _ArrayTipoPrenotazioni, _codCliente, _pErrore, False)
                ' The label keeps only the latest empty-result message, while _ritorno stays True
                ' once any distributor has returned rows.
                If _dataTable Is Nothing OrElse _dataTable.Rows.Count = 0 Then
                    labelSalvataggio.Text = "Nessuna Prenotazione Presente per i filtri applicati"
                    Application.DoEvents()
                Else
                    _ritorno = True
                End If

                If Not (_dataTable Is Nothing OrElse _dataTable.Rows.Count = 0) Then
                    ' ShowDialog blocks until the dialog closes, so distributors are handled one
                    ' at a time in grid order.
                    Dim _FrmSaveOrdini As New FrmSalvataggioOrdini(_dataTable, "GENORDINI")
                    _FrmSaveOrdini.ShowDialog()
                End If

            End If
        Next

        Return _ritorno

    End Function

    ''' <summary>
    ''' For each ticked distributor, turns reservations with codes 100, 110, 101 and 111 (110 and 111
    ''' only for DAORDINI_CONCAPARRA) into new order
    ''' rows dated now. Rows for which _GetCountOrdiniInDataPerISBN returns a nonzero count for
    ''' today are skipped, and all new rows are inserted in one call.
    ''' </summary>
    Private Function SalvataggioPrenototazioniGiaOrdinate(ByVal iTipo As String) As Boolean

        ' _ContErrori and listaPrenOrdinate record the rows skipped because the count check found
        ' existing orders.
        Dim _ContErrori As Integer = 0
        Dim _oggPre As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI

        Dim _ArrayTipoPrenotazioni() As Integer = Nothing

        Select Case iTipo
            ' Same code sets the Next handler builds for the two variants.
            Case "DAORDINI_TUTTI"
                ReDim Preserve _ArrayTipoPrenotazioni(3)
                _ArrayTipoPrenotazioni(0) = 100
                _ArrayTipoPrenotazioni(1) = 110
                _ArrayTipoPrenotazioni(2) = 101
                _ArrayTipoPrenotazioni(3) = 111

            Case "DAORDINI_CONCAPARRA"
                ReDim Preserve _ArrayTipoPrenotazioni(1)
                _ArrayTipoPrenotazioni(0) = 110
                _ArrayTipoPrenotazioni(1) = 111
        End Select


        Dim _SChema As DataTable
        Dim _tblOrdi As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI

        _SChema = Nothing
        ' _SChema starts as Nothing and is filled by _GetSchema with the order table's columns.
        ' New rows are collected in it and sent in one _InsertMassivo call at the end, so the loop
        ' needs it to be non-Nothing.
        _tblOrdi._GetSchema(_SChema, _pErrore)

        Dim _ritorno As Boolean = False
        Dim listaPrenOrdinate As String = ""

        For rowPre = 0 To Me.IGridRisultato.Rows.Count - 1

            If Me.IGridRisultato.Rows(rowPre).Cells("SEL").Value = True Then

                ' As in SalvataggioPrenotazioni, column 0 of the distributor row is the filter
                ' code.
                Dim _codCliente As Integer = CInt(Me.IGridRisultato.Rows(rowPre).Cells(0).Value)

                Dim _dataTable As DataTable = _oggPre._GetElencoPrenotazioniJOIN_asDataTable(_oggPre, _ArrayTipoPrenotazioni, _codCliente, Nothing, Nothing, _pErrore, False)
                If _dataTable Is Nothing OrElse _dataTable.Rows.Count = 0 Then
                    Me.labelSalvataggio.Text = "Nessuna Prenotazione Presente per i filtri applicati"
                    Me.labelSalvataggio.ForeColor = Drawing.Color.Red
                Else
                    _ritorno = True
                End If

                ' Only Nothing skips the distributor; an empty table just runs the inner loop zero
                ' times.
                If _dataTable Is Nothing Then Continue For

                For _iR = 0 To _dataTable.Rows.Count - 1

                    Dim oggord As New TBL_ORDINI
                    oggord.Isbn = _dataTable.Rows(_iR)("ISBN").ToString
                    oggord.STATO = 0
                    oggord.CodiceCliente = CInt(_dataTable.Rows(_iR)("CodCli"))
                    _pErrore = ""
                    ' The date passed is today with the time part removed by the string round
                    ' trip, so the check is made per calendar day together with ISBN and customer.
                    Dim _qtaOrd As Integer = oggord._GetCountOrdiniInDataPerISBN(_dataTable.Rows(_iR)("ISBN").ToString, CDate(Now.ToString("dd/MM/yyyy")), "50", oggord.CodiceCliente, _pErrore)

                    If _qtaOrd = 0 Then

                        ' The new row copies customer, ISBN, book keys, distributor and quantity
                        ' from the reservation row and links back through FKPrenotazione set to
                        ' the reservation id. It starts with QtaRic 0, FKStato 0, Stato Ordine, no
                        ' receive or send dates, the current user and the current year. ID 0 and
                        ' NumeroOrdine 1 are fixed values.
                        Dim _NRow As DataRow = _SChema.NewRow
                        _NRow.Item("ID") = 0
                        _NRow.Item("NumeroOrdine") = 1
                        _NRow.Item("CodiceCliente") = _dataTable.Rows(_iR)("CodCli")
                        _NRow.Item("DenominazioneCLiente") = _dataTable.Rows(_iR)("Denominazione")
                        _NRow.Item("ISBN") = _dataTable.Rows(_iR)("ISBN")
                        _NRow.Item("FkAnalib") = _dataTable.Rows(_iR)("FkAnalib")
                        _NRow.Item("FkMat") = _dataTable.Rows(_iR)("FkMat")
                        _NRow.Item("CODED") = _dataTable.Rows(_iR)("CODED")
                        _NRow.Item("CodDistr") = _dataTable.Rows(_iR)("DISTRIB")
                        _NRow.Item("QtaOrd") = _dataTable.Rows(_iR)("Quantita")
                        _NRow.Item("QtaRic") = 0
                        _NRow.Item("FKPrenotazione") = _dataTable.Rows(_iR)("id")
                        _NRow.Item("DataIns") = Now()
                        _NRow.Item("DataMod") = Now()
                        _NRow.Item("ANNO") = Now.Year
                        _NRow.Item("DataOrd") = Now()
                        _NRow.Item("DataRic") = System.Convert.DBNull
                        _NRow.Item("DataInvio") = System.Convert.DBNull
                        _NRow.Item("Istampato") = False
                        _NRow.Item("FKStato") = 0
                        _NRow.Item("Stato") = "Ordine"
                        _NRow.Item("IdUser") = Utente.IdUtente

                        _SChema.Rows.Add(_NRow)

                        ' AcceptChanges marks the added row as Unchanged at once, so
                        ' _InsertMassivo receives a table whose rows are all in that state.
                        _SChema.AcceptChanges()
                    Else
                        _ContErrori += 1


                        ' Skipped ISBNs are built into a quoted, comma-terminated list such as
                        ' 'X','Y',.
                        listaPrenOrdinate = listaPrenOrdinate & "'" & _dataTable.Rows(_iR)("ISBN").ToString.Trim & "',"

                    End If


                Next

            End If 'riga selezionata
        Next

        ' Rows are written only when some distributor returned data and at least one row was
        ' built. An insert failure shows _pErrore and turns the result False.
        If _ritorno Then
            If Not _SChema Is Nothing AndAlso _SChema.Rows.Count > 0 Then
                If _tblOrdi._InsertMassivo(_SChema, _pErrore) = False Then
                    _ritorno = False
                    MessageBox.Show(_pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            End If
        End If

        Return _ritorno

    End Function

    ''' <summary>
    ''' Fetches order rows with code 100, with ANNO set to -1 on the filter object, and copies each
    ''' into a new order row. Order number, customer, book, quantities, reservation link and status
    ''' are kept, while dates, year, printed flag and user are refreshed. Returns True when nothing
    ''' matches and False only when the bulk insert fails.
    ''' </summary>
    Private Function SalvataggioRiassortimento() As Boolean
        Dim _ArrayTipoPrenotazioni() As Integer = Nothing
        Dim _oggordine As New dbutility.CalriRia.Database.Mapping.TBL_ORDINI
        Dim _SChema As DataTable
        Dim _dt As DataTable

        ReDim Preserve _ArrayTipoPrenotazioni(0)
        _ArrayTipoPrenotazioni(0) = 100
        _oggordine.ANNO = -1

        _dt = _oggordine._GetElencoOrdiniDaEvaderePER_STATI_asDataTable(_oggordine, _ArrayTipoPrenotazioni, _pErrore, False)

        If _dt Is Nothing OrElse _dt.Rows.Count = 0 Then
            Return True
        End If

        _SChema = Nothing
        ' _GetSchema fills _SChema, which must be non-Nothing for NewRow in the loop.
        _oggordine._GetSchema(_SChema, _pErrore)

        For _index As Integer = 0 To _dt.Rows.Count - 1

            Dim _NRow As DataRow = _SChema.NewRow
            _NRow.Item("ID") = 0
            _NRow.Item("NumeroOrdine") = _dt.Rows(_index)("NumeroOrdine")
            _NRow.Item("CodiceCliente") = _dt.Rows(_index)("CodiceCliente")
            _NRow.Item("DenominazioneCLiente") = _dt.Rows(_index)("DenominazioneCLiente")
            _NRow.Item("ISBN") = _dt.Rows(_index)("ISBN")
            _NRow.Item("FkAnalib") = _dt.Rows(_index)("FkAnalib")
            _NRow.Item("FkMat") = _dt.Rows(_index)("FkMat")
            _NRow.Item("CODED") = _dt.Rows(_index)("CODED")
            _NRow.Item("CodDistr") = _dt.Rows(_index)("CodDistr")
            _NRow.Item("QtaOrd") = _dt.Rows(_index)("QtaOrd")
            _NRow.Item("QtaRic") = _dt.Rows(_index)("QtaRic")
            _NRow.Item("FKPrenotazione") = _dt.Rows(_index)("FKPrenotazione")
            _NRow.Item("DataIns") = Now()
            _NRow.Item("DataMod") = Now()
            _NRow.Item("ANNO") = Now.Year
            _NRow.Item("DataOrd") = Now()
            _NRow.Item("DataRic") = System.Convert.DBNull
            _NRow.Item("DataInvio") = System.Convert.DBNull
            _NRow.Item("Istampato") = False
            _NRow.Item("FKStato") = _dt.Rows(_index)("FKStato")
            _NRow.Item("Stato") = _dt.Rows(_index)("Stato")
            _NRow.Item("IdUser") = Utente.IdUtente

            _SChema.Rows.Add(_NRow)

        Next

        ' One AcceptChanges runs after the loop, then every row goes to a single _InsertMassivo
        ' call.
        _SChema.AcceptChanges()

        If _oggordine._InsertMassivo(_SChema, _pErrore) = False Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Splits the comma list built by the Finish handler and runs one saving routine per token, in
    ''' list order. It updates labelSalvataggio before each step so the user sees progress. Example:
    ''' DAPRENOTAZIONE_TUTTE,DAORDINI_TUTTI,DARIASSORTIMENTO runs SalvataggioPrenotazioni, then
    ''' SalvataggioPrenototazioniGiaOrdinate, then SalvataggioPrenotazioni again.
    ''' </summary>
    Private Sub Salvataggio(ByVal iTipoOrdine As String)

        Dim _str() As String = iTipoOrdine.Split(",")

        Dim _esitoSalvataggio As Boolean = True

        For _iCount = 0 To _str.Length - 1

            Select Case _str(_iCount)
                Case "DAORDINI_TUTTI", "DAORDINI_CONCAPARRA"
                    Me.labelSalvataggio.Text = "Preperazione Salvataggio Ordini"
                    Application.DoEvents()
                    _esitoSalvataggio = Me.SalvataggioPrenototazioniGiaOrdinate(_str(_iCount))

                ' DARIASSORTIMENTO goes through SalvataggioPrenotazioni, whose Select maps it to
                ' code 15.
                Case "DARIASSORTIMENTO"
                    Me.labelSalvataggio.Text = "Preperazione Salvataggio Riassortimento"
                    Application.DoEvents()
                    _esitoSalvataggio = Me.SalvataggioPrenotazioni(_str(_iCount))

                Case "DAPRENOTAZIONE_TUTTE", "DAPRENOTAZIONE_CONCAPARRA"
                    Me.labelSalvataggio.Text = "Preperazione Salvataggio Prenotazioni"
                    Application.DoEvents()
                    _esitoSalvataggio = Me.SalvataggioPrenotazioni(_str(_iCount))
            End Select

        Next

        ' _Esito is set True once every token has been processed, whatever each step returned.
        _Esito = True

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Switches between all mode and manual mode. All mode ticks the three categories and locks
    ''' their panels; the category handlers then show the option buttons and default them to Tutte,
    ''' so the Next handler builds the full code set. Manual mode unlocks the panels, clears the
    ''' categories, hides the option buttons and ticks CkTuttiIDistributori, whose handler ticks
    ''' every grid row.
    ''' </summary>
    Private Sub SelezionaTutto()
        If Me.CkTutte.Checked = True Then
            Me.labelMessaggio.Text = Tutti
            Me.CkTutte.TextColor = Drawing.Color.Navy

            Me.CkTuttiIDistributori.Visible = False

            Me.Panel_Ordini.Enabled = False
            Me.Panel_Ordini.BackColor = Drawing.Color.WhiteSmoke

            Me.Panel_Prenotazioni.Enabled = False
            Me.Panel_Prenotazioni.BackColor = Drawing.Color.WhiteSmoke

            Me.Panel_Riassortimento.Enabled = False
            Me.Panel_Riassortimento.BackColor = Drawing.Color.WhiteSmoke


            ' Setting Checked raises each box's CheckedChanged handler, which also rebuilds
            ' lblVisualizzaScelte.
            Me.CkOrdini.Checked = True
            Me.CkRiassortimento.Checked = True
            Me.CkPrenotazioni.Checked = True

            Me.CmdCercaD.Visible = False
            Me.cmdSvuotaD.Visible = False
            Me.cmdViewD.Visible = False
        Else
            Me.labelMessaggio.Text = NOTutti
            Me.lblVisualizzaScelte.Text = ""
            Me.CkTutte.TextColor = Drawing.Color.Maroon

            Me.CkTuttiIDistributori.Visible = True
            Me.CkTuttiIDistributori.Checked = True

            Me.Panel_Ordini.Enabled = True
            Me.Panel_Ordini.BackColor = Drawing.Color.White

            Me.Panel_Prenotazioni.Enabled = True
            Me.Panel_Prenotazioni.BackColor = Drawing.Color.White

            Me.Panel_Riassortimento.Enabled = True
            Me.Panel_Riassortimento.BackColor = Drawing.Color.White

            ' Unchecking also raises those handlers; with all three boxes off, the rebuilt summary
            ' is empty.
            Me.CkPrenotazioni.Checked = False
            Me.CkOrdini.Checked = False
            Me.CkRiassortimento.Checked = False

            Me.OpzCapparraPre.Visible = False
            Me.OpzConCaparraOrd.Visible = False
            Me.OpzTutteOrd.Visible = False
            Me.OpzTuttePre.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Binds the distributor table to IGridRisultato with an extra SEL Boolean column ticked on
    ''' every row, lays out the columns, then selects the first row and loads its customer detail.
    ''' Passing Nothing clears the grid instead. The column is added to the passed table itself, so
    ''' each call needs a table that has no SEL column yet.
    ''' </summary>
    Private Sub ConnettiDatagridDistributori(ByVal idT As DataTable)
        If idT Is Nothing Then
            Me.IGridRisultato.Rows.Clear()
            Exit Sub
        End If

        idT.Columns.Add("SEL", Type.GetType("System.Boolean"))
        idT.AcceptChanges()

        Dim _index As Integer
        For _index = 0 To idT.Rows.Count - 1
            idT.Rows(_index).Item("SEL") = True
        Next

        Me.IGridRisultato.FillWithData(idT)
        Me.LayOutGriglia()

        ' The ticks are set again on the grid cells after binding, so every row starts ticked in
        ' the grid itself.
        For _iR = 0 To idT.Rows.Count - 1
            Me.IGridRisultato.Rows(_iR).Cells("SEL").Value = True
        Next

        ' Row 0 is made the selected and current row before PopolaDettaglioCliente runs, because
        ' that method reads SelectedRows(0).
        If Me.IGridRisultato.Rows.Count > 0 Then
            Me.IGridRisultato.Focus()
            Me.IGridRisultato.Rows(0).Selected = True
            Me.IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.ClearSelectionRegion)
            Me.IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.SelectRows)
            Me.IGridRisultato.CurRow = Me.IGridRisultato.Rows(0)

            PopolaDettaglioCliente()
        End If

    End Sub

    ''' <summary>
    ''' Matches columns by upper-cased header text, renames and shows the five known ones, and makes
    ''' SEL a check-box column. Every other column is hidden, including CodDistr, which
    ''' PopolaDettaglioCliente still reads.
    ''' </summary>
    Private Sub LayOutGriglia()
        'Settaggio layout delle colonne 
        Me.IGridRisultato.BeginUpdate()

        Dim _index As Integer = 0

        For _index = 0 To IGridRisultato.Cols.Count - 1
            Select Case IGridRisultato.Cols(_index).Text.ToString.ToUpper
                Case "SEL"
                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Selezionato"
                    IGridRisultato.Cols(_index).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.check
                    IGridRisultato.Cols(_index).AutoWidth(True)

                Case "DISTRIBUTORE"
                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Distributore"
                    IGridRisultato.Cols(_index).Width = 280

                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "COMUNE"
                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Comune"
                    IGridRisultato.Cols(_index).Width = 150

                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False


                Case "PROVINCIA"

                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Prov."
                    IGridRisultato.Cols(_index).AutoWidth(True)
                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "IMPORTO"
                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Tot (€)"
                    IGridRisultato.Cols(_index).AutoWidth(True)
                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "QTAORDINARE"
                    IGridRisultato.Cols(_index).Visible = True
                    IGridRisultato.Cols(_index).Text = "Tot. Q.ta"
                    IGridRisultato.Cols(_index).AutoWidth(True)
                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case Else
                    IGridRisultato.Cols(_index).Visible = False
                    IGridRisultato.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
            End Select

        Next

        Me.IGridRisultato.EndUpdate()

    End Sub

    ''' <summary>
    ''' Works the same way for the customer grid: only DENOMINAZIONE, QUANTITA and ISBN stay
    ''' visible, and the customer name is moved to the first position.
    ''' </summary>
    Private Sub LayOutGrigliaClienti()
        'Settaggio layout delle colonne 
        Me.IGridClienti.BeginUpdate()

        Dim _index As Integer = 0

        For _index = 0 To Me.IGridClienti.Cols.Count - 1
            Select Case IGridClienti.Cols(_index).Text.ToString.ToUpper

                Case "DENOMINAZIONE"
                    Me.IGridClienti.Cols(_index).Visible = True
                    Me.IGridClienti.Cols(_index).Text = "CLIENTE"
                    Me.IGridClienti.Cols(_index).Order = 0
                    Me.IGridClienti.Cols(_index).AutoWidth(True)

                Case "QUANTITA"
                    Me.IGridClienti.Cols(_index).Visible = True
                    Me.IGridClienti.Cols(_index).Text = "Q.TA"
                    Me.IGridClienti.Cols(_index).AutoWidth(True)
                    Me.IGridClienti.Cols(_index).Order = 1


                Case "ISBN"
                    Me.IGridClienti.Cols(_index).Visible = True
                    Me.IGridClienti.Cols(_index).Text = "ISBN"
                    Me.IGridClienti.Cols(_index).AutoWidth(True)
                    Me.IGridClienti.Cols(_index).Order = 1

                Case Else
                    Me.IGridClienti.Cols(_index).Visible = False
                    Me.IGridClienti.Cols(_index).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
            End Select

        Next

        Me.IGridClienti.EndUpdate()
    End Sub

    ''' <summary>
    ''' Loads the customers of the selected distributor, filtered by the code set the Next handler
    ''' left in ArrayTipoPrenotazione, and writes a markup heading with name, town, province and the
    ''' qtaordinare total. It needs a selected row; both callers make sure SelectedRows has one
    ''' first.
    ''' </summary>
    Private Sub PopolaDettaglioCliente()
        Dim _codDi As Integer = CInt(Me.IGridRisultato.SelectedRows(0).Cells("CodDistr").Value)

        Me.LabelDettaglio.Text = Me.IGridRisultato.SelectedRows(0).Cells("Distributore").Value & " - " & Me.IGridRisultato.SelectedRows(0).Cells("Comune").Value & " (" & Me.IGridRisultato.SelectedRows(0).Cells("Provincia").Value & ")" & " <b>Tot : " & Me.IGridRisultato.SelectedRows(0).Cells("qtaordinare").Value & "</b>"

        Dim _ogg As New TBL_PRENOTAZIONI

        _pErrore = ""
        Dim _DT As DataTable = _ogg._GetClientiPrenotazioniWizard(_codDi, ArrayTipoPrenotazione, _pErrore)

        Me.IGridClienti.FillWithData(_DT)

        Me.LayOutGrigliaClienti()

    End Sub

    ''' <summary>
    ''' Runs when leaving the first page. It normalizes ISBNs when _NumeroRecordNull reports any,
    ''' turns the ticked categories into ArrayTipoPrenotazione, then queries and binds the
    ''' distributors for those codes. Finish is enabled only when at least one distributor is found
    ''' and at least one category is ticked.
    ''' </summary>
    Private Sub WizardPagePeriodo_NextButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardPagePeriodo.NextButtonClick

        Me.lblMessaggio.Visible = True
        Application.DoEvents()

        Dim _prenotazione As New Utility.Prenotazioni

        If _prenotazione._NumeroRecordNull > 0 Then
            _prenotazione.NormalizzaISBN()
        End If

        Me.DataTableDistributori = Nothing

        Me.labelSalvataggio.Visible = False
        Application.DoEvents()

        ' The array is rebuilt on every Next click, so going back and changing the choices
        ' replaces the old codes.
        ArrayTipoPrenotazione = Nothing

        If CkPrenotazioni.Checked Then
            If OpzTuttePre.Checked Then
                ReDim Preserve ArrayTipoPrenotazione(1)
                ArrayTipoPrenotazione(0) = 0
                ArrayTipoPrenotazione(1) = 10
            Else
                ReDim Preserve ArrayTipoPrenotazione(0)
                ArrayTipoPrenotazione(0) = 10
            End If
        End If


        ' Order codes are appended after any reservation codes; _index is 1 plus the current
        ' length, so _index - 1 is the first free slot. Example: after 0 and 10 (length 2), _index
        ' is 3 and ReDim (5) gives six slots, with 100, 110, 101 and 111 in slots 2 to 5. With
        ' caparra only, ReDim (3) puts 110 and 111 in slots 2 and 3.
        If Me.CkOrdini.Checked = True Then
            Dim _index As Integer = 1

            If Not (ArrayTipoPrenotazione Is Nothing) Then _index = _index + ArrayTipoPrenotazione.Length

            If OpzTutteOrd.Checked Then
                ReDim Preserve ArrayTipoPrenotazione(_index + 2)
                ArrayTipoPrenotazione(_index - 1) = 100
                ArrayTipoPrenotazione(_index) = 110
                ArrayTipoPrenotazione(_index + 1) = 101
                ArrayTipoPrenotazione(_index + 2) = 111
            Else
                ReDim Preserve ArrayTipoPrenotazione(_index)
                ArrayTipoPrenotazione(_index - 1) = 110
                ArrayTipoPrenotazione(_index) = 111
            End If


        End If

        ' Appends 15 in one extra slot. Example: after the six codes above, _index is 7 and ReDim
        ' (6) gives seven slots, with 15 in slot 6; with nothing before it, the array holds just
        ' 15.
        If Me.CkRiassortimento.Checked = True Then
            Dim _index As Integer = 1

            If Not (ArrayTipoPrenotazione Is Nothing) Then _index = _index + ArrayTipoPrenotazione.Length

            ReDim Preserve ArrayTipoPrenotazione(_index - 1)
            ArrayTipoPrenotazione(_index - 1) = 15
        End If


        Dim _ogg As New TBL_PRENOTAZIONI

        _ogg.DataRicevuto = Date.MinValue
        'Popola Elenco Distributori
        Me.DataTableDistributori = _ogg._GetDistributoriDiPrenotazione(_ogg, ArrayTipoPrenotazione, _pErrore)

        Me.ConnettiDatagridDistributori(Me.DataTableDistributori)

        ' When no distributor is found, the select-all box is hidden, the red message is shown and
        ' Finish stays disabled.
        If DataTableDistributori Is Nothing OrElse Me.DataTableDistributori.Rows.Count = 0 Then
            Me.CkTuttiIDistributori.Visible = False
            Me.labelSalvataggio.Visible = True
            Me.labelSalvataggio.Text = " Nessun Libro da Ordinare .."
            Me.labelSalvataggio.ForeColor = Drawing.Color.Red
            Application.DoEvents()

            Me.WizardElabora.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.False
            Application.DoEvents()
        Else
            Me.CkTuttiIDistributori.Visible = True
            Me.labelSalvataggio.Visible = False
            Me.labelSalvataggio.ForeColor = Drawing.Color.DarkGreen
            Application.DoEvents()

            Me.WizardElabora.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.True
            Application.DoEvents()


        End If

        ' This check runs after the distributor query, which has already been called with
        ' ArrayTipoPrenotazione set to Nothing. It clears the grid and disables Finish, overriding
        ' the branch above.
        If CkPrenotazioni.Checked = False AndAlso Me.CkOrdini.Checked = False AndAlso Me.CkRiassortimento.Checked = False Then
            Me.CkTuttiIDistributori.Visible = False
            MessageBox.Show("Attenzione!!!" & vbCrLf & "Necessario selezionare almeno una scelta ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.ConnettiDatagridDistributori(Nothing)
            Me.labelSalvataggio.Visible = True
            Me.labelSalvataggio.Text = " Nessun Libro da Ordinare .."
            Me.labelSalvataggio.ForeColor = Drawing.Color.Red
            Application.DoEvents()

            Me.WizardElabora.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.False
            Application.DoEvents()
        End If

        Me.lblMessaggio.Visible = False
        Application.DoEvents()

        Me.panel_Altridati.Expanded = False

    End Sub

    ''' <summary>
    ''' Both Cancel buttons set _Esito False and hide the form without saving anything.
    ''' </summary>
    Private Sub WizardGenera_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardGenera.CancelButtonClick
        Me._Esito = False
        Me.Hide()
    End Sub

    Private Sub WizardElabora_CancelButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardElabora.CancelButtonClick
        Me._Esito = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Validates, then encodes the choices as tokens for Salvataggio. With CkTutte, all three Tutte
    ''' tokens are sent regardless of the option buttons; otherwise each ticked category adds its
    ''' token according to its option button. Example: Prenotazioni with caparra plus Riassortimento
    ''' gives DAPRENOTAZIONE_CONCAPARRA,DARIASSORTIMENTO.
    ''' </summary>
    Private Sub WizardElabora_FinishButtonClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardElabora.FinishButtonClick

        If Not (Me.ControllaValidita) Then Exit Sub

        Dim _str As String = ""

        Me.labelSalvataggio.Visible = True
        Application.DoEvents()

        If Me.CkTutte.Checked = True Then
            _str = _str & "DAPRENOTAZIONE_TUTTE,DAORDINI_TUTTI,DARIASSORTIMENTO,"

        Else
            If Me.CkPrenotazioni.Checked = True Then
                If OpzTuttePre.Checked = True Then
                    _str = _str & "DAPRENOTAZIONE_TUTTE,"
                Else
                    _str = _str & "DAPRENOTAZIONE_CONCAPARRA,"
                End If
            End If


            If Me.CkOrdini.Checked = True Then
                If Me.OpzTutteOrd.Checked = True Then
                    _str = _str & "DAORDINI_TUTTI,"
                Else
                    _str = _str & "DAORDINI_CONCAPARRA,"
                End If
            End If

            If Me.CkRiassortimento.Checked = True Then
                _str = _str & "DARIASSORTIMENTO,"
            End If

        End If

        ' Drops the trailing comma; an empty string is passed on unchanged.
        If _str.Trim.Length > 0 Then _str = _str.Substring(0, _str.Length - 1)


        Me.Salvataggio(_str)

    End Sub

    ''' <summary>
    ''' Ticks or unticks the SEL cell of every distributor row to match the box, then sets the box
    ''' colour.
    ''' </summary>
    Private Sub CkTuttiIDistributori_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTuttiIDistributori.CheckedChanged
        If Me.IGridRisultato.Rows.Count > 0 Then
            For _index As Integer = 0 To Me.IGridRisultato.Rows.Count - 1
                If Me.CkTuttiIDistributori.Checked = True Then
                    Me.IGridRisultato.Rows(_index).Cells("SEL").Value = True
                Else
                    Me.IGridRisultato.Rows(_index).Cells("SEL").Value = False
                End If
            Next
        End If

        If Me.CkTuttiIDistributori.Checked = True Then
            Me.CkTuttiIDistributori.ForeColor = Drawing.Color.Navy
        Else
            Me.CkTuttiIDistributori.ForeColor = Drawing.Color.Red
        End If
    End Sub

    Private Sub CkTutte_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkTutte.CheckedChanged
        Me.SelezionaTutto()
    End Sub

    ''' <summary>
    ''' Shows the distributor search and clear buttons only while the box is unticked; cmdViewD
    ''' stays hidden in both cases.
    ''' </summary>
    Private Sub CkTuttiIDistributori_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.CkTuttiIDistributori.Checked = False Then
            Me.CkTuttiIDistributori.TextColor = Drawing.Color.Maroon
            Me.CmdCercaD.Visible = True
            Me.cmdSvuotaD.Visible = True
            Me.cmdViewD.Visible = False

        Else
            Me.CkTuttiIDistributori.TextColor = Drawing.Color.Navy
            Me.CmdCercaD.Visible = False
            Me.cmdSvuotaD.Visible = False
            Me.cmdViewD.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the reservation option buttons only while the category is ticked. OpzTuttePre is set
    ''' to ticked on both check and uncheck, so the category always comes back with Tutte as its
    ''' choice.
    ''' </summary>
    Private Sub CkPrenotazioni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkPrenotazioni.CheckedChanged
        If Me.CkPrenotazioni.Checked = True Then
            Me.CkPrenotazioni.TextColor = Drawing.Color.Navy

            Me.OpzCapparraPre.Visible = True
            Me.OpzTuttePre.Visible = True
            OpzTuttePre.Checked = True

        Else
            Me.CkPrenotazioni.TextColor = Drawing.Color.Maroon
            Me.OpzCapparraPre.Visible = False

            Me.OpzTuttePre.Visible = False
            OpzTuttePre.Checked = True
        End If
        Me.lblVisualizzaScelte.Text = GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' Unlike CkPrenotazioni, the Tutte default is set only when the box is ticked; unticking keeps
    ''' the last option choice.
    ''' </summary>
    Private Sub CkOrdini_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkOrdini.CheckedChanged
        If Me.CkOrdini.Checked = True Then
            Me.CkOrdini.TextColor = Drawing.Color.Navy
            Me.OpzConCaparraOrd.Visible = True
            Me.OpzTutteOrd.Visible = True
            OpzTutteOrd.Checked = True


        Else
            Me.CkOrdini.TextColor = Drawing.Color.Maroon
            Me.OpzConCaparraOrd.Visible = False
            Me.OpzTutteOrd.Visible = False
        End If
        Me.lblVisualizzaScelte.Text = GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' Riassortimento has no options, so only the colour and the summary change.
    ''' </summary>
    Private Sub CkRiassortimento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkRiassortimento.CheckedChanged
        If Me.CkRiassortimento.Checked = True Then
            Me.CkRiassortimento.TextColor = Drawing.Color.Navy
        Else
            Me.CkRiassortimento.TextColor = Drawing.Color.Maroon
        End If

        Me.lblVisualizzaScelte.Text = GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' The colours highlight the active member of the caparra/Tutte pair, and the summary is
    ''' rebuilt because it reads OpzTuttePre.
    ''' </summary>
    Private Sub OpzCapparraPre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpzCapparraPre.CheckedChanged
        If Me.OpzCapparraPre.Checked = True Then
            Me.OpzCapparraPre.TextColor = Drawing.Color.Navy
            Me.OpzTuttePre.TextColor = Drawing.Color.Maroon
        Else
            Me.OpzCapparraPre.TextColor = Drawing.Color.Maroon
            Me.OpzTuttePre.TextColor = Drawing.Color.Navy
        End If

        Me.lblVisualizzaScelte.Text = GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' Same colour swap and summary rebuild for the order options, which the summary reads through
    ''' OpzTutteOrd.
    ''' </summary>
    Private Sub OpzConCaparraOrd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpzConCaparraOrd.CheckedChanged
        If Me.OpzConCaparraOrd.Checked = True Then
            Me.OpzConCaparraOrd.TextColor = Drawing.Color.Navy
            Me.OpzTutteOrd.TextColor = Drawing.Color.Maroon

        Else
            Me.OpzConCaparraOrd.TextColor = Drawing.Color.Maroon
            Me.OpzTutteOrd.TextColor = Drawing.Color.Navy

        End If

        Me.lblVisualizzaScelte.Text = GeneraTestoVisualizzaione()
    End Sub

    ''' <summary>
    ''' The guard keeps PopolaDettaglioCliente from reading SelectedRows(0) when no row is selected.
    ''' </summary>
    Private Sub IGridRisultato_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.SelectionChanged
        If Me.IGridRisultato.SelectedRows.Count = 0 Then Exit Sub

        PopolaDettaglioCliente()
    End Sub
End Class
