' Builds and edits a multi-line sales document on a form whose rows live in two DataTables:
' _DtFrontEnd, the sales schema extended with stock, price and under-stock columns, and
' _DtMagazinoInsert, the warehouse schema. The constructor reopens an existing document by loading
' its stored rows and replaying each non-zero quantity through the same entry fields a user would
' fill: TxtIsbn, one of three quantity-kind checkboxes, iQta, and then InserisciRiga. CaricaLibro
' resolves a 13-character ISBN into a book, a discounted price and stock figures via
' popolaMagazzino. ModificaRiga rewrites a book's row in both tables. The shared _InLoading flag
' makes SelezionaRiga return -1 while code is filling the fields.
Imports dbUtility.CalriRia.Database.Mapping
Imports dbUtility.CalriRia.Database.DBExecute
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar


Partial Public Class FrmVenditeMultiple
    Inherits Office2007Form

#Region "Variabili Private"
#End Region

#Region "Proprieta Pubbliche"
#Region "Proprieta Pubbliche"
    ''' <summary>
    ''' Reopens document iNumDoc of year iAnno for modification. The setup steps must run before the
    ''' replay loop: the schemas and the discount combo have to exist before rows are inserted.
    ''' </summary>
    Public Sub New(ByVal iNumDoc As String, ByVal iAnno As Integer, ByVal iDataCarico As Date)
        Me.InitializeComponent()
        Me.dDataCarico.Value = iDataCarico
        Me.TxtNumDoc.Text = _cMagazzino._getMaxNumeroDocumento
        Dim i As Integer

        ' The extra columns are appended to the schema returned by _GetSchemaVendite. ModificaRiga
        ' later fills Prezzo1–Prezzo3 with quantity times unit price and fills SottoScorta.
        Me._cMagazzino._GetSchemaVendite(Me._DtFrontEnd, _pErrore)
        Me._DtFrontEnd.Columns.Add("Giacenza1", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Giacenza2", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Giacenza3", Type.GetType("System.Int32"))
        Me._DtFrontEnd.Columns.Add("Prezzo1", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("Prezzo2", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("Prezzo3", Type.GetType("System.Double"))
        Me._DtFrontEnd.Columns.Add("SottoScorta", Type.GetType("System.Boolean"))

        _cMagazzino._GetSchema(_DtMagazinoInsert, _pErrore)
        ' Sets the stock-count date to January 1 of the current year, the same value
        ' popolaMagazzino sets before each query.
        Me._cSwapMagazzino.DataINS = "01/01/" & Now.Year
        _obJCassaGiornaliera._GetSchema(Me._DtCassaGiornaliera, _pErrore)
        ' Binds the discount combo and sets the checkbox Tags that CaricaLibro uses as discount
        ' percentages, so this must precede the replay below.
        ConnettiCombo()

        ' Replaces the number assigned earlier. For iNumDoc "125" the box reads "125-MOD".
        Me.TxtNumDoc.Text = iNumDoc & "-MOD"

        _pErrore = ""
        Me._cMagazzino.NDOC = iNumDoc
        Me._cMagazzino.Anno = iAnno
        ' _GetMagazzino reads NDOC and Anno from the same object it receives, so both must be set
        ' first.
        Dim dtM As DataTable = Me._cMagazzino._GetMagazzino(Me._cMagazzino, _pErrore)
        Me._InLoading = False
        If Not dtM Is Nothing Then
            If dtM.Rows.Count > 0 Then
                Try
                    ' Restores the discount type from the first stored row only. If that
                    ' assignment throws, the combo falls back to its first entry.
                    If Me.cmbSconti.DataSource Is Nothing = False Then
                        If Me.cmbSconti.Items.Count > 0 Then
                            Me.cmbSconti.SelectedValue = dtM.Rows(0)("idTipoSconto")
                        End If
                    End If
                Catch ex As Exception
                    Me.cmbSconti.SelectedIndex = 0
                End Try
            End If

            ' Each stored row can hold up to three non-zero quantities: qta1, qt2 and qt3, with
            ' those column names. Each one is replayed as a separate insertion with its own
            ' checkbox checked. Negative values are negated, so -3 is entered as 3.
            For i = 0 To dtM.Rows.Count - 1
                ' The flag is raised only while TxtIsbn is assigned. While it is set,
                ' SelezionaRiga returns -1.
                Me._InLoading = True
                Me.TxtIsbn.Text = dtM.Rows(i)("ISBN")
                Me._InLoading = False
                If CInt(dtM.Rows(i)("qta1").ToString) <> 0 Then
                    Me.CkQta1.Checked = True
                    If CInt(dtM.Rows(i)("qta1").ToString) > 0 Then
                        Me.iQta.Value = dtM.Rows(i)("qta1").ToString
                    Else
                        Me.iQta.Value = CInt(dtM.Rows(i)("qta1").ToString) * -1
                    End If
                    ' Blocks the UI thread for 100 ms before each insertion of the first two
                    ' kinds. The third kind has no pause.
                    System.Threading.Thread.Sleep(100)
                    InserisciRiga()
                End If
                If CInt(dtM.Rows(i)("qt2").ToString) <> 0 Then
                    Me._InLoading = True
                    Me.TxtIsbn.Text = dtM.Rows(i)("ISBN")
                    Me._InLoading = False
                    Me.ckQta2.Checked = True
                    If CInt(dtM.Rows(i)("qt2").ToString) > 0 Then
                        Me.iQta.Value = dtM.Rows(i)("qt2").ToString
                    Else
                        Me.iQta.Value = CInt(dtM.Rows(i)("qt2").ToString) * -1
                    End If
                    System.Threading.Thread.Sleep(100)
                    InserisciRiga()
                End If
                If CInt(dtM.Rows(i)("qt3").ToString) <> 0 Then
                    Me._InLoading = True
                    Me.TxtIsbn.Text = dtM.Rows(i)("ISBN")
                    Me._InLoading = False
                    Me.CkQta3.Checked = True
                    If CInt(dtM.Rows(i)("qt3").ToString) > 0 Then
                        Me.iQta.Value = dtM.Rows(i)("qt3").ToString
                    Else
                        Me.iQta.Value = CInt(dtM.Rows(i)("qt3").ToString) * -1
                    End If
                    InserisciRiga()
                End If
            Next

        End If
        ' After loading, the document number can no longer be edited.
        Me.TxtNumDoc.ReadOnly = True
        Me.TxtNumDoc.BackColor = Color.LightGreen
        Me.TxtNumDoc.ForeColor = Color.Navy
    End Sub

    ''' <summary>
    ''' If the constructor left an ISBN in the box, the form checks ckQta2 and then CkQta1 before
    ''' CambiaSelezioneSconto runs. Otherwise it just focuses the empty box.
    ''' </summary>
    Private Sub FrmVenditeMultiple_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me._InLoading = False
        If Me.TxtIsbn.Text.Trim.Length = 0 Then
            Me.TxtIsbn.Text = ""
            Me.TxtIsbn.Focus()
        Else
            Me.ckQta2.Checked = True
            Me.CkQta1.Checked = True
            CambiaSelezioneSconto()
        End If
    End Sub

#End Region


#End Region


#Region "Procedure Private"

    ''' <summary>
    ''' Copies the selected grid rows back into the entry fields. Each selected row overwrites the
    ''' previous one, so only the last row's values remain. Within a row, the last positive quantity
    ''' among nuovo, usato and saggio is the one left in iQta. Any exception clears _InLoading and
    ''' stops the loop.
    ''' </summary>
    Private Sub PopolaDettaglioBox()
        Dim gscRigheSelezionate As iGSelectedRowsCollection = Me.IGridRisultato.SelectedRows()
        Dim I As Integer
        For I = 0 To gscRigheSelezionate.Count - 1
            Try
                ' TxtIsbn is assigned before _InLoading is raised, so the flag does not cover this
                ' assignment.
                Me.TxtIsbn.Text = gscRigheSelezionate(I).Cells("ISBN").Value.ToString
                Me._InLoading = True
                If gscRigheSelezionate(I).Cells("Qta_nuovo").Value > 0 Then
                    Me.CkQta1.Checked = True
                    Me.iQta.Value = gscRigheSelezionate(I).Cells("Qta_nuovo").Value
                End If
                If gscRigheSelezionate(I).Cells("Qta_Usato").Value > 0 Then
                    Me.ckQta2.Checked = True
                    Me.iQta.Value = gscRigheSelezionate(I).Cells("Qta_Usato").Value
                End If
                If gscRigheSelezionate(I).Cells("Qta_saggio").Value > 0 Then
                    Me.CkQta3.Checked = True
                    Me.iQta.Value = gscRigheSelezionate(I).Cells("Qta_saggio").Value
                End If
                If gscRigheSelezionate(I).Cells("SottoScorta").Value = True Then
                    Me.CkInserissciSottoScorta.Checked = True
                Else
                    Me.CkInserissciSottoScorta.Checked = False
                End If
                Me._InLoading = False
            Catch ex As Exception
                Me._InLoading = False
                Exit For
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Returns -1 while _InLoading is set or when a selected row's Fk_Analib cannot be converted.
    ''' Returns iCodiceLibro when it is non-zero. Otherwise it returns the code of the last selected
    ''' row, or 0 when nothing is selected.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal iCodiceLibro As Integer = 0) As Integer
        If Me._InLoading Then
            Return -1
        End If
        Dim CdPar As Integer = 0
        Dim IsbnLibro As String = ""
        If iCodiceLibro = 0 Then
            Dim gscRigheSelezionate As iGSelectedRowsCollection = Me.IGridRisultato.SelectedRows()
            Dim I As Integer
            For I = 0 To gscRigheSelezionate.Count - 1
                CdPar = 0
                Try
                    CdPar = Convert.ToInt32(gscRigheSelezionate(I).Cells("Fk_Analib").Value.ToString)
                    IsbnLibro = gscRigheSelezionate(I).Cells("ISBN").Value.ToString
                Catch ex As Exception
                    Return -1
                End Try
            Next
        Else
            CdPar = iCodiceLibro
        End If
        ' _pErrore is cleared only when a positive book code was found.
        If CdPar > 0 Then
            _pErrore = ""
        End If
        Return CdPar
    End Function

    ''' <summary>
    ''' Shows the three stock counts for Iisbn and returns their sum. Blank values in the first
    ''' result row count as 0. For counts 2, blank and -1 the boxes show 2, 0 and -1, and the method
    ''' returns 1.
    ''' </summary>
    Private Function popolaMagazzino(ByVal Iisbn As String, _
                                              ByVal FlagInserimentoDaRicerca As Boolean) As Integer
        Me._cSwapMagazzino.isbn = Iisbn
        Me._cSwapMagazzino.DataINS = "01/01/" & Now.Year
        Dim dtConteggi As DataTable = Me._cSwapMagazzino._GetConteggiProvenienzaIN(Me._cSwapMagazzino, "", "", _pErrore)
        Dim iQt1, iqt2, iqt3 As Integer
        iQt1 = IIf(dtConteggi.Rows(0)(0).ToString.Trim.Length > 0, dtConteggi.Rows(0)(0), 0)
        iqt2 = IIf(dtConteggi.Rows(0)(1).ToString.Trim.Length > 0, dtConteggi.Rows(0)(1), 0)
        iqt3 = IIf(dtConteggi.Rows(0)(2).ToString.Trim.Length > 0, dtConteggi.Rows(0)(2), 0)


        Dim iQtaMagazzino As Integer = iQt1 + iqt2 + iqt3
        Me.iGiacenza1.Value = iQt1
        Me.iGiacenza2.Value = iqt2
        Me.iGiacenza3.Value = iqt3
        ' Each stock box is colored by sign: light yellow for zero, light green for positive,
        ' light coral for negative.
        Select Case Me.iGiacenza1.Value
            Case 0
                Me.iGiacenza1.BackColor = Color.LightYellow
                Me.iGiacenza1.ForeColor = Color.DarkBlue
            Case Is > 0
                Me.iGiacenza1.BackColor = Color.LightGreen
                Me.iGiacenza1.ForeColor = Color.DarkBlue
            Case Else
                Me.iGiacenza1.BackColor = Color.LightCoral
                Me.iGiacenza1.ForeColor = Color.DarkBlue
        End Select
        Select Case Me.iGiacenza2.Value
            Case 0
                Me.iGiacenza2.BackColor = Color.LightYellow
                Me.iGiacenza2.ForeColor = Color.DarkBlue
            Case Is > 0
                Me.iGiacenza2.BackColor = Color.LightGreen
                Me.iGiacenza2.ForeColor = Color.DarkBlue
            Case Else
                Me.iGiacenza2.BackColor = Color.LightCoral
                Me.iGiacenza2.ForeColor = Color.DarkBlue
        End Select
        Select Case Me.iGiacenza3.Value
            Case 0
                Me.iGiacenza3.BackColor = Color.LightYellow
                Me.iGiacenza3.ForeColor = Color.DarkBlue
            Case Is > 0
                Me.iGiacenza3.BackColor = Color.LightGreen
                Me.iGiacenza3.ForeColor = Color.DarkBlue
            Case Else
                Me.iGiacenza3.BackColor = Color.LightCoral
                Me.iGiacenza3.ForeColor = Color.DarkBlue
        End Select
        Return iQtaMagazzino
    End Function
    ''' <summary>
    ''' Only trimmed lengths of 13 and 0 are handled. Any other length leaves every field as it is.
    ''' </summary>
    Private Sub CaricaLibro()
        Select Case Me.TxtIsbn.Text.Trim.Length
            Case 13 'isbn nuovo  
                Me._ObjLibro = New ANLIB0F(Me.TxtIsbn.Text.Trim.ToUpper)
                ' A CDPAR of 0 or less means the ISBN was not found. In that case the user is
                ' warned and the text turns red.
                If Me._ObjLibro.CDPAR > 0 Then
                    Me.iQta.Value = 1
                    Me.TxtTitolo.Text = Me._ObjLibro.TITOLO
                    ' The price is the list price minus the checked box's Tag percentage. For EURO
                    ' 20 and Tag 15 this gives 20 - 3 = 17. If several boxes are checked, the
                    ' later check wins, so kind 3 has the highest priority.
                    If Me.CkQta1.Checked = True Then
                        Me.Dprezzo.Value = Me._ObjLibro.EURO - ((Me._ObjLibro.EURO * Me.CkQta1.Tag) / 100)
                    End If
                    If Me.ckQta2.Checked = True Then
                        Me.Dprezzo.Value = Me._ObjLibro.EURO - ((Me._ObjLibro.EURO * Me.ckQta2.Tag) / 100)
                    End If
                    If Me.CkQta3.Checked = True Then
                        Me.Dprezzo.Value = Me._ObjLibro.EURO - ((Me._ObjLibro.EURO * Me.CkQta3.Tag) / 100)
                    End If
                    Me.CmdPulisci.Enabled = True
                    Me.cmdAdd.Enabled = True
                    Me.CmdSchedaLibro.Enabled = True
                    Me.TxtIsbn.ForeColor = Color.Blue

                    ' Fills the stock boxes. The returned total is not used here.
                    popolaMagazzino(Me.TxtIsbn.Text.Trim.ToUpper, False)
                Else
                    MessageBox.Show("Attenzione !!!" & vbCrLf & "il Codice ISBN digitato non esiste in archivio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.TxtIsbn.ForeColor = Color.Red
                End If
                Exit Sub
            Case 0
                GoTo 10
        End Select

        Exit Sub

10:
        ' An empty ISBN resets the book, prices, stock, quantity and title, and disables the
        ' buttons that need a book.
        Me._ObjLibro = New ANLIB0F
        Me.Dprezzo.Value = 0
        Me.iGiacenza1.Value = 0
        Me.iGiacenza2.Value = 0
        Me.iGiacenza3.Value = 0
        Me.iOrdinato.Value = 0
        Me.iQta.Value = 0
        Me.CmdPulisci.Enabled = False
        Me.TxtTitolo.Text = ""
        Me.cmdAdd.Enabled = False
        Me.CmdSchedaLibro.Enabled = False

    End Sub
    ''' <summary>
    ''' Binds the discount tables to cmbSconti. When the query returns nothing, a placeholder row
    ''' with id -1 and zero discounts is inserted at position 0. If the table itself is null, one is
    ''' built with the needed columns first.
    ''' </summary>
    Private Sub ConnettiCombo()
        Dim iObj As New DIZ_SCONTI
        Dim iDt As DataTable = iObj._GetAllRecord(_pErrore)

        If iDt Is Nothing OrElse iDt.Rows.Count = 0 Then
            If iDt Is Nothing Then
                iDt = New DataTable
                iDt.Columns.Add("id", Type.GetType("System.Int32"))
                iDt.Columns.Add("Denominazione", Type.GetType("System.String"))
                iDt.Columns.Add("Sconto1", Type.GetType("System.Double"))
                iDt.Columns.Add("Sconto2", Type.GetType("System.Double"))
                iDt.Columns.Add("Sconto3", Type.GetType("System.Double"))
            End If
            Dim r As DataRow = iDt.NewRow
            r("id") = -1
            r("Denominazione") = "- Nessuna Tab. Sconti -"
            r("Sconto1") = 0
            r("Sconto2") = 0
            r("Sconto3") = 0
            iDt.Rows.InsertAt(r, 0)
        End If
        Me.cmbSconti.DisplayMember = "Denominazione"
        Me.cmbSconti.ValueMember = "id"
        Me.cmbSconti.DataSource = iDt
        Me.cmbSconti.SelectedIndex = 0
        ' The Tags take the discounts of row 0, the same row selected just above. CaricaLibro
        ' reads them as percentages.
        Me.CkQta1.Tag = iDt.Rows(0)("Sconto1")
        Me.ckQta2.Tag = iDt.Rows(0)("Sconto2")
        Me.CkQta3.Tag = iDt.Rows(0)("Sconto3")
    End Sub


    ''' <summary>
    ''' Rewrites the row of book iCdPar in both tables so that only quantity kind itipoQta is
    ''' non-zero. For kind 2, quantity 3 and prezzo 12.5: Qta_Usato is 3, Prezzo2 is 37.5 and Tot is
    ''' 37.5. A kind outside 1–3 leaves the quantities alone but still recomputes the totals.
    ''' </summary>
    Private Sub ModificaRiga(ByVal iCdPar As Integer, _
                             ByVal itipoQta As Integer, _
                             ByVal iQuantita As Integer, _
                             ByVal prezzo As Double, _
                             ByVal iflagSottoScorta As Boolean, _
                             ByVal iFlagConnettiGriglia As Boolean, _
                             ByVal IFlagDaRicerca As Boolean)

        Dim iCountRighe As Integer = 0
        Dim oLibro As New ANLIB0F(iCdPar)
        If Not _HashIdLibri Is Nothing Then
            iCountRighe = _HashIdLibri.Count
        End If


        Dim iKeyCode As Integer = iCdPar
        ' Only the first matching row in _DtFrontEnd is changed, because the loop exits after the
        ' update.
        For Each r In Me._DtFrontEnd.Rows
            If r("Fk_AnaLib") = iKeyCode Then
                Dim iQtaFinale As Integer = 0
                Select Case itipoQta
                    Case 1
                        r("Qta_Nuovo") = iQuantita
                        r("Qta_Usato") = 0
                        r("Qta_Saggio") = 0
                        r("Prezzo1") = prezzo * iQuantita
                        r("Prezzo2") = 0
                        r("Prezzo3") = 0
                        iQtaFinale = r("Qta_Nuovo")
                    Case 2
                        r("Qta_Nuovo") = 0
                        r("Qta_Usato") = iQuantita
                        r("Qta_Saggio") = 0
                        r("Prezzo1") = 0
                        r("Prezzo2") = prezzo * iQuantita
                        r("Prezzo3") = 0
                        iQtaFinale = r("Qta_Usato")
                    Case 3
                        r("Qta_Nuovo") = 0
                        r("Qta_Usato") = 0
                        r("Qta_Saggio") = iQuantita
                        r("Prezzo1") = 0
                        r("Prezzo2") = 0
                        r("Prezzo3") = prezzo * iQuantita
                        iQtaFinale = r("Qta_Saggio")
                End Select

                iQtaFinale = r("Qta_Nuovo") + r("Qta_Usato") + r("Qta_Saggio")
                r("Tot") = iQtaFinale * prezzo
                ' Prezzo keeps the book's list price, while PREZZO_SCONTATO keeps the unit price
                ' that was passed in.
                r("Prezzo") = oLibro.EURO
                r("PREZZO_SCONTATO") = prezzo
                r("SottoScorta") = iflagSottoScorta
                Exit For
            End If

        Next

        ' Unlike the loop above, this one does not exit, so every matching warehouse row is
        ' updated. Here Prezzo is the line total, not a unit price.
        For Each r In Me._DtMagazinoInsert.Rows
            If r("Fk_AnaLib") = iKeyCode Then
                Dim iQtaFinale As Integer = 0
                Select Case itipoQta
                    Case 1
                        r("Qta_Nuovo") = iQuantita
                        r("Qta_Usato") = 0
                        r("Qta_Saggio") = 0
                    Case 2
                        r("Qta_Usato") = iQuantita
                        r("Qta_Nuovo") = 0
                        r("Qta_Saggio") = 0
                    Case 3
                        r("Qta_Saggio") = iQuantita
                        r("Qta_Nuovo") = 0
                        r("Qta_Usato") = 0
                End Select
                iQtaFinale = r("Qta_Nuovo") + r("Qta_Usato") + r("Qta_Saggio")
                r("Prezzo") = iQtaFinale * prezzo
                Try
                    ' If reading the combo value throws, the discount id is stored as -1, matching
                    ' the placeholder id used in ConnettiCombo.
                    r("idTipoSconto") = Me.cmbSconti.SelectedValue
                Catch ex As Exception
                    r("idTipoSconto") = -1
                End Try

            End If

        Next
        ' AcceptChanges marks the edited rows as Unchanged in both tables.
        Me._DtFrontEnd.AcceptChanges()
        Me._DtMagazinoInsert.AcceptChanges()
        If iFlagConnettiGriglia = True Then
            ConnettiGriglia()
        End If
    End Sub

    Private Sub InserisciRiga()
        ' The checks run in order, so when several boxes are checked the highest kind wins.
        Dim iTipoQta As Integer = 0
        Dim iQtaCassa As Integer = 0
        If Me.CkQta1.Checked = True Then
            iTipoQta = 1
        End If
        If Me.ckQta2.Checked = True Then
            iTipoQta = 2
        End If
        If Me.CkQta3.Checked = True Then
            iTipoQta = 3
        End If
        ' Uses the book last loaded into _ObjLibro together with the current quantity and price
        ' fields, so CaricaLibro or the constructor must have set them first.
        Inserisci(Me._ObjLibro.CDPAR, iTipoQta, Me.iQta.Value, Me.Dprezzo.Value, True, False)

        ' The save, sell-and-print, delete and book-card buttons are enabled once the first row is
        ' inserted.
        If Me.cmdSalva.Enabled = False Then
            Me.cmdSalva.Enabled = True
            Me.cmdVendiEStampa.Enabled = True
            Me.cmdCancella.Enabled = True
            Me.CmdSchedaLibro.Enabled = True
        End If
        Me.cmdAdd.Enabled = True

        ' Clears the ISBN and returns focus for the next entry. DoEvents then processes pending
        ' messages so the hidden wait label repaints at once.
        Me.TxtIsbn.Text = ""
        Me.TxtIsbn.Focus()
        Me.lblWait.Visible = False
        Me.lblWait.Refresh()
        Application.DoEvents()
    End Sub
#End Region




End Class
