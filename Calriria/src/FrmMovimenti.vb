' Shows either a list of warehouse movements or the stock table in one SuperGrid, and opens the
' dialogs that add, edit, delete and print movements. The movement checkboxes pick a
' TIPO_OPERAZIONE and Provenienza pair. ConnettiListaMovimenti sets that pair on a fresh
' TBL_CARICO and calls _GetDettaglioCarico, then stores the result in DtMovimenti, binds it and
' reshapes the columns with the matching layout routine. The stock view binds a separate table
' through ConnettiInventario and leaves DtMovimenti as it was. The print handlers filter
' DtMovimenti by the selected document number, and every handler that changes or prints data
' reloads the movement list when it finishes.
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmMovimenti
    ''' <summary>
    ''' Query object holding the filter values. Each load replaces it with a new TBL_CARICO, so
    ''' values set by an earlier load or action never carry over.
    ''' </summary>
    Dim ObjMovimenti As New TBL_CARICO
    ''' <summary>
    ''' Holds the movement list loaded most recently. The three print handlers read it, and the
    ''' stock load does not replace it, so printing always works from the last movement list, not
    ''' from what the stock view shows.
    ''' </summary>
    Dim DtMovimenti As New DataTable("Movimenti")
    Private Sub FrmMovimenti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The first load uses whatever checkbox states the form starts with, and it runs before
        ' the window is maximized.
        ConnettiListaMovimenti()
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub ConnettiListaMovimenti()
        ' The panel is shown and the timer started, then the 100 ms sleep and DoEvents let the
        ' panel paint before the query blocks the UI thread.
        CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()

        ObjMovimenti = New TBL_CARICO
        Dim tipo As String = ""
        Dim provenienza As String = ""

        ' The four checks run in sequence and none exits early, so if several boxes are checked
        ' the last one tested wins. For example, CkSoloCarico plus CkSoloreso gives tipo "" and
        ' provenienza "RESO MAGAZZINO". If none is checked, both values stay empty, the same as
        ' CkSCarico_E_Carico, and no label color changes. Navy marks the active filter label and
        ' red marks the others.
        If CkSCarico_E_Carico.Checked = True Then
            tipo = ""
            provenienza = ""
            CkSoloreso.TextColor = Color.Red
            CkSoloCarico.TextColor = Color.Red
            CkSoloScarico.TextColor = Color.Red
            CkSCarico_E_Carico.TextColor = Color.Navy
            T_Reso_A_Fornitore.Enabled = False
        End If
        If CkSoloScarico.Checked = True Then
            tipo = "SCA"
            provenienza = ""
            CkSoloreso.TextColor = Color.Red
            CkSoloCarico.TextColor = Color.Red
            CkSoloScarico.TextColor = Color.Navy
            CkSCarico_E_Carico.TextColor = Color.Red
            T_Reso_A_Fornitore.Enabled = False
        End If
        If CkSoloCarico.Checked = True Then
            tipo = "CAR"
            provenienza = ""
            CkSoloreso.TextColor = Color.Red
            CkSoloCarico.TextColor = Color.Navy
            CkSoloScarico.TextColor = Color.Red
            CkSCarico_E_Carico.TextColor = Color.Red
            T_Reso_A_Fornitore.Enabled = False
        End If

        ' Of the four branches, only this one enables the supplier-return print button; the other
        ' three disable it.
        If CkSoloreso.Checked = True Then
            tipo = ""
            provenienza = "RESO MAGAZZINO"
            CkSoloreso.TextColor = Color.Navy
            CkSoloCarico.TextColor = Color.Red
            CkSoloScarico.TextColor = Color.Red
            CkSCarico_E_Carico.TextColor = Color.Red
            T_Reso_A_Fornitore.Enabled = True
        End If

        ' These two properties are the only ones set on the fresh object, so they are the whole
        ' filter that _GetDettaglioCarico receives.
        ObjMovimenti.TIPO_OPERAZIONE = tipo
        ObjMovimenti.Provenienza = provenienza
        DtMovimenti = ObjMovimenti._GetDettaglioCarico(ObjMovimenti, _pErrore)

        ' Binding rebuilds the grid columns from the returned table. The layout call below must
        ' come after it, because it walks the columns this binding creates.
        Dgv_Movimenti.PrimaryGrid.DataSource = DtMovimenti
        Dgv_Movimenti.PrimaryGrid.DataMember = DtMovimenti.TableName
        Dgv_Movimenti.Refresh()

        ModificaLayOutListaMoviementi()
        System.Windows.Forms.Application.DoEvents()
        ' The progress indicators are turned off only after the layout and a last DoEvents, so the
        ' grid is repainted with its final columns while the panel is still shown.
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
    End Sub
    ''' <summary>
    ''' Uses the same progress handling as ConnettiListaMovimenti. The stock table lives only in the
    ''' local variable, which is why DtMovimenti keeps the previous movement list.
    ''' </summary>
    Private Sub ConnettiInventario()
        CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()

        ObjMovimenti = New TBL_CARICO
        Dim Invetario As New DataTable("Movimenti")
        Invetario = ObjMovimenti._GetMagazzino(ObjMovimenti, _pErrore)

        ' Clearing DataSource first drops the movement binding before the stock table is attached.
        Dgv_Movimenti.PrimaryGrid.DataSource = Nothing
        Dgv_Movimenti.PrimaryGrid.DataSource = Invetario
        Dgv_Movimenti.PrimaryGrid.DataMember = Invetario.TableName
        Dgv_Movimenti.Refresh()

        ModificaLayOutInventario()
        System.Windows.Forms.Application.DoEvents()
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
        ' Delete and edit are switched off here. Dgv_Movimenti_Click and SelectionChanged keep
        ' them off for as long as Check_View_Inventario is checked.
        T_del.Enabled = False
        T_Modifica.Enabled = False
    End Sub
    ''' <summary>
    ''' Matches columns by their upper-cased name, so the case of the table's column names does not
    ''' matter. Any column not listed falls to Case Else and is hidden, so a new column from
    ''' _GetMagazzino stays invisible until a Case is added. No column in this layout gets
    ''' DisplayIndex 0.
    ''' </summary>
    Private Sub ModificaLayOutInventario()

        For i As Integer = 0 To Dgv_Movimenti.PrimaryGrid.Columns.Count - 1
            Select Case Dgv_Movimenti.PrimaryGrid.Columns(i).Name.ToUpper()
                Case "ISBN"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Isbn"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 1
                Case "TITOLO"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Titolo"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 2
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 250
                Case "AUTORE"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Autore"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 2
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 170
                ' The three quantity columns share one style: bold Tahoma, centered, 50 px wide.
                ' Their names must be exactly QTA1, QT2 and QT3, apart from case, or they are
                ' hidden.
                Case "QTA1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Gia. 1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 3
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "QT2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Gia. 2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 4
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "QT3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Gia. 3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 5
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case Else
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = False

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Uses the same scheme as the stock layout: case-insensitive names and every unlisted column
    ''' hidden. The intended order is date, ISBN, title and author, three load columns, three unload
    ''' columns, type, document number, then document date.
    ''' </summary>
    Private Sub ModificaLayOutListaMoviementi()

        For i As Integer = 0 To Dgv_Movimenti.PrimaryGrid.Columns.Count - 1
            Select Case Dgv_Movimenti.PrimaryGrid.Columns(i).Name.ToUpper()
                Case "DATAINS"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Data Oper."
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 0
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 80
                Case "ISBN"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Isbn"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 1
                Case "TITOLO"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Titolo"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 2
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 250
                Case "AUTORE"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Autore"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 2
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 170
                ' Load quantities are dark green and the unload columns below are dark red, so
                ' each cell's direction shows by color alone.
                Case "CARICO1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Car. 1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 3
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkGreen
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "CARICO2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Car. 2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 4
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkGreen
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "CARICO3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Car. 3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 5
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkGreen
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "SCARICO1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Sca. 1"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 6
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkRed
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "SCARICO2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Sca. 2"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 7
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkRed
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                Case "SCARICO3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Sca. 3"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 8
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.DarkRed
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
                    Dgv_Movimenti.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 50
                ' SelectionChanged compares cell 12 of the selected row with type values such as
                ' "RESO MAGAZZINO". That lookup is by position in the returned table, so the
                ' DisplayIndex set here has no effect on it.
                Case "PROVENIENZA"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "TIPO MOV."
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 9
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 150
                Case "NDOC"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "N° Doc"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 10
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 70
                Case "DATADOCUMENTO"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).HeaderText = "Data Doc"
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = True
                    Dgv_Movimenti.PrimaryGrid.Columns(i).DisplayIndex = 11
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Width = 80
                Case Else
                    Dgv_Movimenti.PrimaryGrid.Columns(i).Visible = False

            End Select
        Next
    End Sub
    ''' <summary>
    ''' Acts only when the box becomes checked; clearing it does nothing. The movement-type group is
    ''' disabled because its filters only feed ConnettiListaMovimenti.
    ''' </summary>
    Private Sub Check_View_Inventario_CheckedChanged(sender As Object, e As EventArgs) Handles Check_View_Inventario.CheckedChanged
        If Check_View_Inventario.Checked = True Then
            Check_View_Inventario.TextColor = Color.Navy
            Ck_View_Movimenti.TextColor = Color.Red

            ConnettiInventario()
            GrTipoMovimenti.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Reloads with the current movement filters and re-enables the filter group that the stock
    ''' view disabled.
    ''' </summary>
    Private Sub Ck_View_Movimenti_CheckedChanged(sender As Object, e As EventArgs) Handles Ck_View_Movimenti.CheckedChanged
        If Ck_View_Movimenti.Checked = True Then
            Ck_View_Movimenti.TextColor = Color.Navy
            Check_View_Inventario.TextColor = Color.Red
            ConnettiListaMovimenti()
            GrTipoMovimenti.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' CheckedChanged also fires when a box is cleared, so every change reloads. A click that
    ''' clears one filter box and checks another triggers two loads.
    ''' </summary>
    Private Sub CkSoloCarico_CheckedChanged(sender As Object, e As EventArgs) Handles CkSoloCarico.CheckedChanged
        ConnettiListaMovimenti()

    End Sub
    Private Sub CkSoloScarico_CheckedChanged(sender As Object, e As EventArgs) Handles CkSoloScarico.CheckedChanged
        ConnettiListaMovimenti()

    End Sub
    Private Sub CkSCarico_E_Carico_CheckedChanged(sender As Object, e As EventArgs) Handles CkSCarico_E_Carico.CheckedChanged
        ConnettiListaMovimenti()

    End Sub
    Private Sub CkSoloreso_CheckedChanged(sender As Object, e As EventArgs) Handles CkSoloreso.CheckedChanged
        ConnettiListaMovimenti()

    End Sub
    ''' <summary>
    ''' This reloads whichever view mode is checked.
    ''' </summary>
    Private Sub T_Aggiorna_Click(sender As Object, e As EventArgs) Handles T_Aggiorna.Click
        If Check_View_Inventario.Checked = True Then
            ConnettiInventario()
        Else
            ConnettiListaMovimenti()
        End If

    End Sub
    Private Sub T_Modifica_Click(sender As Object, e As EventArgs) Handles T_Modifica.Click
        ' Same guard as the other row actions: with no selected row it warns and leaves the data
        ' untouched.
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Only the first selected row is used. NDOC and DataDocumento are read by cell name, and
        ' Anno is the year of DataDocumento, which is passed along to FrmVenditeMultiple.
        Dim carico As New TBL_CARICO
        carico.NDOC = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("NDOC").value
        carico.DataDocumento = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("DataDocumento").value
        carico.Anno = carico.DataDocumento.Year
        Dim MultipliArticoli As FrmVenditeMultiple = New FrmVenditeMultiple(carico.NDOC, carico.Anno, carico.DataDocumento)
        MultipliArticoli.ShowDialog(Me)
        ' Nothing changes unless the dialog reports _Esito True. Then every ISBN in the table that
        ' _GetMagazzino returns for this object is deleted under the current NDOC, and afterwards
        ' the document number is renamed with "-MOD" appended, so "105" becomes "105-MOD". The
        ' deletions must come first, because they match rows by the original NDOC.
        If MultipliArticoli._Esito = True Then
            carico.NDOC = carico.NDOC
            Dim DtSuporto As DataTable = carico._GetMagazzino(carico, _pErrore)

            For i As Integer = 0 To DtSuporto.Rows.Count - 1
                Dim CaricoScarico As New TBL_CARICO
                CaricoScarico.NDOC = carico.NDOC
                CaricoScarico.isbn = DtSuporto.Rows(i)("ISBN")
                CaricoScarico._Cancella(CaricoScarico, _pErrore)
            Next
            ' The original number is passed as the old value and the suffixed one as the new
            ' value, then the list is reloaded to show the renamed document.
            carico._ModificaNDoc_DopoModifica(carico.NDOC, carico.NDOC & "-MOD", _pErrore)
            ConnettiListaMovimenti()

        End If
    End Sub
    ''' <summary>
    ''' Removes the one movement identified by the first selected row's NDOC and ISBN pair, after
    ''' confirmation, then reloads.
    ''' </summary>
    Private Sub T_del_Click(sender As Object, e As EventArgs) Handles T_del.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Only an explicit No cancels. The ISBN is shown in the prompt so the user can check which
        ' row will be deleted.
        If MessageBox.Show("Si Sta Cancellando il Libro con ISBN :" & Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").value & vbCrLf & "Si intende cofermare l'operazione ? ", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim CaricoScarico As New TBL_CARICO
        CaricoScarico.NDOC = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("NDOC").value
        CaricoScarico.isbn = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").value
        CaricoScarico._Cancella(CaricoScarico, _pErrore)
        ConnettiListaMovimenti()

    End Sub
    ''' <summary>
    ''' Opens the book card for the selected row's ISBN.
    ''' </summary>
    Private Sub TDettaglio_Click(sender As Object, e As EventArgs) Handles TDettaglio.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ISBN_Art As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").Value.ToString()
        ' The ISBN is looked up through ANLIB0F. A negative CDPAR stops the action with the same
        ' message as having no selection; otherwise CDPAR is handed to FrmSchedaLibro.
        Dim Art As New ANLIB0F(ISBN_Art)
        If Art.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim LIBERSCHEDA As New Calriria.FrmSchedaLibro(Art.CDPAR)
        LIBERSCHEDA.ShowDialog()

    End Sub
    Private Sub TAdd_MouseHover(sender As Object, e As EventArgs) Handles TAdd.MouseHover
        Me.TAdd.ShowDropDown()

    End Sub
    ''' <summary>
    ''' The selected row and its ISBN only gate the action; the return dialog is created with the
    ''' fixed label "RESO DA CLIENTE" and receives no ISBN.
    ''' </summary>
    Private Sub TAdd_Reso_Click(sender As Object, e As EventArgs) Handles TAdd_Reso.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ISBN_Art As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").Value.ToString()
        Dim Art As New ANLIB0F(ISBN_Art)
        If Art.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' FrmMagazzino's name is pushed onto _cStack before the modal dialog opens, and the list
        ' is reloaded after it closes so new rows appear.
        _cStack.addItem(My.Forms.FrmMagazzino.Name)
        Dim MovimentiReso As New FrmAddCaricoReso("RESO DA CLIENTE")
        MovimentiReso.ShowDialog()
        ConnettiListaMovimenti()
    End Sub
    ''' <summary>
    ''' Same guard and sequence as TAdd_Reso_Click, but it opens FrmAddCarico, which takes no
    ''' constructor argument.
    ''' </summary>
    Private Sub TAdd_CaricoMAg_Click(sender As Object, e As EventArgs) Handles TAdd_CaricoMAg.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ISBN_Art As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").Value.ToString()
        Dim Art As New ANLIB0F(ISBN_Art)
        If Art.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        _cStack.addItem(My.Forms.FrmMagazzino.Name)
        Dim MovimentiCarico As New FrmAddCarico
        MovimentiCarico.ShowDialog()
        ConnettiListaMovimenti()


    End Sub
    ''' <summary>
    ''' Same guard and sequence again, opening frmAddScarico with the label "RESO MAGAZZINO", the
    ''' same value the return filter uses as Provenienza.
    ''' </summary>
    Private Sub TSCARESO_Click(sender As Object, e As EventArgs) Handles TSCA_FOR.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ISBN_Art As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("ISBN").Value.ToString()
        Dim Art As New ANLIB0F(ISBN_Art)
        If Art.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf &
                                "Selezionare una riga",
                                     "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        _cStack.addItem(My.Forms.FrmMagazzino.Name)
        Dim MovimentoResoFornitore As New frmAddScarico("RESO MAGAZZINO")
        MovimentoResoFornitore.ShowDialog()
        ConnettiListaMovimenti()
    End Sub
    Private Sub TSCA_MouseHover(sender As Object, e As EventArgs) Handles TSCA.MouseHover
        Me.TSCA.ShowDropDown()
    End Sub
    ''' <summary>
    ''' Clears every column's filter expression. Data is not reloaded, so rows the grid filters had
    ''' hidden reappear from the current binding.
    ''' </summary>
    Private Sub T_PulisciFiltri_Click(sender As Object, e As EventArgs) Handles T_PulisciFiltri.Click
        For Each col As DevComponents.DotNetBar.SuperGrid.GridColumn In Dgv_Movimenti.PrimaryGrid.Columns
            col.FilterExpr = Nothing
        Next
    End Sub
    ''' <summary>
    ''' The drop-down opens on hover only while the button is enabled, so a disabled print menu
    ''' cannot be reached this way.
    ''' </summary>
    Private Sub TStampa_MouseHover(sender As Object, e As EventArgs) Handles TStampa.MouseHover
        If TStampa.Enabled Then
            TStampa.ShowDropDown()
        End If
    End Sub
    ''' <summary>
    ''' Prints one supplier-return document built from the rows of DtMovimenti that share the
    ''' selected row's NDOC.
    ''' </summary>
    Private Sub T_Reso_A_Fornitore_Click(sender As Object, e As EventArgs) Handles T_Reso_A_Fornitore.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare la riga con il numero di Reso per il quale si vuole effettuare la stampa ", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' A negative FKDISTRIB in the selected row stops the print with a warning.
        If Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("FKDISTRIB").Value < 0 Then
            MessageBox.Show("Attenzione, il reso che si è selezionato, è un reso DA cliente non un reso A Fornitore", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' NDOC is trimmed and its single quotes are doubled for DataView filter syntax, so 12'B
        ' becomes NDOC ='12''B'. ToTable then copies only that document's rows from the last
        ' loaded movement list.
        Dim NumeroDocumento As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("NDOC").Value.ToString()
        Dim FiltraByNumeroDoc As DataView = DtMovimenti.DefaultView
        FiltraByNumeroDoc.RowFilter = " NDOC ='" & NumeroDocumento.Trim().Replace("'", "''") & "'"
        Dim DtStampa As DataTable = FiltraByNumeroDoc.ToTable
        Dim printForm As FrmStampeOrdini
        ' The first argument is the key FrmStampeOrdini receives, and the title carries the
        ' document number.
        printForm = New Calriria.FrmStampeOrdini("RESODAMAGAZINO", DtStampa, -1, "", -1, "Stampa Reso (Fornitore) N° " & NumeroDocumento, False, False)
        printForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here. The
        ' reload then replaces DtMovimenti with a new table, so the RowFilter set on the old
        ' DefaultView does not reach later prints.
        printForm.Dispose()
        ConnettiListaMovimenti()
    End Sub

    ''' <summary>
    ''' Follows the same steps as the supplier-return print, including the FKDISTRIB check, but
    ''' passes the key "RESODACLIENTE" and its own title.
    ''' </summary>
    Private Sub T_Reso_Da_Cliente_Click(sender As Object, e As EventArgs) Handles T_Reso_Da_Cliente.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare la riga con il numero di Reso per il quale si vuole effettuare la stampa ", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("FKDISTRIB").Value < 0 Then
            MessageBox.Show("Attenzione, il reso che si è selezionato, è un reso DA cliente non un reso A Fornitore", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim NumeroDocumento As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("NDOC").Value.ToString()
        Dim FiltraByNumeroDoc As DataView = DtMovimenti.DefaultView
        FiltraByNumeroDoc.RowFilter = " NDOC ='" & NumeroDocumento.Trim().Replace("'", "''") & "'"
        Dim DtStampa As DataTable = FiltraByNumeroDoc.ToTable
        Dim printForm As FrmStampeOrdini
        printForm = New Calriria.FrmStampeOrdini("RESODACLIENTE", DtStampa, -1, "", -1, "Stampa Reso (DA CLIENTE) N° " & NumeroDocumento, False, False)
        printForm.ShowDialog()
        printForm.Dispose()
        ConnettiListaMovimenti()
    End Sub

    ''' <summary>
    ''' Unlike the two return prints, this one has no FKDISTRIB check, so any selected row's
    ''' document can be printed. It passes the key "DOCUEMENTODICARICO".
    ''' </summary>
    Private Sub T_DocumentoCarico_Click(sender As Object, e As EventArgs) Handles T_DocumentoCarico.Click
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare la riga con il numero di Reso per il quale si vuole effettuare la stampa ", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim NumeroDocumento As String = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("NDOC").Value.ToString()
        Dim FiltraByNumeroDoc As DataView = DtMovimenti.DefaultView
        FiltraByNumeroDoc.RowFilter = " NDOC ='" & NumeroDocumento.Trim().Replace("'", "''") & "'"
        Dim DtStampa As DataTable = FiltraByNumeroDoc.ToTable
        Dim printForm As FrmStampeOrdini
        printForm = New Calriria.FrmStampeOrdini("DOCUEMENTODICARICO", DtStampa, -1, "", -1, "Stampa Documento di Carico N° " & NumeroDocumento, False, False)
        printForm.ShowDialog()
        printForm.Dispose()
        ConnettiListaMovimenti()
    End Sub
    Private Sub TEsci_Click(sender As Object, e As EventArgs) Handles TEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Delete and edit are enabled on click only in the movement view, matching the rule in
    ''' SelectionChanged.
    ''' </summary>
    Private Sub Dgv_Movimenti_Click(sender As Object, e As EventArgs) Handles Dgv_Movimenti.Click
        If Check_View_Inventario.Checked = False Then
            T_del.Enabled = True
            T_Modifica.Enabled = True
        Else
            T_del.Enabled = False
            T_Modifica.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Print buttons are adjusted here only while CkSCarico_E_Carico is checked. Under the other
    ''' filters they keep the state ConnettiListaMovimenti or an earlier selection gave them.
    ''' </summary>
    Private Sub Dgv_Movimenti_SelectionChanged(sender As Object, e As DevComponents.DotNetBar.SuperGrid.GridEventArgs) Handles Dgv_Movimenti.SelectionChanged

        If Check_View_Inventario.Checked = False Then
            T_del.Enabled = True
            T_Modifica.Enabled = True

            If CkSCarico_E_Carico.Checked = True Then

                Dim provenienza As String = ""
                ' Reads cell 12 by position. Any failure, such as no selected row, too few cells
                ' or a null value, leaves provenienza empty and falls to Case Else.
                Try
                    provenienza = Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells(12).value.ToString()
                Catch ex As Exception

                End Try
                ' "RESO MAGAZZINO" enables only the supplier-return print and "RESO DA CLIENTE"
                ' only the customer-return print. Any other value disables both and decides the
                ' load-document print from the load cells.
                Select Case provenienza
                    Case "RESO MAGAZZINO"
                        T_Reso_A_Fornitore.Enabled = True
                        T_Reso_Da_Cliente.Enabled = False
                        T_DocumentoCarico.Enabled = False
                    Case "RESO DA CLIENTE"
                        T_Reso_A_Fornitore.Enabled = False
                        T_Reso_Da_Cliente.Enabled = True
                        T_DocumentoCarico.Enabled = False
                    Case Else
                        T_Reso_A_Fornitore.Enabled = False
                        T_Reso_Da_Cliente.Enabled = False
                        Try
                            ' The condition reduces to enabling the button when any of Carico1,
                            ' Carico2 or Carico3 has non-blank text. For example, "", "" and "4"
                            ' enables it, while all three blank disables it. A missing cell or a
                            ' null Value throws, is caught, and disables it.
                            If Not (Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("Carico1").value.ToString().Trim.Length <= 0 AndAlso
                              Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("Carico2").value.ToString().Trim.Length <= 0) OrElse
                              Dgv_Movimenti.PrimaryGrid.SelectedRows(0).Cells("Carico3").value.ToString().Trim.Length > 0 Then
                                T_DocumentoCarico.Enabled = True
                            Else
                                T_DocumentoCarico.Enabled = False
                            End If
                        Catch ex As Exception
                            T_DocumentoCarico.Enabled = False
                        End Try
                End Select
            End If


        Else
            T_del.Enabled = False
            T_Modifica.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row's ISBN to the clipboard.
    ''' </summary>
    Private Sub T_CopiaCodiceBarra_Click(sender As Object, e As EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim StringToClipboard As String = String.Empty

        ' The clipboard is cleared only after the selection check, so with no selection it is
        ' left as it was.
        If Dgv_Movimenti.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Clipboard.Clear()
        ' The loop exits after its first pass, so only the first selected row's ISBN is copied,
        ' followed by CRLF. That is also why the wait cursor is restored right after.
        For i As Integer = 0 To Dgv_Movimenti.PrimaryGrid.SelectedRowCount - 1
            Cursor = Cursors.WaitCursor
            StringToClipboard = StringToClipboard + Dgv_Movimenti.PrimaryGrid.SelectedRows(i).Cells("ISBN").Value.ToString() + vbCrLf
            Exit For
        Next
        Cursor = Cursors.Arrow

        ' If SetText fails, the exception text is shown and the clipboard is cleared, so it ends
        ' empty rather than holding the earlier content.
        Try
            Clipboard.SetText(StringToClipboard)
        Catch ex As Exception
            MessageBox.Show("Memoria esaurita. Riprovare  " & vbCrLf & "ERR :" & ex.ToString() & "", "Errore", MessageBoxButtons.OK)
            Clipboard.Clear()
        End Try
    End Sub

End Class
