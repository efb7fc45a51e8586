' Shows one year's invoice headers in a grid, filters them by customer and number, and starts the
' new-invoice, cancel, credit-note and reprint actions. TFatture holds the headers returned by
' _GetHeaderFatturazione for a year. DwFatturazione is that table's DefaultView and is bound to
' DGVFatture, and EseguiRicerca narrows it through RowFilter. After each action that changes data,
' the table is fetched again, rebound and filtered again. _AnnoCaricato records which year is
' loaded, so the data is fetched again only when the year picker changes. SelectRigaTab1 reads the
' selected row and turns CmdReso on or off, and every action uses it.
Imports dbutility
Public Class FrmFatturazione

    ''' <summary>
    ''' Query object shared by every header reload; its TipoDocumento is set to "FATTURE" before the
    ''' reloads in the constructor and after a cancellation.
    ''' </summary>
    Private objCercaFatture As New dbutility.CalriRia.Database.Mapping.TBL_FATTURAZIONE
    ''' <summary>
    ''' Replaced by a new table on every reload, so DwFatturazione must be taken again from its
    ''' DefaultView each time.
    ''' </summary>
    Private TFatture As DataTable
    Private DwFatturazione As DataView


    ''' <summary>
    ''' Year whose invoices are in TFatture; iAnno_Validated compares it with the picker so the same
    ''' year is never fetched twice.
    ''' </summary>
    Private _AnnoCaricato As Integer = 0

    ''' <summary>
    ''' Loads the current year's headers before the form is shown; MaxValue keeps the year picker
    ''' from going past the current year.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        'ver. 4.0.0.7 - per velocizzare la ricerca delle fatture forziamo la lista dell'ultimo anno 

        'carichiamo le fatture dell'anno corrente 
        objCercaFatture.TipoDocumento = "FATTURE"
        iAnno.Value = Now.Year
        iAnno.MaxValue = Now.Year
        _AnnoCaricato = iAnno.Value
        _pErrore = ""
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, iAnno.Value, _pErrore)
        DwFatturazione = TFatture.DefaultView

    End Sub

    Private Sub FrmFattura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConnettiDataGrid()
    End Sub

    ''' <summary>
    ''' The grid is bound before the layout is set because ModificaLayOutDataGrid looks up columns
    ''' by name, and those columns exist only once the view is bound.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        DGVFatture.DataSource = DwFatturazione
        If TFatture Is Nothing Then Return
        ModificaLayOutDataGrid()
    End Sub

    ''' <summary>
    ''' Each named column must come from the header query, or the lookup returns no column and the
    ''' property set fails; IdCliente is hidden but stays in the data because SelectRigaTab1 reads
    ''' it.
    ''' </summary>
    Private Sub ModificaLayOutDataGrid()

        DGVFatture.Columns("NumeroDoc").Visible = True
        DGVFatture.Columns("NumeroDoc").HeaderText = "N° "
        DGVFatture.Columns("NumeroDoc").ToolTipText = "Numero Fattura"
        DGVFatture.Columns("NumeroDoc").Width = 60

        DGVFatture.Columns("IdCliente").Visible = False

        DGVFatture.Columns("Imp").Visible = True
        DGVFatture.Columns("Imp").HeaderText = "importo Tot. "
        DGVFatture.Columns("Imp").ToolTipText = "Importo Fattura"
        DGVFatture.Columns("Imp").Width = 60

        DGVFatture.Columns("Cliente").Visible = True
        DGVFatture.Columns("Cliente").HeaderText = "Cliente "
        DGVFatture.Columns("Cliente").Width = 250

        DGVFatture.Columns("isPagata").Visible = True
        DGVFatture.Columns("isPagata").HeaderText = "Pagata"
        DGVFatture.Columns("isPagata").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        DGVFatture.Columns("TipoDocumento").Visible = True
        DGVFatture.Columns("TipoDocumento").HeaderText = "T. Documento"
        DGVFatture.Columns("TipoDocumento").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

        DGVFatture.Columns("Reso").Visible = True
        DGVFatture.Columns("Reso").HeaderText = "Nota Credito"
        DGVFatture.Columns("Reso").AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells

    End Sub

    ''' <summary>
    ''' Returns NumeroDoc of the first selected row and puts its type in iTipoDocumento, or returns
    ''' -1 when nothing is selected or the row cannot be read. For example, a row with NumeroDoc
    ''' "125" and type "FATTURA" returns 125 and enables CmdReso.
    ''' </summary>
    Private Function SelectRigaTab1(ByVal rifCodCli As Integer, ByRef iTipoDocumento As String) As Integer
        Dim objRow As DataRow = Nothing
        Dim iDoc As Integer = -1
        For Each row As DataGridViewRow In DGVFatture.SelectedRows
            objRow = Nothing
            ' A row not backed by a DataRowView leaves objRow as Nothing, so the next block fails
            ' and the user sees "Selezione Errata" with -1 returned.
            Try
                Dim view As DataRowView = CType(row.DataBoundItem, DataRowView)
                objRow = view.Row
            Catch ex As Exception

            End Try
            iDoc = -1
            Try
                iDoc = CInt(objRow("NumeroDoc").ToString)
                iTipoDocumento = objRow("TipoDocumento").ToString
            Catch exObj As Exception
                MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                Me.CmdReso.Enabled = False
                Return -1
            End Try
            Try
                ' A missing or non-numeric IdCliente falls back to -1.
                rifCodCli = CInt(objRow("IdCliente").ToString)
            Catch
                rifCodCli = -1
            End Try

            ' A credit note cannot itself be credited, so the credit-note button is turned off for
            ' it.
            If iTipoDocumento = "NOTA CREDITO" Then
                Me.CmdReso.Enabled = False
            Else
                Me.CmdReso.Enabled = True
            End If

            ' Returning inside the loop means only the first selected row counts.
            Return iDoc

        Next row
        Return iDoc
    End Function

    ''' <summary>
    ''' Fetches the year in iAnno but does not rebind; iAnno_Validated rebinds through EseguiRicerca
    ''' right after.
    ''' </summary>
    Private Sub CaricaArchivioFatture()
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, iAnno.Value, _pErrore)
        DwFatturazione = TFatture.DefaultView
    End Sub


    ''' <summary>
    ''' Builds a RowFilter from a customer-name prefix and a document-number prefix, each clause
    ''' ending in " AND", trims the last one, then rebinds.
    ''' </summary>
    Private Sub EseguiRicerca()
        Dim sSql As String = ""
        DwFatturazione = TFatture.DefaultView
        If Me.TxtCliente.Text.Trim.Length > 0 Then
            ' Single quotes are doubled so the filter literal stays well formed.
            sSql = sSql & " CLIENTE LIKE '" & EscapeLike(Me.TxtCliente.Text.Replace("'", "''").Trim) & "%' AND"
        End If
        If iFattura.Value.ToString.Trim.Length > 0 Then
            ' Zero means no number filter, which is the value the clear button sets.
            If iFattura.Value > 0 Then
                sSql = sSql & " NumeroDoc LIKE '" & iFattura.Value.ToString.Replace("'", "''").Trim & "%' AND"
            End If

        End If
        If sSql.Contains("AND") Then
            ' Only the leading space is trimmed, so Trim.Length is one less than the full length.
            ' For " CLIENTE LIKE 'Ros%' AND" (24 characters) it takes the first 20, which drops "
            ' AND".
            sSql = sSql.Substring(0, sSql.Trim.Length - 3)
        End If

        ' An empty string removes the filter and shows every row.
        DwFatturazione.RowFilter = sSql
        ConnettiDataGrid()

        ' A single match is selected automatically so the buttons reflect it.
        If DGVFatture.Rows.Count = 1 Then
            DGVFatture.Rows(0).Selected = True
            Dim rifcodCli As Integer = -1
            Dim itipoDoc As String = ""
            SelectRigaTab1(rifcodCli, itipoDoc)
        End If

    End Sub

    ''' <summary>
    ''' After the dialog closes, the list always returns to the current year. The new table's view
    ''' has no RowFilter, so the search boxes take effect again only on the next search.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAdd.Click
        Dim Fadd As New FrmAddFatturazione(-1, Nothing)
        Fadd.ShowDialog()

        'ricarichiamo le fatture dell'anno corrente 
        iAnno.Value = Now.Year
        _AnnoCaricato = iAnno.Value
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, Now.Year, _pErrore)
        DwFatturazione = TFatture.DefaultView
        ConnettiDataGrid()
    End Sub

    Private Sub cmdDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDettaglio.Click

    End Sub

    ''' <summary>
    ''' Closes and then disposes the form.
    ''' </summary>
    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Cancels the selected document by number and type through _Cancella. The list is reloaded and
    ''' filtered again even when the cancellation fails.
    ''' </summary>
    Private Sub CmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAnnulla.Click
        Dim rifcodCli As Integer = -1
        Dim iNumerodoc As Integer
        Dim itipoDoc As String = ""
        iNumerodoc = SelectRigaTab1(rifcodCli, itipoDoc)

        If iNumerodoc < 0 Then
            MessageBox.Show("Selezionare Prima una Fattura da Annullare!!!")
            Exit Sub
        End If

        If MessageBox.Show("Si sta Annullando La fattura N ° " & iNumerodoc & vbCrLf & "Si desidera Continuare ? ", _
                           " Annullo Fattura ", _
                                      MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        Me.lblWait.Visible = True
        ' Refresh paints the wait label at once, because the database work that follows runs on
        ' the UI thread.
        Me.lblWait.Refresh()

        Dim objFatt As New dbutility.CalriRia.Database.Mapping.TBL_FATTURAZIONE
        objFatt.NumeroDoc = iNumerodoc
        objFatt.TipoDocumento = itipoDoc
        _pErrore = ""
        If Not objFatt._Cancella(objFatt, _pErrore) Then
            MessageBox.Show("Annullamento della fattura non riuscito " & vbCrLf & _pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        objCercaFatture.TipoDocumento = "FATTURE"
        _pErrore = ""
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, iAnno.Value, _pErrore)
        DwFatturazione = TFatture.DefaultView
        ConnettiDataGrid()
        ' EseguiRicerca applies the filter again and rebinds, so the grid shows the search still
        ' in effect.
        EseguiRicerca()
        Me.lblWait.Visible = False
        Me.lblWait.Refresh()
        Me.Cursor = Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Turns the selected invoice into a credit note. It loads the invoice's rows, stops if the
    ''' invoice is already credited, and copies each row as a "NOTA CREDITO" with a new number while
    ''' stamping the original with "R-number". It then inserts the copies in bulk, undoes the stamps
    ''' if that fails, and records a stock return for each row tied to a booking.
    ''' </summary>
    Private Sub CmdReso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdReso.Click
        Dim rifcodCli As Integer = -1
        Dim iNumerodoc As Integer
        Dim itipoDoc As String = ""
        iNumerodoc = SelectRigaTab1(rifcodCli, itipoDoc)
        If iNumerodoc < 0 Then
            MessageBox.Show("Attenzione!!!E' Necessario Selezionare la Fattura per la quale si vuole effettuare un Reso", _
                            "Reso", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Me.lblWait.Visible = True
        Me.lblWait.Refresh()

        Dim objFaReso As New dbutility.CalriRia.Database.Mapping.TBL_FATTURAZIONE
        objFaReso.NumeroDoc = iNumerodoc
        ' The lookup always uses type "FATTURA", whatever type the selected row has.
        objFaReso.TipoDocumento = "FATTURA"
        Dim TSchema As DataTable = Nothing
        _pErrore = ""
        ' TSchema receives an empty table shaped like the invoice table, which collects the new
        ' credit-note rows.
        objFaReso._GetSchema(TSchema, _pErrore)

        Dim TDatiFatt As DataTable
        ' Fetched for the year in iAnno; the check below reads Rows(0), so at least one row must
        ' come back.
        TDatiFatt = objFaReso._GetFatturazione_asDataTable(objFaReso, Me.iAnno.Value, _pErrore, False)
        ' A non-empty rifFATTURA means a credit note exists. The value has the form written below,
        ' so "R-7" splits to show number 7.
        If TDatiFatt.Rows(0).Item("rifFATTURA").ToString.Trim.Length > 0 Then
            MessageBox.Show("Per La fattura N° " & iNumerodoc & _
                            " e' stata già effettuata una nota di credito numero " & _
                            TDatiFatt.Rows(0).Item("rifFATTURA").ToString.Split("-"c)(1), _
                            "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.lblWait.Visible = False
            Me.lblWait.Refresh()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        Dim NumDoc As String = ""

        '' Genera una nuova Nota di credito 
        _pErrore = ""
        ' Credit-note numbering uses the current year, not iAnno. If the call returns 14, NumDoc
        ' becomes "15".
        NumDoc = objFaReso._GetNextNumeroFattura(Now.Year, "NOTA CREDITO", _pErrore) + 1


        Dim dtCarico As New DataTable("Carico")
        Dim objCarico As New dbutility.CalriRia.Database.Mapping.TBL_CARICO()
        objCarico._GetSchema(dtCarico, _pErrore)

        ' A single stock document number is shared by every return row of this credit note.
        Dim NDoc As Integer = objCarico._getMaxNumeroDocumento_Reso()

        For Each rowFa As Object In TDatiFatt.Rows
            Dim rowDst As DataRow = TSchema.NewRow

            ' Columns are copied by position, so TSchema must list the invoice columns in the same
            ' order.
            For Fld As Integer = 0 To TDatiFatt.Columns.Count - 1
                rowDst.Item(Fld) = rowFa(Fld)
            Next

            rowDst.Item("TipoDocumento") = "NOTA CREDITO"
            rowDst.Item("RifFattura") = objFaReso.NumeroDoc
            rowDst.Item("DataFattura") = Now
            rowDst.Item("NumeroDoc") = NumDoc

            ' Each original row is reloaded by ID and stamped before the bulk insert, which is why
            ' a failed insert has to restore it below.
            objFaReso = New dbutility.CalriRia.Database.Mapping.TBL_FATTURAZIONE(CInt(rowFa("ID")))
            objFaReso.RifFattura = "R-" & NumDoc
            objFaReso._Modifica(objFaReso, _pErrore)

            TSchema.Rows.Add(rowDst)

            ' Only rows linked to a booking put stock back, using the booking's quantity and the
            ' catalogue price.
            If CInt(rowFa("fkPrenotazione").ToString) > 0 Then
                Dim objLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F(rowFa("ISBN").ToString.Trim)
                Dim objPrenotazione As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI(CInt(rowFa("fkPrenotazione").ToString))

                Dim rowCarico As DataRow
                rowCarico = dtCarico.NewRow()

                rowCarico("DataIns") = Now
                rowCarico("NDOC") = NDoc
                rowCarico("ISBN") = rowFa("ISBN")
                rowCarico("FK_ANALIB") = objLibro.CDPAR
                rowCarico("QTA_NUOVO") = objPrenotazione.Quantita
                rowCarico("QTA_USATO") = 0
                rowCarico("QTA_SAGGIO") = 0
                rowCarico("PREZZO") = objLibro.EURO
                rowCarico("FKDISTRIB") = -1
                rowCarico("idutente") = Utente.IdUtente
                rowCarico("PROVENIENZA") = "RESO MAGAZZINO"
                rowCarico("ANNO") = Now.Year
                rowCarico("DataDocumento") = Now
                rowCarico("TIPO_OPERAZIONE") = "CAR"
                rowCarico("FK_CODCLI") = CInt(rowFa("IDCLIENTE").ToString)
                dtCarico.Rows.Add(rowCarico)
            End If

        Next

        _pErrore = ""
        objFaReso._InserisciMassivo(TSchema, _pErrore)
        ' A failed insert is detected only by a non-empty error text.
        If _pErrore <> "" Then
            ' The message is kept first because the _Modifica calls below can overwrite _pErrore.
            Dim sErrIns As String = _pErrore
            For Each rowFa As DataRow In TDatiFatt.Rows
                objFaReso = New dbutility.CalriRia.Database.Mapping.TBL_FATTURAZIONE(CInt(rowFa("ID")))
                ' TDatiFatt still holds the values from before the stamps, so writing them back
                ' restores each original row.
                objFaReso.RifFattura = rowFa("rifFATTURA").ToString
                objFaReso._Modifica(objFaReso, _pErrore)
            Next
            MessageBox.Show(sErrIns, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.lblWait.Visible = False
            Me.lblWait.Refresh()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        _pErrore = ""
        ' Stock rows are written only after the credit note has been inserted, and their error
        ' text is not shown.
        If Not dtCarico Is Nothing AndAlso dtCarico.Rows.Count > 0 Then
            objCarico._InserisciMassivo(dtCarico, _pErrore)
        End If

        _pErrore = ""
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, iAnno.Value, _pErrore)
        DwFatturazione = TFatture.DefaultView
        ConnettiDataGrid()
        EseguiRicerca()

        Me.lblWait.Visible = False
        Me.lblWait.Refresh()
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Opens the print dialog for the selected document with its type and the year in iAnno, then
    ''' reloads and filters again.
    ''' </summary>
    Private Sub CmdStampaDettaglio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStampaDettaglio.Click

        Dim rifcodCli As Integer = -1
        Dim iNumerodoc As Integer
        Dim itipoDoc As String = ""

        iNumerodoc = SelectRigaTab1(rifcodCli, itipoDoc)
        If iNumerodoc < 0 Then Exit Sub

        Dim _FrmStampaFatture As New FrmStampaFatture("FATTURACLIENTE", iNumerodoc.ToString, itipoDoc, "Ristampa Fattura N° " & iNumerodoc.ToString, Me.iAnno.Value)
        _FrmStampaFatture.ShowDialog()

        _pErrore = ""
        TFatture = objCercaFatture._GetHeaderFatturazione(objCercaFatture, iAnno.Value, _pErrore)
        DwFatturazione = TFatture.DefaultView
        ConnettiDataGrid()
        EseguiRicerca()
        Me.Cursor = Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Runs SelectRigaTab1 only to update CmdReso; its return value is not used.
    ''' </summary>
    Private Sub DGVFatture_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVFatture.SelectionChanged
        Me.CmdStampaDettaglio.Enabled = True
        Dim rifcodCli As Integer = -1
        Dim iNumerodoc As Integer
        Dim itipoDoc As String = ""
        iNumerodoc = SelectRigaTab1(rifcodCli, itipoDoc)

    End Sub

    ''' <summary>
    ''' Colours ISPAGATA green when the value is True and red for any other value, including empty.
    ''' In TIPODOCUMENTO only "FATTURA" and "RESO" get colours; other types keep the default style.
    ''' </summary>
    Private Sub DGVFatture_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DGVFatture.CellFormatting
        Select Case DGVFatture.Columns(e.ColumnIndex).Name.ToUpper.Trim
            Case "ISPAGATA"
                Select Case e.Value
                    Case True
                        e.CellStyle.BackColor = Color.LightGreen
                        e.CellStyle.SelectionBackColor = Color.GreenYellow
                    Case Else
                        e.CellStyle.BackColor = Color.LightCoral
                        e.CellStyle.SelectionBackColor = Color.OrangeRed
                End Select

            Case "TIPODOCUMENTO"
                Select Case e.Value
                    Case "FATTURA"
                        e.CellStyle.BackColor = Color.LightBlue
                        e.CellStyle.SelectionBackColor = Color.GreenYellow
                    Case "RESO"
                        e.CellStyle.BackColor = Color.LightCyan
                        e.CellStyle.SelectionBackColor = Color.OrangeRed
                End Select
        End Select
    End Sub

#Region "Ricerca"
    Private Sub TxtCliente_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.ButtonCustomClick
        ' Clearing the text raises TextChanged, which runs the search again.
        Me.TxtCliente.Text = ""
    End Sub

    Private Sub iFattura_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles iFattura.ButtonCustomClick
        ' Zero turns off the number filter; the search runs when the control validates.
        Me.iFattura.Value = 0
    End Sub

    ''' <summary>
    ''' Filters again on every keystroke.
    ''' </summary>
    Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
        EseguiRicerca()
    End Sub

    Private Sub iFattura_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles iFattura.Validated
        EseguiRicerca()
    End Sub


    Private Sub iAnno_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles iAnno.Validated
        ' Fetches data only when the year has changed, but always applies the filter again, which
        ' also binds the grid to a freshly loaded view.
        If Not Me._AnnoCaricato = Me.iAnno.Value Then
            Me.lblWait.Visible = True
            CaricaArchivioFatture()
            _AnnoCaricato = Me.iAnno.Value
            Me.lblWait.Visible = False
        End If
        EseguiRicerca()
    End Sub

#End Region

End Class
