' Searches the book archive by author, title, ISBN, year, publisher and subject, then lets the
' user check books in a grid and returns them as an array of Ricerca records. CmdCerca_Click
' builds the query through AvviaRicercaPerTabellaLibri, adds a Boolean SEL column to the result,
' loads it into IGridRisultato and formats it with LayOutGriglia. Keyboard, double click and the
' toolbar buttons change the SEL checks. ValidaSelezione copies the checked rows into
' _oSetLibriSel and hides the form, while the exit button clears that array first. The caller
' reads _oSetLibriSel after the form hides.
Imports System.Windows.Forms
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture.Adozioni

Public Class FrmRicercaLibroSenzaScuola
    ''' <summary>
    ''' Result of the last search, with the extra SEL column added by CmdCerca_Click; the grid is
    ''' filled from it.
    ''' </summary>
    Private _DtRicerca As DataTable
    Private _FlagCaricamento As Boolean = False

    ''' <summary>
    ''' Output for the caller: filled by ValidaSelezione with one element per checked row, and set
    ''' to Nothing when the user exits instead.
    ''' </summary>
    Public _oSetLibriSel() As Strutture.Adozioni.Ricerca = Nothing

    Private Sub FrmRicercaLibroSenzaScuola_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call UCercaLibro.Inizializza()
    End Sub

    Private Sub FrmRicercaLibroSenzaScuola_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call UCercaLibro.SettaFocus()
    End Sub

    ''' <summary>
    ''' Copies every checked grid row into _oSetLibriSel, growing the array by one element for each
    ''' checked row in grid order. For example, with rows 0, 3 and 4 checked, J reaches 3 and the
    ''' array ends with indexes 0 to 2.
    ''' </summary>
    Private Sub ValidaSelezione()
        Me.lblrisultato.Text = "Operazione di Seleziona in Corso"
        Me.lblrisultato.Refresh()
        ' DoEvents lets the label repaint before the form is disabled and the loop runs.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        Dim i As Integer = 0
        Dim J As Integer = 0
        Dim CellValue As Object
        For i = 0 To Me.IGridRisultato.Rows.Count - 1
            CellValue = Me.IGridRisultato.Rows(i).Cells("sel").Value
            If CellValue = True Then
                J += 1

                ReDim Preserve _oSetLibriSel(J - 1)
                _oSetLibriSel(J - 1).IdLibro = CInt(Me.IGridRisultato.Rows(i).Cells("CDPAR").Value)
                ' CODMAT may hold a value CInt cannot convert, such as a null, so a failed
                ' conversion stores -1 instead of aborting the copy.
                Try
                    _oSetLibriSel(J - 1).IdMateria = CInt(Me.IGridRisultato.Rows(i).Cells("CODMAT").Value)
                Catch ex As Exception
                    _oSetLibriSel(J - 1).IdMateria = -1
                End Try
                _oSetLibriSel(J - 1).Isbn = CStr(Me.IGridRisultato.Rows(i).Cells("CODISBN").Value)
                ' A subject name that cannot be converted becomes an empty string, matching the -1
                ' fallback for the subject id.
                Try
                    _oSetLibriSel(J - 1).Materia = CStr(Me.IGridRisultato.Rows(i).Cells("MATERIA").Value)
                Catch ex As Exception
                    _oSetLibriSel(J - 1).Materia = ""
                End Try

                _oSetLibriSel(J - 1).IdEditore = CInt(Me.IGridRisultato.Rows(i).Cells("CODED").Value)
                _oSetLibriSel(J - 1).Editore = CStr(Me.IGridRisultato.Rows(i).Cells("EDITORE").Value)
                ' ToString is used instead of CStr here, so a DBNull author gives an empty string.
                _oSetLibriSel(J - 1).Autore = (Me.IGridRisultato.Rows(i).Cells("AUTORE").Value).ToString
                ' The book is not tied to an adoption yet, so the id is -1 and both flags start as
                ' "N".
                _oSetLibriSel(J - 1).IdAdozione = -1
                _oSetLibriSel(J - 1).Consigliato = "N"
                _oSetLibriSel(J - 1).Possesso = "N"
            End If
        Next

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
        ' The form is hidden, not closed, so the caller can still read _oSetLibriSel.
        Me.Hide()


    End Sub

    ''' <summary>
    ''' Writes the same check value into the SEL cell of every grid row. It is also used after
    ''' loading to replace the null values of the new column with False.
    ''' </summary>
    Private Sub SettaTuttiiCheckLibri(ByVal iFlagSett As Boolean)
        Dim i As Integer = 0
        For i = 0 To Me.IGridRisultato.Rows.Count - 1
            Me.IGridRisultato.Rows(i).Cells("sel").Value = iFlagSett
        Next

    End Sub

    ''' <summary>
    ''' Builds an ANLIB0F filter from the search control and runs the joined search query, returning
    ''' its rows as a DataTable.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaLibri() As DataTable

        'inizializzo oggetto record
        Dim oMap As dbutility.CalriRia.Database.Mapping.ANLIB0F = New dbutility.CalriRia.Database.Mapping.ANLIB0F

        'setto condizioni
        oMap.AUTORE = UCercaLibro.GetAutore
        oMap.TITOLO = UCercaLibro.GetTitoloLibro
        oMap.CODISBN = UCercaLibro.GetCodiceISBN

        ' Author, title, ISBN and edition year are always copied, whatever the control returns.
        oMap.NOVITA = UCercaLibro.GetAnnoEdizione

        'compongo campi condizione
        Dim sCodEd As String = UCercaLibro.GetCodiceEditore.ToString
        Dim sCodMat As String = UCercaLibro.GetCodiceMateria.ToString

        ' A publisher or subject code whose text is "0" means no choice, so that field is left
        ' unset. For example, a publisher code of 0 adds no publisher filter, while 12 sets CODED
        ' to 12.
        If sCodEd.Trim <> "0" Then
            oMap.CODED = UCercaLibro.GetCodiceEditore
        End If
        If sCodMat.Trim <> "0" Then
            oMap.CODMAT = UCercaLibro.GetCodiceMateria
        End If

        'eseguo query per ottenere un datatable
        Return oMap.GetRecordJoinRicerca_AsDataTable(oMap, _pErrore, True)


    End Function

    ''' <summary>
    ''' Sets a header, width and style for each known column, matched by the upper-case header text,
    ''' and hides all other columns. The hidden columns (for example CDPAR, CODMAT and CODED) keep
    ''' their values, and ValidaSelezione reads them.
    ''' </summary>
    Private Sub LayOutGriglia()

        ' BeginUpdate and EndUpdate group the many column changes into a single redraw.
        Me.IGridRisultato.BeginUpdate()

        Dim i As Integer = 0
        Dim sTesta As String = ""

        For i = 0 To Me.IGridRisultato.Cols.Count - 1
            sTesta = Me.IGridRisultato.Cols(i).Text.ToString.ToUpper
            Select Case sTesta
                ' The SEL column added after the query is shown as a check box, so the user can
                ' toggle it.
                Case "SEL"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Selezionato"
                    Me.IGridRisultato.Cols(i).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check
                Case "AUTORE"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Autore"
                    Me.IGridRisultato.Cols(i).Width = 130
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextFormatFlags = TenTec.Windows.iGridLib.iGStringFormatFlags.WordWrap
                Case "TITOLO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Titolo"
                    Me.IGridRisultato.Cols(i).Width = 200
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextFormatFlags = TenTec.Windows.iGridLib.iGStringFormatFlags.WordWrap
                Case "EDITORE"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Editore"
                    Me.IGridRisultato.Cols(i).Width = 130
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextFormatFlags = TenTec.Windows.iGridLib.iGStringFormatFlags.WordWrap
                Case "MATERIA"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Materia"
                    Me.IGridRisultato.Cols(i).Width = 130
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextFormatFlags = TenTec.Windows.iGridLib.iGStringFormatFlags.WordWrap
                Case "CLASSE"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Cl."
                    Me.IGridRisultato.Cols(i).Width = 30
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
                Case "SEZ"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Sez."
                    Me.IGridRisultato.Cols(i).Width = 40
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
                Case "EURO"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Prezzo"
                    Me.IGridRisultato.Cols(i).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.TopRight
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
                    Me.IGridRisultato.Cols(i).Width = 70
                    ' The custom format puts a literal euro sign before a grouped number with two
                    ' decimals. For example, 1234.5 shows as €1,234.50, with the separators taken
                    ' from the current culture.
                    Me.IGridRisultato.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridRisultato.Cols(i).CellStyle.ForeColor = Color.Blue
                    Me.IGridRisultato.Cols(i).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleLeft

                Case "CODISBN"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "ISBN"
                    Me.IGridRisultato.Cols(i).Width = 90
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "NOVITA"
                    Me.IGridRisultato.Cols(i).Visible = True
                    Me.IGridRisultato.Cols(i).Text = "Anno"
                    Me.IGridRisultato.Cols(i).Width = 40
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                ' Any column not listed above stays in the grid but is hidden.
                Case Else
                    Me.IGridRisultato.Cols(i).Visible = False
                    Me.IGridRisultato.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
            End Select

        Next

        Me.IGridRisultato.EndUpdate()

    End Sub

    Private Sub CmdEsciTS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _oSetLibriSel = Nothing
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clearing the array before hiding tells the caller that nothing was chosen.
    ''' </summary>
    Private Sub CmdEsciTS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsciTS2.Click
        _oSetLibriSel = Nothing
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Runs the search and shows the results. When no rows come back, it only shows a message and
    ''' restores the form.
    ''' </summary>
    Private Sub CmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCerca.Click
        Me.lblMessaggio.Visible = True
        Me.lblMessaggio.Refresh()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        _DtRicerca = AvviaRicercaPerTabellaLibri()
        If _DtRicerca Is Nothing OrElse _DtRicerca.Rows.Count = 0 Then
            MessageBox.Show("Attenzione !" & vbCrLf & "Non è stato ritrovato alcun Libro in archivio per i filtri applicati", "Nessun Libro ", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.lblMessaggio.Visible = False
            Me.lblMessaggio.Refresh()
            Application.DoEvents()
            Me.Cursor = Cursors.Arrow
            Me.Enabled = True
        Else
            ' The label uses the singular form for one book: 1 gives "1 Libro Ritrovato" and 5
            ' gives "5 Libri Ritrovati".
            Me.lblrisultato.Text = IIf(_DtRicerca.Rows.Count = 1, "1 Libro Ritrovato", CStr(_DtRicerca.Rows.Count) & " Libri Ritrovati")
            ' The SEL column is added to the DataTable before FillWithData, so the grid gets a
            ' matching column that holds the check state.
            _DtRicerca.Columns.Add("SEL", Type.GetType("System.Boolean"))
            _DtRicerca.AcceptChanges()
            Me.IGridRisultato.FillWithData(_DtRicerca)
            Call LayOutGriglia()
            ' The new column starts as nulls, so every row is set to False explicitly. The True
            ' and False comparisons in the other handlers then see real Booleans.
            Call SettaTuttiiCheckLibri(False)

            ' The form is enlarged and moved to the top left so that the wider result grid fits.
            Me.Width = 900
            Me.Height = 630

            Dim pl As Point = New Point(10, 10)
            Me.Location = pl

            Me.TabRicerca.SelectedTab = Me.TabItemRisultati

            Me.lblMessaggio.Visible = False
            Me.lblMessaggio.Refresh()
            Me.Cursor = Cursors.Arrow
            Me.Enabled = True

            Me.IGridRisultato.Focus()
            ' Selecting the first cell and then performing Down and CurRowToChecked moves the
            ' current row and updates the checked state, as the inline comments note.
            Me.IGridRisultato.Cells(0, 0).Selected = True
            Me.IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.Down) ' qui cambio riga
            Me.IGridRisultato.PerformAction(TenTec.Windows.iGridLib.iGActions.CurRowToChecked) 'flg

        End If

    End Sub

    Private Sub CmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSeleziona.Click
        Call ValidaSelezione()
    End Sub


    ''' <summary>
    ''' Enter (character 13) toggles the SEL check of the current row. The CurRow check avoids an
    ''' error when no row is current.
    ''' </summary>
    Private Sub IGridRisultato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IGridRisultato.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) AndAlso IGridRisultato.CurRow IsNot Nothing Then
            Dim selezionato As Integer = IGridRisultato.CurRow.Index
            IGridRisultato.Rows(selezionato).Cells("sel").Value = Not IGridRisultato.Rows(selezionato).Cells("sel").Value
        Else

        End If
    End Sub


    ''' <summary>
    ''' A double click toggles the SEL check of the current row, the same as pressing Enter.
    ''' </summary>
    Private Sub IGridRisultato_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridRisultato.DoubleClick
        If IGridRisultato.CurRow Is Nothing Then
            Exit Sub
        Else
            Dim selezionato As Integer = IGridRisultato.CurRow.Index
            IGridRisultato.Rows(selezionato).Cells("sel").Value = Not IGridRisultato.Rows(selezionato).Cells("sel").Value
        End If

    End Sub

    Private Sub T_LibriSelezionaALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_LibriSelezionaALL.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Call SettaTuttiiCheckLibri(True)
        Me.Enabled = True
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub T_LibriDeselezionaALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_LibriDeselezionaALL.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Call SettaTuttiiCheckLibri(False)
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Inverts the check on every row: False becomes True and True becomes False. Values that are
    ''' neither are left unchanged.
    ''' </summary>
    Private Sub T_Conferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Conferma.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        Dim i As Integer = 0
        Dim CellValue As Object
        For i = 0 To Me.IGridRisultato.Rows.Count - 1
            CellValue = Me.IGridRisultato.Rows(i).Cells("sel").Value
            If CellValue = False Then
                Me.IGridRisultato.Rows(i).Cells("sel").Value = True
            ElseIf CellValue = True Then
                Me.IGridRisultato.Rows(i).Cells("sel").Value = False
            End If
        Next

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Same action as CmdSeleziona: copy the checked rows and hide the form.
    ''' </summary>
    Private Sub T_ValidaSelezione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ValidaSelezione.Click

        Call ValidaSelezione()
    End Sub

End Class
