' This part of the customer form validates a customer record before it is saved, and adds, edits
' and deletes the payment rows ("incassi") linked to the selected customer. It also moves through
' the customer grid from the toolbar, rearranges the layout when the detail panels open or close,
' and exports the customer list to Excel. The handlers share form state: StatoForm holds
' "INSERIMENTO", "MODIFICA", "LETTURA" or "RICERCA" and decides which checks and reactions run,
' and _InLoading silences the selection and panel handlers during bulk work. _IdIncasso holds the
' id of the payment being edited, or -1 for none. Data-layer calls report failures through the
' shared PublicVariabili._pErrore string, which is often cleared before a call and tested after
' it.
Imports dbutility
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture
Imports TenTec.Windows.iGridLib
Partial Public Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " Variabili "

#End Region

#Region " Controlli "

#End Region

#Region " Vincoli- Controllo Prima di scrivere sul DB"

    ''' <summary>
    ''' Returns False to stop the save, either when the name is empty or when the user answers No to
    ''' a duplicate warning; otherwise returns True. The record is passed ByRef because this method
    ''' may also assign CODCLI. Duplicate lookups pass a fresh ANACLI0F to GetRecord_AsDataTable as
    ''' its own filter, carrying only the fields to search on.
    ''' </summary>
    Private Function ControllaVincoli(ByRef Ianagrafica As ANACLI0F, ByVal StatoForm As String) As Boolean
        '*** Inserire Qui Tutti i coontrollo che vanno fatti sui campi "Bloccanti"
        Dim messaggio As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" + vbCrLf + _
                                  " Impossibile continuare!!!"

        ' NOME is read through Length directly, so it must not be Nothing at this point; an empty
        ' name blocks the save.
        If Ianagrafica.NOME.Length = 0 Then
            MessageBox.Show("Attenzione  " + _
                            vbCrLf + _
                            messaggio.Replace("XXX", "DENOMINAZIONE"), _
                            "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If Ianagrafica.NOME.Length = 0 Then
            MessageBox.Show("Attenzione  " + _
                           vbCrLf + _
                           messaggio.Replace("XXX", "Nome"), _
                           "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        ' The duplicate search runs only in insert mode; in any other state no lookup is made.
        If StatoForm = "INSERIMENTO" Then
            Dim Ianagrafica_Depo As New ANACLI0F

            ' Trim makes a whitespace-only fiscal code or VAT number count as empty. If either one
            ' has content, both are copied into the filter, and the name is not used.
            If Ianagrafica.CODFIS.Trim.Length > 0 OrElse Ianagrafica.PIVA.Trim.Length > 0 Then

                Ianagrafica_Depo.CODFIS = Ianagrafica.CODFIS
                Ianagrafica_Depo.PIVA = Ianagrafica.PIVA

                PublicVariabili._pErrore = ""
                Dim TDepo As DataTable = Ianagrafica_Depo.GetRecord_AsDataTable(Ianagrafica_Depo, PublicVariabili._pErrore, False)

                ' A Nothing table or zero rows means no warning. On a match the user may still go
                ' on: only a No answer blocks the save, and any other result continues.
                If TDepo IsNot Nothing AndAlso TDepo.Rows.Count > 0 Then
                    Dim Ris As DialogResult = BookMessageBox.ShowQuestion("Attenzione", "Attenzione <br/>" + _
                                                                            "Esistena un'altra Anagrafica con lo stesso Codice Fiscale e/o Partita Iva<br/>" + _
                                                                            "Si desidera continuare l'inserimento Dati ?", "", "")
                    If Ris = Windows.Forms.DialogResult.No Then Return False

                End If

            Else

                ' Used only when both fiscal code and VAT number are blank: the search then falls
                ' back to the exact name.
                Ianagrafica_Depo.NOME = Ianagrafica.NOME

                Dim TDepo As DataTable = Ianagrafica_Depo.GetRecord_AsDataTable(Ianagrafica_Depo, PublicVariabili._pErrore, False)

                If TDepo IsNot Nothing AndAlso TDepo.Rows.Count > 0 Then
                    Dim Ris As DialogResult = BookMessageBox.ShowQuestion("Attenzione", "Attenzione<br/> " + _
                                                                            "Esiste in archivio un'altra anagrafica con la stessa denominazione <b>" + Ianagrafica_Depo.NOME + "</b><br/> " + _
                                                                            "Si desidera continuare l'inserimento Dati ?", _
                                                                            "", "")
                    If Ris = Windows.Forms.DialogResult.No Then Return False
                End If

            End If

        End If

        ' A CODCLI of 0 means the record has no code yet, so it gets the highest existing code
        ' plus one. Example: a current maximum of 125 gives 126. If GetMaxCodiceCliente leaves
        ' IdRitornato at -1, the new code is 0.
        If Ianagrafica.CODCLI = 0 Then
            ' RITORNO L'ULTIMO CODICE CLIENTE
            Dim IdRitornato As Integer = -1
            GetMaxCodiceCliente(IdRitornato, PublicVariabili._pErrore)

            Ianagrafica.CODCLI = IdRitornato + 1
        End If

        Return True

    End Function

#End Region

#Region "Grid Incassi"

#Region "Operazioni su Incassi"

    ''' <summary>
    ''' Deletes the selected payment and then writes an offsetting movement into the daily cash
    ''' table, so the cash total drops by the deleted amount. Example: deleting a payment of 50
    ''' inserts one row with pzzounitario and Tot both set to -50.
    ''' </summary>
    Private Sub CancellaIncasso()

        If IGridincassi.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare la riga d'incasso che si intentende modificare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim Ris As DialogResult = MessageBox.Show("Sicuro di voler Cancellare l'incasso selezionato ", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If Ris = Windows.Forms.DialogResult.No Then Exit Sub

        Dim TIncassi As TBL_INCASSI

        ' The payment is loaded by the Id cell of the first selected row. This same object is read
        ' again after the delete, for its Incasso amount.
        TIncassi = New TBL_INCASSI(CInt(IGridincassi.SelectedRows(0).Cells("id").Value))
        PublicVariabili._pErrore = ""
        TIncassi._Cancellla(TIncassi, PublicVariabili._pErrore)
        ' On a delete error the method stops before writing the cash movement, so no offset is
        ' recorded for a payment that was not deleted.
        If PublicVariabili._pErrore <> "" Then
            MessageBox.Show(PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '******************************************************************************************************
        '*** Cancello Dati Di Servizio 

        ' NOTA BENE : LA CANCELLAZIONE NON SI DOVREBBE USARE PERCHE IL PROCEDIMENTO
        '               CORRETTO APPLICATO IN QUESTO PROGRAMMA DOVREBBE ESSSERE QUELLO
        '               DEL METTERE L'INCASSO A ZERO MA ESSENDO UN PROGRAMMA IN RILASCIO
        '               E NON POTENDO ANDARE A FARE MODIFICHE STRUTTURALI SU TUTTO IL PROGRAMMA
        '               LA SCELTA TEMPORANEA E STATA QUELLA DI CANCELLARE IL MOVIMENTO DEL
        '               PERIODO QUANDO SI CANCELLAVA L'INCASSO.
        '               TUTTO QUESTO MENTRE ALTROVE (SERVIZI) INVECE VENGO FATTO UN 
        '               UPDATE DELL'INCASSO A ZERO
        '***********************************************************************************************

        Dim CassaGiornaliera As New TBL_CASSAGIORNALIERA
        Dim TGiornaliera As New DataTable("Cassa")

        ' _GetSchema gives the empty table the cash table's columns, so NewRow has every field
        ' filled in below.
        CassaGiornaliera._GetSchema(TGiornaliera, PublicVariabili._pErrore)
        Dim Riga As DataRow
        Riga = TGiornaliera.NewRow

        Riga("ID") = 1

        ' Reads the first selected row of DgvClienti, so a customer row must be selected when this
        ' runs.
        Riga("IdRiferimento") = DgvClienti.SelectedRows(0).Cells("CodCli").Value
        Riga("TipoOperazione") = "PRENOTAZIONE"
        Riga("DataCassa") = Now
        Riga("Qta") = 1
        ' The negated amount is stored both as the unit price and as the total, because the
        ' quantity is 1.
        Riga("pzzounitario") = -TIncassi.Incasso
        Riga("Tot") = -TIncassi.Incasso
        Riga("Descrizione") = "CANCELLAZIONE CAPARRA"
        Riga("DettaglioDescrizione") = "cancellazione Incasso Per Prenotazione : " + DgvClienti.SelectedRows(0).Cells("Nome").Value.ToString.ToUpper
        Riga("TipoPagamento") = "CONTANTI"
        Riga("Anno") = Now.Year
        Riga("IdUser") = Utente.IdUtente

        TGiornaliera.Rows.Add(Riga)

        ' SALVO SU DB
        PublicVariabili._pErrore = ""
        CassaGiornaliera._InserisciMassivo(TGiornaliera, PublicVariabili._pErrore)

        ' Clears the edit id, re-enables the payment grid and calls SelezionaRiga(0), as the other
        ' handlers do after the data changes.
        _IdIncasso = -1
        IGridincassi.Enabled = True
        SelezionaRiga(0)

    End Sub

    ''' <summary>
    ''' Opens the insert/edit panel for a new payment and locks the toolbar and both grids until the
    ''' panel is closed by Button_Negativo_Click. _IdIncasso = -1 marks the panel as an insert, not
    ''' an edit.
    ''' </summary>
    Private Sub InserisciIncasso()

        Label_Titolo_Incassi.Text = "INCASSI - INS."

        PublicVariabili._pErrore = ""

        Panel_OperazioniINSMOD.Visible = True

        Dim Tpren As New TBL_PRENOTAZIONI
        With Tpren
            .CodCli = CInt(DgvClienti.SelectedRows(0).Cells("CODCLI").Value)

            ' The WHERE text is built by concatenating the code, which is safe to do only because
            ' CodCli was just converted with CInt. With TOP 1 and no ORDER BY, if the customer has
            ' several bookings the id shown is whichever row the database returns first.
            Dim TresPrenotazione As DataTable = ._GetParametrico(" TOP 1 Id", "CodCli =" & CStr(.CodCli), PublicVariabili._pErrore)
            ' Exactly one row means a booking was found. A Nothing table or an empty result shows
            ' "-".
            If TresPrenotazione IsNot Nothing AndAlso TresPrenotazione.Rows.Count = 1 Then
                lblPren.Text = CStr(TresPrenotazione.Rows(0)("id"))
            Else
                lblPren.Text = "-"
            End If
        End With

        ' The option to link the payment to bookings is offered only when inserting;
        ' ModificaIncasso hides it.
        Ck_AgganciaPrenotazioni.Visible = True

        Dins_Incasso.Value = 0
        dDataIncasso_Ins.Value = Now
        txtNoteIncasso.Text = ""

        ToolStrip.Enabled = False
        DgvClienti.Enabled = False
        IGridincassi.Enabled = False
        _IdIncasso = -1
        Dins_Incasso.Focus()

    End Sub

    ''' <summary>
    ''' Loads the selected payment into the same panel used for inserts. Storing its id in
    ''' _IdIncasso is what sets an edit apart from an insert, which leaves it at -1.
    ''' </summary>
    Private Sub ModificaIncasso()

        If IGridincassi.Rows.Count = 0 Then
            MessageBox.Show("Nessuna riga incasso Presente. Impossibile modificare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If IGridincassi.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare la riga di incasso che si desidera Modificare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The row is taken from the first selected payment row, which the guard above ensures
        ' exists.
        _IdIncasso = CInt(IGridincassi.SelectedRows(0).Cells("Id").Value)
        Label_Titolo_Incassi.Text = "INCASSI - MOD."

        PublicVariabili._pErrore = ""

        Panel_OperazioniINSMOD.Visible = True

        Dim TIncassi As TBL_INCASSI
        TIncassi = New TBL_INCASSI(_IdIncasso)
        With TIncassi
            ' Shows the booking key stored on the payment, not a fresh lookup as InserisciIncasso
            ' does.
            lblPren.Text = CStr(.FkPrenotazione)
        End With

        Ck_AgganciaPrenotazioni.Visible = False

        Dins_Incasso.Value = TIncassi.Incasso
        dDataIncasso_Ins.Value = TIncassi.DataIncasso
        txtNoteIncasso.Text = TIncassi.Note

        ToolStrip.Enabled = False
        DgvClienti.Enabled = False
        IGridincassi.Enabled = False
        Dins_Incasso.Focus()

    End Sub

#End Region

#Region "Eventi Griglia Incassi"

#End Region

#End Region

#Region "Inserimento Prenotazione"

    ''' <summary>
    ''' With no customer selected, this handler selects and makes current the first row and returns
    ''' without opening anything, so a second click is needed to open the booking form. With a
    ''' selection, SelezionaRiga(0) returns the customer code, which is passed to
    ''' FrmAddPrenotazione2 shown modally.
    ''' </summary>
    Private Sub tPrenotazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tPrenotazioni.Click

        If DgvClienti.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione Selezionare riga una dalla griglia", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DgvClienti.Focus()
            ' After the warning an empty grid gives nothing to select, so the handler stops here.
            If DgvClienti.Rows.Count = 0 Then Exit Sub
            DgvClienti.Rows(0).Selected = True
            DgvClienti.PerformAction(CType(6, iGActions))
            DgvClienti.PerformAction(CType(10, iGActions))
            DgvClienti.CurRow = DgvClienti.Rows(0)
        Else
            Dim CodiceCliente As Integer = SelezionaRiga(0)
            Dim nPrenotazioni As FrmAddPrenotazione2 = New FrmAddPrenotazione2(CodiceCliente)
            nPrenotazioni.ShowDialog()
        End If

    End Sub

#End Region

#Region "Subroutine"

    ''' <summary>
    ''' Cancel. When the form was opened for an external insert it is hidden, not closed, and
    ''' _CodiceInserito is set to -1 to signal that no code was inserted; otherwise the form returns
    ''' to normal mode and the current row is reloaded.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
        If FlagInserimentoEsterno = True Then
            Hide()
            _CodiceInserito = -1
        Else
            ModalitaNormale()
            SelezionaRiga(0)
        End If
    End Sub

#Region "Gestione Dati"

    ''' <summary>
    ''' Each of the four navigation handlers returns early on an empty grid, runs PerformAction(13),
    ''' then sets both CurRow and the row's Selected flag, so the current row and the selection
    ''' point to the same row.
    ''' </summary>
    Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
        '****  Test Se la Table Contiene Dati
        If DgvClienti.Rows.Count = 0 Then Exit Sub

        '**** Gestione Movimentazione Griglia
        DgvClienti.PerformAction(CType(13, iGActions))

        'Posizionamento Su Puntatore Corrente
        DgvClienti.CurRow = DgvClienti.Rows(0)

        'Settaggio Selezione Della Prima Riga
        DgvClienti.Rows(0).Selected = True
    End Sub

    ''' <summary>
    ''' The guard here tests CurCell rather than CurRow as TSucc_Click does; with no current cell
    ''' the first row is used.
    ''' </summary>
    Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
        Dim PuntatoreRigaAttuale As Integer
        Dim index As Integer

        '****  Test Se la Table Contiene Dati
        If DgvClienti.Rows.Count = 0 Then Exit Sub

        '**** Gestione Movimentazione Griglia
        DgvClienti.PerformAction(CType(13, iGActions))

        'Posizionamento Su Puntatore Corrente
        If DgvClienti.CurCell Is Nothing Then
            DgvClienti.CurRow = DgvClienti.Rows(0)

            'Settaggio Selezione Della Prima Riga
            DgvClienti.Rows(0).Selected = True

        Else
            'Recupero Indice Di Riga Attuale
            PuntatoreRigaAttuale = DgvClienti.CurRow.Index

            'Posizionamento Su Riga Precedente
            index = PuntatoreRigaAttuale - 1
            'Settaggio Selezione Della Precedente Riga

            Try

                ' Moves one row back from the current index. If either assignment throws, the
                ' exception is swallowed and nothing else happens.
                DgvClienti.CurRow = DgvClienti.Rows(index)

                DgvClienti.Rows(index).Selected = True
            Catch ex As Exception

            End Try


        End If
    End Sub

    Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click
        Dim PuntatoreRigaAttuale As Integer
        Dim index As Integer

        '****  Test Se la Table Contiene Dati
        If DgvClienti.Rows.Count = 0 Then Exit Sub

        '**** Gestione Movimentazione Griglia
        DgvClienti.PerformAction(CType(13, iGActions))


        'Posizionamento Su Puntatore Corrente
        If DgvClienti.CurRow Is Nothing Then
            ' With no current row, navigation starts from the first row instead of moving forward.
            DgvClienti.CurRow = DgvClienti.Rows(0)
            'Settaggio Selezione Della Prima Riga
            DgvClienti.Rows(0).Selected = True
        Else
            'Recupero Indice Di Riga Attuale
            PuntatoreRigaAttuale = DgvClienti.CurRow.Index

            'Posizionamento Su Riga Successiva
            index = PuntatoreRigaAttuale + 1

            ' Example: on the last of 10 rows the index becomes 10. If either assignment throws,
            ' the exception is swallowed and nothing else happens.
            Try
                DgvClienti.CurRow = DgvClienti.Rows(index)
                'Settaggio Selezione Della Successiva Riga
                DgvClienti.Rows(index).Selected = True
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
        Dim index As Integer

        '****  Test Se la Table Contiene Dati
        If DgvClienti.Rows.Count = 0 Then Exit Sub

        '**** Gestione Movimentazione Griglia
        DgvClienti.PerformAction(CType(13, iGActions))

        'Posizionamento Su Puntatore Corrente
        index = DgvClienti.Rows.Count - 1
        ' The empty-grid guard ensures Count - 1 is at least 0, so this index always exists.
        DgvClienti.CurRow = DgvClienti.Rows(index)
        'Settaggio Selezione Dell'Ultima Riga
        DgvClienti.Rows(index).Selected = True

    End Sub

    ''' <summary>
    ''' StatoForm is set before ModalitaInserisci, and ControllaVincoli compares the state string
    ''' against "INSERIMENTO" to run its duplicate checks.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        UAnagraficaCli.SetFocusControl()
    End Sub

    ''' <summary>
    ''' Cascading delete. It finds the bookings of the customer, asks for confirmation only when
    ''' there are some, deletes them one by one, then deletes the customer, reloads the full
    ''' customer table and rebinds the grid.
    ''' </summary>
    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click
        Dim Cliente As String = String.Empty

        If DgvClienti.SelectedRows.Count = 0 Then
            MessageBox.Show("Attenzione" + vbCrLf + "Selezionare il Cliente che si intende cancellare", "Attenzione", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' The code is read from the detail text box, not from the grid row; CInt below raises an
        ' exception if that text is empty or not numeric.
        Cliente = UAnagraficaCli.TxtCodice.Text.Trim


        ' CONTROLLO SE IL CLIENTE E LEGATO AD ALTRE TABLE IN CUI BISOGNA PRIMA
        ' CANCELLARE I RECORD

        ' CANCELLO TUTTE LE PRENOTAZIONI CHE HANNO PUNTATO AL RECORD CHE VOGLIO CANCELLARE
        Dim TPreno As New TBL_PRENOTAZIONI
        TPreno.CodCli = CInt(Cliente)

        ' Answering No to the prompt below exits before anything has been deleted.
        Dim TresPrenotazione As DataTable = TPreno._GetElencoPrenotazioni_asDataTable(TPreno, PublicVariabili._pErrore, False, False, Nothing)
        If TresPrenotazione IsNot Nothing AndAlso TresPrenotazione.Rows.Count > 0 Then
            Dim Ris As DialogResult = MessageBox.Show("Attenzione!!!" + _
                                                      vbCrLf + "Esistono " & TresPrenotazione.Rows.Count & " Prenotazioni Legate al Cliente " + _
                                                      UAnagraficaCli.TxtDenominazione.Text + _
                                                      vbCrLf + "Si intende Procedere Ugualmente con la cancellazione ?", _
                                                      "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Ris = Windows.Forms.DialogResult.No Then Exit Sub
            ' The same TPreno object is reused, with only id changing on each pass; an error in
            ' one delete overwrites _pErrore and the loop goes on.
            For i As Integer = 0 To TresPrenotazione.Rows.Count - 1
                TPreno.id = CInt(TresPrenotazione.Rows(i)("ID"))
                TPreno._Cancella(TPreno, PublicVariabili._pErrore)
            Next
        End If

        ' POI CANCELLO IL RECORD RICHIESTO
        Dim Ianagrafica As New ANACLI0F

        Ianagrafica.CODCLI = CInt(Cliente)

        ' The customer is deleted whether or not any bookings were found.
        Ianagrafica._Cancella(Ianagrafica, False, PublicVariabili._pErrore, False)

        '*** Ricarico i dati
        TAnagrafica = ObjClienti.GetRecord_AsDataTable(ObjClienti, PublicVariabili._pErrore, False)
        ' The view is rebuilt from the freshly loaded table before ConnettiDataGrid is called.
        DataViewAnagrafica_CLI = TAnagrafica.DefaultView

        ConnettiDataGrid()
    End Sub

    ''' <summary>
    ''' Same sequence as DgvClienti_DoubleClick and T_Modifica_Click: set the state to MODIFICA,
    ''' switch the form to editing, then move the focus into the detail control.
    ''' </summary>
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UAnagraficaCli.SetFocusControl()
    End Sub

    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        ' DoEvents lets the wait label paint before the save starts; it is hidden again on both
        ' the failure path and the success path.
        lblWait.Visible = True
        Application.DoEvents()

        ' When SalvaAnagrafica fails the form stays in its current editing state, so the user can
        ' correct the data and save again.
        If SalvaAnagrafica() = False Then
            lblWait.Visible = False
            Application.DoEvents()

            Exit Sub
        End If

        ' When the detail panel was expanded, collapsing it raises ExpDettaglio_ExpandedChanged,
        ' which moves the grid back to its upper layout.
        ExpDettaglio.Expanded = False
        CaricaSubTotali()

        ConnettiDataGrid()
        ' The reload clears the selection: the saved customer's row is selected again by its code.
        For Each r As iGRow In DgvClienti.Rows
            If r.Cells("CODCLI").Value.ToString = UAnagraficaCli.GetCodice Then r.Selected = True
        Next
        ' The count comes from the rebound grid rows, so it reflects the saved data.
        LabelXGrid.Text = "Anagrafica Enti Presenti : " & DgvClienti.Rows.Count

        ' Only a successful save brings the form back to read mode.
        StatoForm = "LETTURA"
        ModalitaNormale()

        lblWait.Visible = False
        Application.DoEvents()

    End Sub

    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        Dispose()
        Me.Close()
    End Sub


    Private Sub T_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

#End Region

#Region "Gestione Griglie"

#Region "Gestione Griglia"

    Private Sub DgvClienti_ColHdrClick(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGColHdrClickEventArgs) Handles DgvClienti.ColHdrClick

        ' Only a click whose e.ColIndex is -1 is handled; clicks on real column headers return at
        ' once. If every row is already selected action 13 is run, otherwise action 12.
        If e.ColIndex <> -1 Then Exit Sub

        If DgvClienti.Rows.Count > 0 Then
            If DgvClienti.SelectedRows.Count = 0 Then
                DgvClienti.PerformAction(CType(12, iGActions))

            ElseIf DgvClienti.SelectedRows.Count = DgvClienti.Rows.Count Then
                DgvClienti.PerformAction(CType(13, iGActions))
            Else
                DgvClienti.PerformAction(CType(12, iGActions))
            End If
        End If

    End Sub

    Private Sub DgvClienti_SelectionChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvClienti.SelectionChanged
        ' Selection changes are ignored during bulk loading and while searching; otherwise every
        ' change reloads the details through SelezionaRiga(0).
        If _InLoading = True Then Exit Sub

        If StatoForm = "RICERCA" Then Exit Sub
        SelezionaRiga(0)
    End Sub


    Private Sub DgvClienti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvClienti.DoubleClick
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UAnagraficaCli.SetFocusControl()

    End Sub

#End Region


#Region "Gestione Griglie - eventi"


    ''' <summary>
    ''' The edit and delete buttons need a selected payment row, while the context-menu edit and
    ''' delete items are enabled whenever the grid has any rows. All four are disabled on an empty
    ''' grid.
    ''' </summary>
    Private Sub IGridincassi_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridincassi.SelectionChanged

        If IGridincassi.Rows.Count > 0 Then

            If IGridincassi.SelectedRows.Count > 0 Then
                CmdCancellaIncasso.Enabled = True
                CmdModIncasso.Enabled = True
                T_ModificaAssociazineServizio.Enabled = True
                T_CancellaAssociazioneServizio.Enabled = True
            Else
                T_ModificaAssociazineServizio.Enabled = True
                T_CancellaAssociazioneServizio.Enabled = True
                CmdCancellaIncasso.Enabled = False
                CmdModIncasso.Enabled = False
            End If
        Else
            T_ModificaAssociazineServizio.Enabled = False
            T_CancellaAssociazioneServizio.Enabled = False
            CmdCancellaIncasso.Enabled = False
            CmdModIncasso.Enabled = False
        End If

    End Sub

#End Region

#End Region

#End Region

#Region "Eventi Maschere "

#Region "Maschera Principale"

    ''' <summary>
    ''' The label turns green when checked and maroon when not; the two Cedola checkboxes below
    ''' follow the same rule.
    ''' </summary>
    Private Sub CkCopertina_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkCopertina.CheckedChanged
        If CkCopertina.Checked Then
            CkCopertina.TextColor = Color.Green
        Else
            CkCopertina.TextColor = Color.Maroon
        End If
    End Sub

    Private Sub CkCedola1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkCedola1.CheckedChanged
        If CkCedola1.Checked Then
            CkCedola1.TextColor = Color.Green
        Else
            CkCedola1.TextColor = Color.Maroon
        End If
    End Sub

    Private Sub CkCedola2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkCedola2.CheckedChanged
        If CkCedola2.Checked Then
            CkCedola2.TextColor = Color.Green
        Else
            CkCedola2.TextColor = Color.Maroon
        End If
    End Sub

    ''' <summary>
    ''' Only a positive deposit shows green; zero or a negative value shows navy.
    ''' </summary>
    Private Sub dCaparra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dCaparra.ValueChanged
        If dCaparra.Value > 0 Then
            dCaparra.ForeColor = Color.DarkGreen
        Else
            dCaparra.ForeColor = Color.Navy
        End If
    End Sub

    ''' <summary>
    ''' Switches between two fixed layouts. With the detail collapsed, the grid label and line go to
    ''' y 208 and the grid to y 236; with it expanded they go to y 438 and 466, 230 pixels lower.
    ''' The payment panel and the grid grow or shrink by AltezzaDEttaglio in step with this, so each
    ''' collapse must be paired with an expand, or the heights drift.
    ''' </summary>
    Private Sub ExpDettaglio_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpDettaglio.ExpandedChanged

        ' *** Impostazione punto utile per spostare il pannello laterale 
        '      delle prenotazioni.

        '*** QUESTA PARTE VA AD AUMENTARE LE DIMENSIONI DELLA GRIGLIA
        '*** LA TECNICA CONSISTE IN UN PANNELLO PADRE (ExpDettaglio) DENTRO IL QUALE METTO IL PANNEL FIGLIO CHE 
        '*** INGLOBA SIA IL GRIDPANEL DELLA GRIGLIA E IL PANNELLO DELL'ESPANDI RISTRINGI DELL'INCASSO.
        '*** IN QUESTO MODO SE ESPANDO IL DETTAGLIO ANDANDO A MODIFICARE LA DIMENSIONE DEL PANNELLO
        '*** INTERNO MI CAMBIAU ANCHE LA DIMENSIONE DEL PANNELLO MADRE E QUINDI ESPANDO LA GRIGLIA. 

        '*** E' UNA TECNICA DI OTTIMIZZAZIONE E AUTOMATIZZAZIONE DEI COMANDI PER L'ESPANSIONE DELLA GRIGLIA
        '*** ALTRIMENTI SCRIVENDO I COMANDI SU TUTTE LE TOOLBAR CI SAN VOLUTI 3 GIORNI

        ' *** 2 PUNTI CARDINE DELLA COSTRUZIONE
        '     1) L'EXPANDABLE DELL'INCASSO DFEVE ESSERE IMPOSTO COME DEFAULT SEMPRE TRUE.
        '     2) COMPRESIONE DEL PANNELLO ESTREMO DESTRO (Exp_DatiIncasso.Expanded = False) HIDDEN

        Dim punto As Point = Nothing
        punto = New Drawing.Point



        ' Forces the payment panel open first. Unless _InLoading is set, this raises
        ' Exp_DatiIncasso_ExpandedChanged, which adjusts the grid width before the positions below
        ' are set.
        If Not Exp_DatiIncasso.Expanded Then

            Exp_DatiIncasso.Expanded = True
        End If

        If Not ExpDettaglio.Expanded Then
            punto.X = 0 ' GRID PANEL (ASCISSA : 0)
            punto.Y = 208 ' GRID PANEL (ORDINATA : 208)
            LabelXGrid.Location = punto

            punto.X = 335
            punto.Y = 208
            Line_Griglia.Location = punto

            punto.X = xExp_DatiIncasso
            punto.Y = yExp_DatiIncasso
            Exp_DatiIncasso.Location = punto
            Exp_DatiIncasso.Height += AltezzaDEttaglio

            punto.X = 0
            punto.Y = 236
            DgvClienti.Location = punto
            DgvClienti.Height += AltezzaDEttaglio



        Else
            ' X is still 0 here, from the new Point, so the label stays at the left edge.
            punto.Y = 438
            LabelXGrid.Location = punto

            punto.X = 335
            punto.Y = 438
            Line_Griglia.Location = punto

            punto.X = xExp_DatiIncasso
            punto.Y = yExp_DatiIncasso + AltezzaDEttaglio
            Exp_DatiIncasso.Location = punto
            Exp_DatiIncasso.Height -= AltezzaDEttaglio

            punto.X = 0
            punto.Y = 466
            DgvClienti.Location = punto
            DgvClienti.Height -= AltezzaDEttaglio

        End If

        ' The detail panel's width follows the form width, minus 7 pixels, on every change.
        ExpDettaglio.Width = Me.Width - 7

    End Sub

    ''' <summary>
    ''' Opening the payment panel narrows the grid by LarghezzaExp_DatiIncasso - 40 and closing it
    ''' widens the grid by the same amount; the height is unchanged. Example: with a width of 1000
    ''' and LarghezzaExp_DatiIncasso of 300, opening gives 740 and closing restores 1000.
    ''' </summary>
    Private Sub Exp_DatiIncasso_ExpandedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles Exp_DatiIncasso.ExpandedChanged

        If _InLoading Then Exit Sub

        Dim Size As Size = Nothing
        Size = New Drawing.Size

        If Exp_DatiIncasso.Expanded Then

            Size.Height = DgvClienti.Height
            Size.Width = DgvClienti.Width - LarghezzaExp_DatiIncasso + 40
            DgvClienti.Size = Size
        Else

            Size.Height = DgvClienti.Height
            Size.Width = DgvClienti.Width + LarghezzaExp_DatiIncasso - 40
            DgvClienti.Size = Size

        End If
    End Sub


#End Region

#Region "Maschera Incassi"

    ''' <summary>
    ''' The three payment buttons and the three context-menu items below call the same routines, so
    ''' both paths behave the same.
    ''' </summary>
    Private Sub CmdAddIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddIncasso.Click
        InserisciIncasso()
    End Sub

    Private Sub CmdModIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModIncasso.Click
        ModificaIncasso()
    End Sub

    Private Sub CmdCancellaIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaIncasso.Click
        CancellaIncasso()
    End Sub

#End Region

#Region "Eventi Maschera"

    Private Sub T_Modifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Modifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UAnagraficaCli.SetFocusControl()

    End Sub

    Private Sub TEsportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsportaExcel.Click

        ' _InLoading is raised so that the selection change from PerformAction(12) does not reload
        ' the details through DgvClienti_SelectionChanged1; it is lowered again once the export
        ' ends.
        Me._InLoading = True

        Dim tExcel As New SupportManage.Excel.Export.CExportExcel

        DgvClienti.PerformAction(CType(12, iGActions))
        Me.Cursor = Cursors.WaitCursor

        ' CREO IL DATATABLE 

        Dim TonExcel As DataTable = DataViewAnagrafica_CLI.ToTable

        ' ToTable copies the rows currently in the view, in view order, so the layout changes for
        ' Excel do not touch the bound table.
        ModificaLayoutDataTableExcel(TonExcel)
        tExcel.Sorgente = TonExcel

        Try
            ' An export failure is shown with the full exception text, and the cursor and the flag
            ' are still restored afterwards.
            tExcel.SaveToExcel()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'esportazione!" + vbCrLf + ex.ToString, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        Me.Cursor = Cursors.Arrow
        Me._InLoading = False

    End Sub

#End Region

#Region "Eventi Menù Contestuale"

    Private Sub T_InserisciNuovoServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_InserisciNuovoServizio.Click
        InserisciIncasso()
    End Sub

    Private Sub T_ModificaAssociazineServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ModificaAssociazineServizio.Click
        ModificaIncasso()
    End Sub

    Private Sub T_CancellaAssociazioneServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CancellaAssociazioneServizio.Click
        CancellaIncasso()
    End Sub


#End Region

#Region "Eventi Click Pulsanti"

    ''' <summary>
    ''' Closes the payment panel and unlocks the toolbar and both grids. Confirmation is asked only
    ''' when the amount is positive; a zero or negative amount closes the panel without asking.
    ''' </summary>
    Private Sub Button_Negativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Negativo.Click
        If Dins_Incasso.Value > 0 Then
            Dim Ris As DialogResult = MessageBox.Show("Attenzione " + vbCrLf + "Si sta chiudendo la maschera di inserimento incasso senza salvare." + vbCrLf + _
                                                     "i dati inseriti/modificati andranno persi" + vbCrLf + _
                                                     "Continuare ?", "Uscire?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If Ris = Windows.Forms.DialogResult.No Then Exit Sub
        End If

        Panel_OperazioniINSMOD.Visible = False
        ToolStrip.Enabled = True
        DgvClienti.Enabled = True
        IGridincassi.Enabled = True
        ' Resets the edit id so the next panel opening starts out as an insert.
        _IdIncasso = -1
    End Sub

#End Region


#End Region

End Class
