' Loads customer records of type Cliente into TAnagrafica (CaricaClienti), adds per-customer
' booking totals and publishes its DefaultView in DataViewAnagrafica_CLI (CaricaSubTotali), and
' binds that view to DgvClienti (ConnettiDataGrid). Picking a customer rereads it from the
' database into four user controls, some checkboxes and a payments grid. ModalitaNormale,
' ModalitaInserisci and SalvaAnagrafica move the panel between browsing, inserting and editing.
' SalvaAnagrafica branches on the shared StatoForm field, so that field must hold INSERIMENTO or
' MODIFICA when saving. A separate routine trims a table to the columns kept for spreadsheet
' export.
Imports dbutility.CalriRia.Database.Mapping
Imports TenTec.Windows.iGridLib
Imports System.Windows.Forms
Partial Public Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reduces a customer table for spreadsheet export to a fixed set of columns, renaming known
    ''' captions in place and dropping every other column. Matching uses the trimmed, upper-cased
    ''' caption, so "nome " and "NOME" both become Nominativo.
    ''' </summary>
    Private Sub ModificaLayoutDataTableExcel(ByRef idT As DataTable)
        For Each ic As DataColumn In idT.Columns
            Select Case ic.Caption.ToString.Trim.ToUpper
                Case "NOMINATIVO", "TELEFONO", "INDIRIZZO"
                    ' Captions already in final form are left alone, which lets a restarted scan
                    ' pass over the Nominativo, Telefono and Indirizzo columns renamed on an
                    ' earlier pass.
                    Continue For
                Case "NOME"
                    ic.Caption = "Nominativo"
                Case "TEL"
                    ic.Caption = "Telefono"
                Case "INDI"
                    ic.Caption = "Indirizzo"
                Case "COMUNE"
                    ic.Caption = "Comune"
                Case "COPERTINALIBRI"
                    ic.Caption = "CopertinaLibri"
                Case "PRENOTATI"
                    ic.Caption = "Tot. Prenotati"
                Case "ORDINATI"
                    ic.Caption = "Tot. Ordinati"
                Case "RICEVUTI"
                    ic.Caption = "Tot. Ricevuti"
                Case "CONSEGNATI"
                    ic.Caption = "Tot. Consegnati"
                ' Removing a column while For Each enumerates the collection invalidates the
                ' enumerator, so after each removal the method calls itself to rescan from the
                ' start and then returns. A table with n unwanted columns goes n+1 calls deep.
                Case Else
                    idT.Columns.Remove(ic)
                    ModificaLayoutDataTableExcel(idT)
                    Return
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Binds DgvClienti to the shared DataViewAnagrafica_CLI and applies the grid layout. It can
    ''' run repeatedly; SalvaAnagrafica calls it after every save.
    ''' </summary>
    Private Sub ConnettiDataGrid()

        DgvClienti.FillWithData(Me.DataViewAnagrafica_CLI)
            If Not DataViewAnagrafica_CLI Is Nothing Then
                Me.ModificaLayoutDataGrid()
                ' FlagControlloScroll limits the custom scroll-bar buttons to the first binding;
                ' without it each rebind would append four more buttons.
                If Me.FlagControlloScroll = False Then
                With DgvClienti.VScrollBar
                    .Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always

                    With .CustomButtons
                            .Add(iGScrollBarCustBtnAlign.Left, TenTec.Windows.iGridLib.iGActions.ScrollFirst, "Vai Alla Prima Riga")
                            .Add(iGScrollBarCustBtnAlign.Right, TenTec.Windows.iGridLib.iGActions.ScrollLast, "Vai All'ultima Riga")
                            .Add(iGScrollBarCustBtnAlign.Right, TenTec.Windows.iGridLib.iGActions.GroupCollapseAll, "Chiudi Tutte le righe")
                            .Add(iGScrollBarCustBtnAlign.Right, TenTec.Windows.iGridLib.iGActions.GroupExpandAll, "Espandi Tutte le righe")
                        End With
                    End With
                    Me.FlagControlloScroll = True
                End If
            End If
    End Sub

    ''' <summary>
    ''' Restricts the shared ObjClienti query to records of type Cliente and loads them into
    ''' TAnagrafica; errors go to PublicVariabili._pErrore rather than being thrown. CaricaSubTotali
    ''' needs TAnagrafica loaded first.
    ''' </summary>
    Private Sub CaricaClienti()
        ObjClienti.TIPO = Strutture.TCliente.Cliente
        TAnagrafica = ObjClienti.GetRecord_AsDataTable(ObjClienti, PublicVariabili._pErrore, False)
    End Sub
    ''' <summary>
    ''' Adds four Double total columns defaulting to 0 to TAnagrafica, fills them per customer, then
    ''' publishes TAnagrafica.DefaultView as the view the grid binds to.
    ''' </summary>
    Private Sub CaricaSubTotali()
        Dim dc As New DataColumn("Prenotati", Type.GetType("System.Double"))
        dc.DefaultValue = 0.0
        Dim dc1 As New DataColumn("Ordinati", Type.GetType("System.Double"))
        dc1.DefaultValue = 0.0
        Dim dc2 As New DataColumn("Ricevuti", Type.GetType("System.Double"))
        dc2.DefaultValue = 0.0
        Dim dc3 As New DataColumn("Consegnati", Type.GetType("System.Double"))
        dc3.DefaultValue = 0.0
        ' Each Add has its own Try, so a column already present from an earlier call is skipped
        ' without stopping the remaining columns from being added.
        Try
            TAnagrafica.Columns.Add(dc)

        Catch ex As Exception

        End Try
        Try
            TAnagrafica.Columns.Add(dc1)
        Catch ex As Exception

        End Try
        Try
            TAnagrafica.Columns.Add(dc2)
        Catch ex As Exception

        End Try
        Try
            TAnagrafica.Columns.Add(dc3)
        Catch ex As Exception

        End Try
        Dim objP As New TBL_PRENOTAZIONI
        If Not TAnagrafica Is Nothing AndAlso TAnagrafica.Rows.Count > 0 Then
            Dim sPrenotati As Double = 0
            Dim sOrdinati As Double = 0
            Dim sRicevuti As Double = 0
            Dim sConsegnati As Double = 0
            ' Four aggregate queries run per customer, so a list of 200 customers issues 800
            ' queries.
            For i = 0 To TAnagrafica.Rows.Count - 1
                Dim CodiceCli As Integer = TAnagrafica.Rows(i)("CodCLi")
                ' Each query sums Totale of the customer's bookings for one Fkstato value; for
                ' customer 15 and the Ordinati column the filter is "CodcLi=15 And Fkstato=100".
                ' isnull turns an empty set into 0, so customers without bookings show 0 rather
                ' than DBNull.
                Dim idT As DataTable = objP._GetParametrico(" isnull(Sum(Totale),0) TotP", "CodcLi=" & CodiceCli & " And Fkstato=" & 0, PublicVariabili._pErrore)
                If Not idT Is Nothing AndAlso idT.Rows.Count > 0 Then
                    ' The sum is written as a string; the Double column converts it back on
                    ' assignment.
                    TAnagrafica.Rows(i)("Prenotati") = idT.Rows(0).Item(0).ToString
                End If
                idT = objP._GetParametrico(" isnull(Sum(Totale),0) TotP", "CodcLi=" & CodiceCli & " And Fkstato=" & 100, PublicVariabili._pErrore)
                If Not idT Is Nothing AndAlso idT.Rows.Count > 0 Then
                    TAnagrafica.Rows(i)("Ordinati") = idT.Rows(0).Item(0).ToString
                End If
                idT = objP._GetParametrico(" isnull(Sum(Totale),0) TotP", "CodcLi=" & CodiceCli & " And Fkstato=" & 200, PublicVariabili._pErrore)
                If Not idT Is Nothing AndAlso idT.Rows.Count > 0 Then
                    TAnagrafica.Rows(i)("Ricevuti") = idT.Rows(0).Item(0).ToString
                End If
                idT = objP._GetParametrico(" isnull(Sum(Totale),0) TotP", "CodcLi=" & CodiceCli & " And Fkstato=" & 500, PublicVariabili._pErrore)
                If Not idT Is Nothing AndAlso idT.Rows.Count > 0 Then
                    TAnagrafica.Rows(i)("Consegnati") = idT.Rows(0).Item(0).ToString
                End If

            Next
        End If
        DataViewAnagrafica_CLI = TAnagrafica.DefaultView
    End Sub
    ''' <summary>
    ''' Loads the chosen customer into the detail panel and returns its code. With no argument the
    ''' code comes from the grid selection; a positive argument bypasses the grid, as
    ''' SalvaAnagrafica does after the grid is rebuilt. Returns -1 while loading or when the
    ''' selected cell cannot be read, and 0 when nothing is selected, leaving the panel unchanged.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODCLI As Integer = 0) As Integer

        If _InLoading = True Then
            Return -1
        End If

        Dim iCodCli As Integer = 0

        If CODCLI = 0 Then
            ' With several selected rows each iteration overwrites iCodCli, so the last selected
            ' row wins.
            For ext As Integer = 0 To DgvClienti.SelectedRows.Count - 1
                iCodCli = 0
                Try
                    ' An empty, null or non-numeric CODCLI cell makes the conversion throw, and
                    ' the method aborts after the message.
                    iCodCli = Convert.ToInt32(DgvClienti.SelectedRows(ext).Cells("CODCLI").Value.ToString)
                Catch ex As System.Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return -1
                End Try
            Next
        Else
            iCodCli = CODCLI
        End If
        If iCodCli > 0 Then
            PublicVariabili._pErrore = ""

            ' The customer is reread from the database by code rather than taken from the grid
            ' row, so the panel shows stored values, including fields the grid does not display.
            Dim objC As New ANACLI0F(iCodCli)
            UAnagraficaCli.popola(objC)
            UIndirizzo.popola(objC)
            UExtra.popola(objC)
            UcEnti.popola(objC)
            CkCopertina.Checked = objC.CopertinaLibri
            CkCedola1.Checked = objC.RicevutoCedola1
            CkCedola2.Checked = objC.RicevutoCedola2
            dCaparra.Value = objC.Caparra
            txtNote.Text = objC.NOTE
            Me.ConnettGriliaIncassi(iCodCli)
        End If
        Return iCodCli
    End Function

    ''' <summary>
    ''' Shows one customer's payments in IGridincassi and their sum in dTotIncassi. Rows are cleared
    ''' first, so a null result leaves an empty grid with total 0 instead of the previous customer's
    ''' payments.
    ''' </summary>
    Private Sub ConnettGriliaIncassi(ByVal icodCLi As Integer)
        Me.IGridincassi.Rows.Clear()

        Dim objI As New TBL_INCASSI
        objI.FkCliente = icodCLi
        Dim idT As DataTable = objI._GetRecord(objI, PublicVariabili._pErrore)
        If idT Is Nothing Then
            Me.dTotIncassi.Value = 0
        Else

            Me.IGridincassi.FillWithData(idT)

            Me.IGridincassi.Rows.AutoHeight()

            ' Only the INCASSO, DATAINCASSO and NOTE columns stay visible; headers are compared
            ' upper-cased, so the column names returned by the query decide what is shown.
            For i = 0 To Me.IGridincassi.Cols.Count - 1
                Select Case CType(Me.IGridincassi.Cols(i).Text, String).ToUpper

                    Case "INCASSO"
                        Me.IGridincassi.Cols(i).Text = "incasso"
                        Me.IGridincassi.Cols(i).Visible = True
                        Me.IGridincassi.Cols(i).Width = 100
                        Me.IGridincassi.Cols(i).CellStyle.ForeColor = Color.Navy
                        Me.IGridincassi.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleCenter
                        Me.IGridincassi.Cols(i).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                        ' Amounts show with a euro sign, thousand grouping and two decimals; the
                        ' grouping and decimal marks follow the current culture.
                        Me.IGridincassi.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Case "DATAINCASSO"
                        Me.IGridincassi.Cols(i).Text = "Data"
                        Me.IGridincassi.Cols(i).Visible = True
                        Me.IGridincassi.Cols(i).AutoWidth(True)
                    Case "NOTE"
                        Me.IGridincassi.Cols(i).Text = "Note"
                        Me.IGridincassi.Cols(i).Visible = True
                        Me.IGridincassi.Cols(i).Width = 100
                    Case Else
                        Me.IGridincassi.Cols(i).Visible = False

                End Select
            Next


            dTotIncassi.Value = 0
            If Not idT Is Nothing AndAlso idT.Rows.Count > 0 Then
                Dim TotaleIncassi As Double = 0
                ' Positive amounts are coloured green, zero and negative ones coral, and every
                ' amount adds to the total. Amounts 50, -10 and 0 give a total of 40 with one
                ' green and two coral cells.
                For R = 0 To Me.IGridincassi.Rows.Count - 1
                    If Me.IGridincassi.Rows(R).Cells("Incasso").Value > 0 Then
                        Me.IGridincassi.Rows(R).Cells("Incasso").BackColor = Color.LightGreen
                        Me.IGridincassi.Rows(R).Cells("Incasso").ForeColor = Color.Navy
                    Else
                        Me.IGridincassi.Rows(R).Cells("Incasso").BackColor = Color.LightCoral
                        Me.IGridincassi.Rows(R).Cells("Incasso").ForeColor = Color.Black
                    End If
                    TotaleIncassi = TotaleIncassi + Me.IGridincassi.Rows(R).Cells("Incasso").Value
                Next
                dTotIncassi.Value = TotaleIncassi

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the form to browse mode: StatoForm becomes LETTURA, which SalvaAnagrafica treats as
    ''' its Case Else, the four user controls become read-only, and the grid is enabled again for
    ''' selection.
    ''' </summary>
    Private Sub ModalitaNormale()
        Me.StatoForm = "LETTURA"
        Me.UAnagraficaCli.SetTipoOperazione = Me.StatoForm
        Me.UIndirizzo.SetTipoOperazione = Me.StatoForm
        Me.UExtra.SetTipoOperazione = Me.StatoForm
        Me.UcEnti.SetTipoOperazione = Me.StatoForm
        Me.UAnagraficaCli.MettiInLettura(True, "", "")
        Me.UIndirizzo.MettiInLettura(True, "", "")
        Me.UExtra.MettiInLettura(True, "", "")
        Me.UcEnti.MettiInLettura(True, "", "")
        ' The toolbar is set up by a different MenuTool helper depending on whether any customer
        ' row exists, and the label reports the count, for example "Anagrafica Clienti Presenti :
        ' 42".
        If Me.DgvClienti.Rows.Count = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(Me.ToolStrip)
            Me.LabelXGrid.Text = "Nessuna Anagrafica Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_redo(Me.ToolStrip)


            Me.LabelXGrid.Text = "Anagrafica Clienti Presenti : " & Me.DgvClienti.Rows.Count
        End If
        DgvClienti.Enabled = True
        CkCedola1.Enabled = False
        CkCedola2.Enabled = False
        CkCopertina.Enabled = False
        dCaparra.IsInputReadOnly = True
        CMenuDataGridIncassi.Enabled = True
    End Sub
    ''' <summary>
    ''' Switches the detail panel into editing for "INSERIMENTO" or "MODIFICA"; any other value
    ''' changes nothing but still disables the grid. The grid stays disabled so the customer being
    ''' edited cannot change; ModalitaNormale is where it is enabled again.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)

        Select Case stato
            Case "INSERIMENTO"
                Dim iResult As Integer = 0
                Dim PErrore As String = String.Empty
                ' The next code is fetched before any control changes, so a failed lookup leaves
                ' the form as it was.
                If Me.GetMaxCodiceCliente(iResult, PErrore) = False Then
                    MessageBox.Show(PErrore, "Nuovo")
                    Return
                End If
                UAnagraficaCli.SetTipoOperazione = "INSERIMENTO"
                UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                UExtra.SetTipoOperazione = "INSERIMENTO"
                UcEnti.SetTipoOperazione = "INSERIMENTO"
                UAnagraficaCli.MettiInLettura(False, Me.StatoForm, "")
                UIndirizzo.PulisciControlli(False)
                UExtra.PulisciControlli(False)
                UcEnti.PulisciControlli(False)
                ' UcEnti is cleared but kept read-only during insertion, unlike the other three
                ' controls.
                UcEnti.MettiInLettura(True, Me.StatoForm, "")

                CkCedola1.Checked = False
                CkCedola2.Checked = False
                CkCopertina.Checked = False
                dCaparra.Value = 0
                txtNote.Text = String.Empty
                CkCedola1.Enabled = True
                CkCedola2.Enabled = True
                CkCopertina.Enabled = True
                dCaparra.IsInputReadOnly = False
                Dim ObjCli As New ANACLI0F
                ' The proposed code is the current maximum plus one: with a highest stored code of
                ' 120 the new customer is shown as 121. Only UAnagraficaCli receives it.
                ObjCli.CODCLI = iResult + 1
                UAnagraficaCli.popola(ObjCli)
                Me.Nrecord = Me.Nrecord + 1
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)
                ' The payments menu is disabled because the new customer is not stored yet.
                CMenuDataGridIncassi.Enabled = False


            Case "MODIFICA"

                UAnagraficaCli.MettiInLettura(False, Me.StatoForm, "")
                UIndirizzo.MettiInLettura(False, Me.StatoForm, "")
                UExtra.MettiInLettura(False, Me.StatoForm, "")
                UcEnti.MettiInLettura(False, Me.StatoForm, "")
                UAnagraficaCli.SetTipoOperazione = "MODIFICA"
                UIndirizzo.SetTipoOperazione = "MODIFICA"
                UExtra.SetTipoOperazione = "MODIFICA"
                UcEnti.SetTipoOperazione = "MODIFICA"
                CkCedola1.Enabled = True
                CkCedola2.Enabled = True
                CkCopertina.Enabled = True
                dCaparra.IsInputReadOnly = False
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)
                CMenuDataGridIncassi.Enabled = True
        End Select
        Me.DgvClienti.Enabled = False
    End Sub
    ''' <summary>
    ''' On success iResult holds the highest stored CODCLI and True is returned; on failure Err
    ''' carries the message and the result is False.
    ''' </summary>
    Private Function GetMaxCodiceCliente(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim objS As New dbutility.CalriRia.Database.Query.ANACLI0F
        If objS.GetMaxCODCLI(iResult, Err) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the detail panel to the database according to StatoForm, then reloads the grid and
    ''' reselects the saved customer. Returns True after a successful insert or update, False on
    ''' validation or database failure, and False for any other StatoForm, since the function then
    ''' ends without a Return. With FlagInserimentoEsterno set the form acts as a picker: it hides
    ''' itself and leaves the resulting code, 0 on failure, in _CodiceInserito.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        Dim objCli As New ANACLI0F
        Select Case StatoForm
            Case "INSERIMENTO"
                objCli.TIPO = Strutture.TCliente.Cliente
                ' Each control's GetValori fills its own fields on the object and returns it, so
                ' the four calls build one record; checkbox, deposit and note values are set after
                ' them.
                objCli = Me.UAnagraficaCli.GetValori(objCli)
                objCli = Me.UIndirizzo.GetValori(objCli)
                objCli = Me.UExtra.GetValori(objCli)
                objCli = Me.UcEnti.GetValori(objCli)
                objCli.CopertinaLibri = CkCopertina.Checked
                objCli.RicevutoCedola1 = CkCedola1.Checked
                objCli.RicevutoCedola2 = CkCedola2.Checked
                objCli.Caparra = dCaparra.Value
                objCli.NOTE = Me.txtNote.Text.Trim
                ' ControllaVincoli rejects the record before any database write, leaving the form
                ' in insert mode.
                If Me.ControllaVincoli(objCli, Me.StatoForm) = False Then
                    Return False
                End If
                Dim ex As String = ""

                Dim iResul As Boolean = objCli._Inserisci(objCli, ex)


                If iResul = False Then
                    MessageBox.Show("Attenzione !!! " & vbNewLine & _
                                    "L'inserimento non è andato a buon fine" & vbNewLine & _
                                    "Controllare La connessione al Server " & vbNewLine & _
                                    "Errore : " & ex, "Errore ", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                End If
                ' External insertion returns here, before the grid reload and reselection below.
                If FlagInserimentoEsterno = True Then
                    _CodiceInserito = objCli.CODCLI
                    Me.Hide()
                    Return True
                End If
                PublicVariabili._pErrore = ""
                Dim iNewCodice As Integer = -1
                Try
                    iNewCodice = CInt(objCli.GetRecord_AsDataTable(objCli, PublicVariabili._pErrore, False).Rows(0).Item("CODCLI"))


                Catch ex1 As Exception

                End Try

                If iResul = True Then Me.Nrecord = Me.Nrecord + 1

            Case "MODIFICA"
                PublicVariabili._pErrore = ""
                ' The stored record is reloaded first so fields the controls do not expose keep
                ' their values, and the old discount is captured for comparison after the save.
                objCli = New ANACLI0F(Me.UAnagraficaCli.GetCodice)
                Dim OLDSCONTO As Double = objCli.Sconto1
                objCli = Me.UAnagraficaCli.GetValori(objCli)
                objCli = Me.UIndirizzo.GetValori(objCli)
                objCli = Me.UExtra.GetValori(objCli)
                objCli = Me.UcEnti.GetValori(objCli)
                objCli.CopertinaLibri = CkCopertina.Checked
                objCli.RicevutoCedola1 = CkCedola1.Checked
                objCli.RicevutoCedola2 = CkCedola2.Checked
                objCli.Caparra = dCaparra.Value
                objCli.NOTE = Me.txtNote.Text.Trim

                PublicVariabili._pErrore = ""
                Dim bModifica As Boolean
                bModifica = objCli._Modifica(objCli, PublicVariabili._pErrore)

                If bModifica = False Then
                    MessageBox.Show("Attenzione !!! " & vbNewLine & _
                                    "La modifica di " & objCli.NOME & " non è andato a buon fine" & _
                                    vbNewLine & _
                                    "Controllare La connessione al Server ", "Errore ", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                End If
                'propago tutto 
                PublicVariabili._pErrore = ""
                ' After a successful update the customer name is copied into the name columns of
                ' bookings and orders. The same valori and TypeV arrays serve both updates; only
                ' the field name and condition change. The customer row is already saved here, so
                ' a False from these steps reports only the propagation.
                Dim campi() As String = New String() {"Denominazione"}
                Dim valori() As String = New String() {objCli.NOME}
                Dim TypeV() As String = New String() {"System.String"}
                Dim condition As String = " CodCli=" & objCli.CODCLI

                Dim objP As New TBL_PRENOTAZIONI
                objP._ModificaParametrico(campi, valori, TypeV, condition, PublicVariabili._pErrore)
                ' Failure is detected by _pErrore being non-empty, which is why it is reset to ""
                ' before the call.
                If PublicVariabili._pErrore <> "" Then
                    MessageBox.Show("Attenzione !!! " & vbNewLine & _
                                    "Aggiornamento Prenotazioni non riuscito" & vbNewLine & _
                                    "Errore : " & PublicVariabili._pErrore, "Errore ", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                Dim objO As New TBL_ORDINI
                condition = " CodiceCliente=" & objCli.CODCLI
                campi(0) = "DenominazioneCLiente"
                objO._ModificaParametrico(campi, valori, TypeV, condition, PublicVariabili._pErrore)
                If PublicVariabili._pErrore <> "" Then
                    MessageBox.Show("Attenzione !!! " & vbNewLine & _
                                    "Aggiornamento Ordini non riuscito" & vbNewLine & _
                                    "Errore : " & PublicVariabili._pErrore, "Errore ", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' External callers return here and so skip the booking discount resynchronisation
                ' below.
                If FlagInserimentoEsterno = True Then
                    _CodiceInserito = objCli.CODCLI
                    Me.Hide()
                    Return True
                End If
                ' When Sconto1 changed, the customer's existing bookings are recomputed with the
                ' new discount, but only if the question returns Yes.
                If OLDSCONTO <> objCli.Sconto1 Then
                    'sono cavoli amari allora cambiamento sconto
                    objP = New TBL_PRENOTAZIONI
                    objP.CodCli = objCli.CODCLI
                    Dim irs As DataTable = objP._GetElencoPrenotazioni_asDataTable(objP, PublicVariabili._pErrore, False, False, Nothing)
                    If Not irs Is Nothing AndAlso irs.Rows.Count > 0 Then
                        If BookMessageBox.ShowQuestion("Attenzione", " Si è cambiato lo sconto da <b>" & OLDSCONTO & "% </b> a <b>" & objCli.Sconto1 & "% </b>  per il Cliente <b>" & Me.UAnagraficaCli.TxtDenominazione.Text & "</b><br/> Si Desidera Sincronizzare le Prenotazioni Con il Dato Nuovo ?", "NO", "SI") = Windows.Forms.DialogResult.Yes Then
                            For z = 0 To irs.Rows.Count - 1
                                objP = New TBL_PRENOTAZIONI(CInt(irs.Rows(z).Item("id")))
                                objP.Sconto = objCli.Sconto1
                                ' Each booking is reread by id and its total recomputed from unit
                                ' price, quantity and the new discount: price 12.50, quantity 4
                                ' and discount 10 give 50 - 5 = 45.
                                Dim TotO As Double = objP.PzzoUnitario * objP.Quantita
                                TotO = TotO - ((objP.Sconto * TotO) / 100)
                                objP.Totale = TotO
                                ' Errors from individual booking updates land in _pErrore without
                                ' being checked, so the loop goes on through all bookings.
                                objP._Modifica(objP, PublicVariabili._pErrore)


                                If Me.lblWait.Visible = False Then
                                    lblWait.Visible = True
                                    Application.DoEvents()
                                End If
                                ' DoEvents lets the label repaint inside the loop, showing for
                                ' example "Sincronizzazione di 3/12 in Corso" for the third of
                                ' twelve bookings.
                                lblWait.Text = " Sincronizzazione di " & (z + 1) & "/" & (irs.Rows.Count) & " in Corso"
                                Application.DoEvents()

                            Next
                            lblWait.Text = " ... OPERAZIONE IN CORSO ATTENDERE .. "
                            Application.DoEvents()

                        End If
                    End If
                End If
            Case Else

        End Select

        ' The selected index is saved before the reload; if reading the selection fails, it falls
        ' back to 0.
        Dim indexriga As Integer = 0
        If DgvClienti.Rows.Count > 0 Then
            Try
                indexriga = DgvClienti.SelectedRows(0).Index
            Catch ex As Exception
                indexriga = 0

            End Try

        End If

        Dim scodcli As String = String.Empty
        If StatoForm = "MODIFICA" Then scodcli = Me.UAnagraficaCli.GetCodice

        ' The list is reloaded with the same filter as CaricaClienti and rebound; ConnettiDataGrid
        ' adds no scroll buttons again because FlagControlloScroll is already set.
        TAnagrafica = ObjClienti.GetRecord_AsDataTable(ObjClienti, PublicVariabili._pErrore, False)
        DataViewAnagrafica_CLI = TAnagrafica.DefaultView
        ConnettiDataGrid()
        Me.UAnagraficaCli.MettiInLettura(True, StatoForm, "")
        Me.UIndirizzo.MettiInLettura(True, StatoForm, "")
        Me.UExtra.MettiInLettura(True, StatoForm, "")
        Me.UcEnti.MettiInLettura(True, StatoForm, "")
        Select Case StatoForm
            Case "INSERIMENTO"

                ' The list is ordered by name, so the new customer is shown by its code (TSave_Click
                ' selects its row once the grid is reloaded).
                SelezionaRiga(objCli.CODCLI)
                Return True
            Case "MODIFICA"
                ' The previous row index is reselected and the panel reloaded by the saved code,
                ' so the detail view shows the values just written.
                DgvClienti.Rows(indexriga).Selected = True

                SelezionaRiga(CInt(scodcli))
                Return True
            Case Else

        End Select
    End Function


End Class
