' Runs one order-saving job from a timer and shows its progress in a label. The constructor keeps
' the source rows and a job code, and loads the order table's schema into an empty table used for
' bulk inserts. Once the form has loaded, Tstart_Tick picks the job by its code. The jobs are:
' generating orders from reservation rows, applying edits from an order maintenance grid, or
' deleting orders. Errors pass through the shared PublicVariabili._pErrore string, which the
' routines reset and read. Each handled routine turns the timer off first, so its job runs on one
' tick only.
Imports dbutility.CalriRia
Imports System.Windows.Forms
''' <summary>
''' Modal progress form. Each save path disables the timer and ends with Close and Dispose.
''' </summary>
Public Class FrmSalvataggioOrdini

#Region "Variabili "
    ''' <summary>
    ''' Job code matched in Tstart_Tick against GENORDINI, MANORDINI, GENORDINI_RIASSORTIMENTO and
    ''' ANNORDINI.
    ''' </summary>
    Dim _TipoSalvataggio As String = ""
    ''' <summary>
    ''' Replaced in the constructor by the caller's table, so the rows read here are the caller's
    ''' own rows.
    ''' </summary>
    Dim _dtRigheDaSalvare As New DataTable
    ''' <summary>
    ''' Gets the order table's columns in the constructor. SalvataggioXLibro adds one row per new
    ''' order and passes the whole table to _InsertMassivo.
    ''' </summary>
    Dim _dtTabellaInserimento As New DataTable
    ''' <summary>
    ''' Used only to write reservation statuses after the new orders have been inserted.
    ''' </summary>
    Dim _CPrenotazioni As New Database.Mapping.TBL_PRENOTAZIONI
    ''' <summary>
    ''' Used for the schema and the bulk inserts. AnnullaRecordOrdini and SalvataggioManutezione
    ''' replace it with a new instance for each row, and InserisciOrdineManutenzione reads the
    ''' fields of whichever instance is current.
    ''' </summary>
    Dim _COrdini As New Database.Mapping.TBL_ORDINI
#End Region


#Region "Gestione Form "
    ''' <summary>
    ''' Ordine dalla griglia divisioni
    ''' </summary>
    ''' <param name="iDtPrenoazioniDaOrdinare"></param>
    ''' <remarks></remarks>
    Sub New(ByVal iDtPrenoazioniDaOrdinare As DataTable, iTipoSalvataggio As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Clears the shared error string so that only errors from _GetSchema, and from later
        ' steps, remain in it.
        PublicVariabili._pErrore = ""
        _dtRigheDaSalvare = iDtPrenoazioniDaOrdinare
        _TipoSalvataggio = iTipoSalvataggio
        ' Gives the insert table the order table's columns, so rows made with NewRow later have
        ' every column that is set by name.
        _COrdini._GetSchema(_dtTabellaInserimento, PublicVariabili._pErrore)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub FrmSalvataggioOrdini_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Starting the work from a timer tick instead of Load lets the form be shown before the
        ' long save begins.
        Tstart.Enabled = True
    End Sub
#End Region

#Region "FIle funzioni"

    ''' <summary>
    ''' Deletes one order for each source row, using the row's "id" column as the order key, then
    ''' closes the form.
    ''' </summary>
    Private Sub AnnullaRecordOrdini()

        Tstart.Enabled = False
        For Each r In _dtRigheDaSalvare.Rows
            ' A fresh instance per row, so only ID is set when the object is passed to _Cancella.
            _COrdini = New Database.Mapping.TBL_ORDINI
            _COrdini.ID = r("id")
            _COrdini._Cancella(_COrdini, False, PublicVariabili._pErrore)
        Next
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Appends a restock order row to iDt. Book, material, publisher, distributor and order date
    ''' come from the current _COrdini, which the caller has just loaded by the grid row's id.
    ''' Customer and reservation are set to -1, state to 100, received quantity to 0, and the
    ''' receive and send dates to DBNull.
    ''' </summary>
    Private Sub InserisciOrdineManutenzione(ByRef iDt As DataTable, iQtaOrdinare As Integer)
        Dim iRow As DataRow = iDt.NewRow
        iRow("ID") = 0
        iRow("NumeroOrdine") = 0
        iRow("CodiceCliente") = -1
        iRow("DenominazioneCLiente") = ""
        iRow("ISBN") = _COrdini.Isbn
        iRow("FkAnalib") = _COrdini.FkAnalib
        iRow("FkMat") = _COrdini.FkMAt
        iRow("CODED") = _COrdini.CODED
        iRow("CodDistr") = _COrdini.CodDistr
        iRow("QtaOrd") = iQtaOrdinare
        iRow("QtaRic") = 0
        iRow("FKPrenotazione") = -1
        iRow("DataIns") = DateAndTime.Now
        iRow("DataMod") = DateAndTime.Now
        iRow("DataOrd") = _COrdini.DATAORD
        iRow("ANNO") = DateAndTime.Now.Year
        iRow("DataRic") = Convert.DBNull
        iRow("DataInvio") = Convert.DBNull
        iRow("Istampato") = 0
        iRow("FKStato") = 100
        iRow("Stato") = "Ordine Da Riassortimento"
        iRow("IdUser") = Utente.IdUtente
        iDt.Rows.Add(iRow)
    End Sub

    Private Sub ModificaOrdineManutenzione(ByVal r As DataRow)
        ' Loads the stored order by the row's id, replaces only QtaOrd with the grid value and
        ' writes it back by id. Other edited columns of the grid row are not applied.
        Dim oOrdine As New Database.Mapping.TBL_ORDINI(r("id").ToString, PublicVariabili._pErrore)
        oOrdine.QtaOrd = r("QtaOrd")
        oOrdine._ModificaById(oOrdine, PublicVariabili._pErrore)
    End Sub

    Private Sub Salvaltaggio_Riassortimento()

    End Sub

    ''' <summary>
    ''' Turns each source row with a positive quantity into a new order row. It picks the order
    ''' state, and the matching reservation status, from the reservation's FkStato and from whether
    ''' the full quantity is ordered. It then bulk-inserts the orders, deletes the unprinted orders
    ''' they replace, and updates the reservation statuses. Column names are probed, so rows from
    ''' grids with different column sets are accepted.
    ''' </summary>
    Private Sub SalvataggioXLibro()

        Tstart.Enabled = False
        PublicVariabili._pErrore = ""
        ' Pending reservation status changes, grown one slot at a time with ReDim Preserve.
        ' indexAggiotnamento holds their count, so the newest entry is at count - 1.
        Dim _Aggiorna() As Strutture.Prenotazioni.Aggiornamenti.Stati = Nothing
        Dim indexAggiotnamento As Integer = 0
        ' Starts at -1 so the first increment gives 0. The label shows indexRiga + 1, for example
        ' "Elaborazione Riga 1 di 4".
        Dim indexRiga As Integer = -1
        Dim _OrdiniDaCancellare As New System.Collections.Generic.List(Of Database.Mapping.TBL_ORDINI)

        For Each r In _dtRigheDaSalvare.Rows

            indexRiga = indexRiga + 1
            ' The work runs on the UI thread, so DoEvents is what lets the label repaint between
            ' rows.
            System.Windows.Forms.Application.DoEvents()
            LblMessaggio.Text = "Elaborazione Riga " & (indexRiga + 1).ToString & " di " & _dtRigheDaSalvare.Rows.Count
            Dim okSalva As Boolean = True
            Dim StrCampoQTA As String = ""
            
            ' Chooses the quantity column. QtaDaOrdinare is used if it reads as an integer,
            ' otherwise Quantita, otherwise QtaOrd; a missing column or a non-numeric value moves
            ' on to the next name. Example: a row with no QtaDaOrdinare and Quantita = 3 uses
            ' "Quantita".
            Try
                Dim valore As Integer = CInt(r("QtaDaOrdinare").ToString)
                StrCampoQTA = "QtaDaOrdinare"
            Catch ex As Exception
                StrCampoQTA = "Quantita"
            End Try
            Try
                If StrCampoQTA = "Quantita" Then
                    Dim valore As Integer = CInt(r("Quantita").ToString)
                End If
            Catch ex As Exception
                StrCampoQTA = "QtaOrd"
            End Try
            ' Rows with a quantity of zero or less produce neither an order nor a status change.
            If CInt(r(StrCampoQTA).ToString) > 0 Then

                Dim rowNuova As DataRow = _dtTabellaInserimento.NewRow
                rowNuova("ID") = 1
                rowNuova("NumeroOrdine") = 0
                Dim campoCodiceCliente As String = "CODCLI"
                Dim campoDenominazione As String = "Denominazione"
                ' The same probing for customer columns: CodCli and Denominazione if readable,
                ' otherwise CodiceCliente and DenominazioneCliente.
                Try
                    Dim CS As Integer = r("CodCli")
                Catch ex As Exception
                    campoCodiceCliente = "CodiceCliente"
                End Try
                Try
                    Dim CS As String = r("Denominazione")
                Catch ex As Exception
                    campoDenominazione = "DenominazioneCliente"
                End Try

                rowNuova("CodiceCliente") = r(campoCodiceCliente)

                ' The customer name is copied only for a positive customer code; otherwise it is
                ' left empty.
                If r(campoCodiceCliente) > 0 Then
                    rowNuova("DenominazioneCLiente") = r(campoDenominazione)
                Else
                    rowNuova("DenominazioneCLiente") = ""
                End If
                rowNuova("ISBN") = r("ISBN")
                rowNuova("FkAnalib") = r("FkANALIB")
                rowNuova("FkMat") = r("FkMat")
                rowNuova("CODED") = r("CODED")
                ' Rows whose quantity came from Quantita hold the distributor in DISTRIB; the
                ' other layouts hold it in CodDistr.
                If StrCampoQTA = "Quantita" Then
                    rowNuova("CodDistr") = r("DISTRIB")
                Else
                    rowNuova("CodDistr") = r("CodDistr")
                End If

                rowNuova("QtaOrd") = r(StrCampoQTA)
                rowNuova("QtaRic") = 0
                ' Links the new order to its reservation through the source row's Id.
                rowNuova("FKPrenotazione") = r("Id")
                rowNuova("DataIns") = DateAndTime.Now
                rowNuova("DataMod") = DateAndTime.Now
                rowNuova("ANNO") = DateAndTime.Now.Year
                rowNuova("DataOrd") = DateAndTime.Now
                rowNuova("DataRic") = Convert.DBNull

                ' Branches on the reservation state: 100, 110, 101 and 111 first look for an
                ' existing order, 0 and 15 order directly, and 10 gets the deposit statuses. Any
                ' other state still adds the row, with no FKStato or Stato set and no status
                ' change queued.
                Dim statoPrenotazione = r("FkStato")
                If statoPrenotazione = 100 Or statoPrenotazione = 110 Or statoPrenotazione = 101 Or statoPrenotazione = 111 Then
                    ' Metto l'ordina le righe che sono aenora da Ordinare Ordianto Parziale e da Ricevere (Le ultime due dovrenbbero essere 'impossibili
                    Dim objOrdine As New Database.Mapping.TBL_ORDINI
                    objOrdine.FkPrenotazine = r("id")
                    objOrdine.Isbn = r("ISBN").ToString
                    ' Looks for an order already linked to this reservation with the same ISBN.
                    Dim dtOrdine As DataTable = objOrdine._GetRecord_AsDataTable(objOrdine, PublicVariabili._pErrore, False)
                    ' With no existing order, a full order (QUANTITA equal to QtaDaOrdinare) gives
                    ' order state 50 and reservation 100. Otherwise it gives 51 and 101. Example:
                    ' QUANTITA 5 and QtaDaOrdinare 2 give 51 and "Ordinato Parziale".
                    If dtOrdine Is Nothing OrElse dtOrdine.Rows.Count = 0 Then
                        indexAggiotnamento = indexAggiotnamento + 1
                        ReDim Preserve _Aggiorna(indexAggiotnamento - 1)
                        _Aggiorna(indexAggiotnamento - 1).IdPrenotazione = r("id")
                        _Aggiorna(indexAggiotnamento - 1).DataOrdine = DateAndTime.Now
                        ' If either column is missing or cannot be compared, the full-order states
                        ' 50 and 100 are used.
                        Try

                            If r("QUANTITA") = r("QtaDaOrdinare") Then
                                rowNuova("FKStato") = 50 ' Da Prenotazione
                                rowNuova("Stato") = "Ordine Da Prenotazione"
                                _Aggiorna(indexAggiotnamento - 1).IdStato = 100
                                _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato"
                            Else
                                rowNuova("FKStato") = 51 ' Da Prenotazione Parziale
                                rowNuova("Stato") = "Ordine Da Prenotazione Parziale"
                                _Aggiorna(indexAggiotnamento - 1).IdStato = 101
                                _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato Parziale"
                            End If
                        Catch ex As Exception
                            rowNuova("FKStato") = 50 ' Da Prenotazione
                            rowNuova("Stato") = "Ordine Da Prenotazione"
                            _Aggiorna(indexAggiotnamento - 1).IdStato = 100
                            _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato"
                        End Try

                    Else
                        ' Controllo se l'ordine è già stato stampato ( e quindi il cliente diffida) 
                        If dtOrdine.Rows(0).Item("IsStampato") = False Then
                            ' An existing unprinted order is replaced: the new row is inserted and
                            ' the old order is queued for deletion. A printed order leaves okSalva
                            ' False, so no row is added and no status change is queued.
                            indexAggiotnamento = indexAggiotnamento + 1
                            ReDim Preserve _Aggiorna(indexAggiotnamento - 1)
                            _Aggiorna(indexAggiotnamento - 1).IdPrenotazione = r("id")
                            _Aggiorna(indexAggiotnamento - 1).DataOrdine = DateAndTime.Now

                            objOrdine = New Database.Mapping.TBL_ORDINI
                            objOrdine.ID = dtOrdine.Rows(0)("id")
                            ' The old order is deleted only after the bulk insert of its
                            ' replacement succeeds.
                            _OrdiniDaCancellare.Add(objOrdine)
                            Try
                                ' This branch compares QUANTITA with the probed quantity column
                                ' rather than with QtaDaOrdinare.
                                If r("QUANTITA") = r(StrCampoQTA) Then
                                    rowNuova("FKStato") = 50 ' Da Prenotazione
                                    rowNuova("Stato") = "Ordine Da Prenotazione"
                                    _Aggiorna(indexAggiotnamento - 1).IdStato = 100
                                    _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato"
                                Else
                                    rowNuova("FKStato") = 51 ' Da Prenotazione Parziale
                                    rowNuova("Stato") = "Ordine Da Prenotazione Parziale"
                                    _Aggiorna(indexAggiotnamento - 1).IdStato = 101
                                    _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato Parziale"
                                End If
                            Catch ex As Exception
                                rowNuova("FKStato") = 50 ' Da Prenotazione
                                rowNuova("Stato") = "Ordine Da Prenotazione"
                                _Aggiorna(indexAggiotnamento - 1).IdStato = 100
                                _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato"
                            End Try

                        Else
                            okSalva = False
                        End If

                    End If


                ElseIf statoPrenotazione = 0 Or statoPrenotazione = 15 Then
                    ' States 0 and 15 skip the lookup for an existing order. A full order gives
                    ' state 50 for state 0 and restock state 100 for state 15, with reservation
                    ' 100 in both cases; a partial order gives 51 and 101.
                    indexAggiotnamento = indexAggiotnamento + 1
                    ReDim Preserve _Aggiorna(indexAggiotnamento - 1)
                    _Aggiorna(indexAggiotnamento - 1).IdPrenotazione = r("id")
                    _Aggiorna(indexAggiotnamento - 1).DataOrdine = DateAndTime.Now
                    If r("QUANTITA") = r("QtaDaOrdinare") Then
                        Select Case r("FkStato")

                            Case 0 ' Da Ordinare 
                                rowNuova("FKStato") = 50 ' Da Prenotazione
                                rowNuova("Stato") = "Ordine Da Prenotazione"
                            Case 15
                                rowNuova("FKStato") = 100 ' Da Riassortimento
                                rowNuova("Stato") = "Ordine Da Riassortimento"

                        End Select
                        _Aggiorna(indexAggiotnamento - 1).IdStato = 100
                        _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato"
                    Else
                        rowNuova("FKStato") = 51 ' Da Prenotazione Parziale
                        rowNuova("Stato") = "Ordine Da Prenotazione Parziale"
                        _Aggiorna(indexAggiotnamento - 1).IdStato = 101
                        _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato Parziale"

                    End If

                ElseIf statoPrenotazione = 10 Then
                    ' Ordine Caparrato 
                    indexAggiotnamento = indexAggiotnamento + 1
                    ' A reservation with a deposit splits the same way, but the reservation gets
                    ' 110 for a full order or 111 for a partial one.
                    ReDim Preserve _Aggiorna(indexAggiotnamento - 1)
                    _Aggiorna(indexAggiotnamento - 1).IdPrenotazione = r("id")
                    _Aggiorna(indexAggiotnamento - 1).DataOrdine = DateAndTime.Now
                    If r("QUANTITA") = r("QtaDaOrdinare") Then
                        rowNuova("FKStato") = 50 ' Da Prenotazione
                        rowNuova("Stato") = "Ordine Da Prenotazione"
                        _Aggiorna(indexAggiotnamento - 1).IdStato = 110 ' Ordinato Con Caparra 
                        _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato Con Caparra"
                    Else
                        rowNuova("FKStato") = 51 ' Da Prenotazione Parziale 
                        rowNuova("Stato") = "Ordine Da Prenotazione Parziale"
                        _Aggiorna(indexAggiotnamento - 1).IdStato = 111 ' Ordinato parziale Con Caparra 
                        _Aggiorna(indexAggiotnamento - 1).strStato = "Ordinato Parziale Con Caparra"
                    End If

                End If
                rowNuova("IdUser") = Utente.IdUtente
                If okSalva = True Then _dtTabellaInserimento.Rows.Add(rowNuova)
                okSalva = True
            End If

        Next

        System.Windows.Forms.Application.DoEvents()
        LblMessaggio.Text = "Creazione  Dati Ordine In Corso "
        ' Marks the new rows as Unchanged before they are handed to the bulk insert.
        _dtTabellaInserimento.AcceptChanges()

        ' Orders are inserted before any reservation status is changed. On an insert error no
        ' order is deleted and no reservation is updated.
        PublicVariabili._pErrore = ""
        _COrdini._InsertMassivo(_dtTabellaInserimento, PublicVariabili._pErrore)
        If PublicVariabili._pErrore <> "" Then
            MessageBox.Show(PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        For Each o In _OrdiniDaCancellare
            o._Cancella(o, False, PublicVariabili._pErrore)
        Next

        System.Windows.Forms.Application.DoEvents()
        LblMessaggio.Text = "Aggiornamento Dati Archivio Prentazioni"
        ' _Aggiorna stays Nothing when no row queued a change, for example when every quantity is
        ' zero or every matching order was already printed.
        If Not _Aggiorna Is Nothing Then
            For i As Integer = 0 To _Aggiorna.Length - 1
                System.Windows.Forms.Application.DoEvents()
                LblMessaggio.Text = "Aggiornamento Dati Archivio Prentazioni " & i + 1 & " di " & _Aggiorna.Length
                ' One status call per queued entry, in the order the source rows were read.
                _CPrenotazioni._ModificaStato(_Aggiorna(i).IdPrenotazione, _Aggiorna(i).IdStato, _Aggiorna(i).strStato, _Aggiorna(i).DataOrdine, PublicVariabili._pErrore)

            Next
        End If

        Me.Close()
        Me.Dispose()


    End Sub
    ''' <summary>
    ''' Applies grid rows whose isModificato flag is set: 1 adds a restock order and 2 updates the
    ''' order quantity. New rows are gathered in a local table built from the order schema and
    ''' inserted in one call at the end, after which the form closes.
    ''' </summary>
    Private Sub SalvataggioManutezione()


        Tstart.Enabled = False
        ' With no rows, the form is closed right away.
        If _dtRigheDaSalvare Is Nothing OrElse _dtRigheDaSalvare.Rows.Count = 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
       
        System.Windows.Forms.Application.DoEvents()
        LblMessaggio.Text = "Inizio Salvataggio di " & _dtRigheDaSalvare.Rows.Count & " Righe"
        Dim dtInserimento As New DataTable
        _COrdini._GetSchema(dtInserimento, PublicVariabili._pErrore)
        Dim indR As Integer = 1
        For Each r In _dtRigheDaSalvare.Rows
            PublicVariabili._pErrore = ""
            System.Windows.Forms.Application.DoEvents()
            ' The quantity for a new restock order comes from the grid row's QtaOrd.
            Dim qtaOrdinata As Integer = r("QtaOrd")


            LblMessaggio.Text = "Elaborazione Riga " & indR.ToString & " di " & _dtRigheDaSalvare.Rows.Count

            ' Loads the stored order for this row into _COrdini; InserisciOrdineManutenzione
            ' copies its fields.
            _COrdini = New Database.Mapping.TBL_ORDINI(r("id"), PublicVariabili._pErrore)

            ' A flag of 0 marks an unchanged row, which is skipped.
            If CInt(r("isModificato").ToString) > 0 Then
                Dim fk = _COrdini.FkPrenotazine
                ' With a linked reservation, flag 1 inserts and flag 2 updates. Without one, only
                ' flag 2 is applied: fk = 0 with flag 1 does nothing.
                If fk > 0 Then
                    Select Case CInt(r("isModificato").ToString)
                        Case 1
                            'Ordine nuovo
                            InserisciOrdineManutenzione(dtInserimento, qtaOrdinata)

                        Case 2
                            ModificaOrdineManutenzione(r)

                    End Select
                Else
                    If CInt(r("isModificato").ToString) = 2 Then
                        ModificaOrdineManutenzione(r)
                    End If

                End If
            End If
            indR = indR + 1
        Next
        ' Clears the shared string before the insert, so errors from earlier rows are dropped.
        PublicVariabili._pErrore = ""
        ' The bulk insert is skipped when no row asked for a new order.
        If Not dtInserimento Is Nothing AndAlso dtInserimento.Rows.Count > 0 Then
            _COrdini._InsertMassivo(dtInserimento, PublicVariabili._pErrore)

        End If
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Runs the routine for the stored job code. GENORDINI_RIASSORTIMENTO and unknown codes run
    ''' nothing on the tick.
    ''' </summary>
    Private Sub Tstart_Tick(sender As Object, e As System.EventArgs) Handles Tstart.Tick
     
        Select Case _TipoSalvataggio
            Case "GENORDINI"
                SalvataggioXLibro()

            Case "MANORDINI"
                SalvataggioManutezione()
            Case "GENORDINI_RIASSORTIMENTO"

            ' Deletes the selected orders, then closes.
            Case "ANNORDINI"
                AnnullaRecordOrdini()

            Case Else

        End Select

    End Sub

End Class
