' Drives the book grid of the counter form: it binds and lays out the book list, loads the
' selected book's stock, adoption, order and reservation panels, and opens the modal dialogs for
' stock loading, returns, delivery, reservation, ordering and sales. SelezionaRiga is the hub. It
' reads the selected row's CDPAR and ISBN and calls the four populate routines, so the text boxes
' those routines fill hold the figures that later handlers read and pass to dialogs. Most toolbar
' handlers call it before a dialog to check the selection and again after the dialog to refresh
' the panels, and many then call AggiornaCassa. The shared flag _InLoading stops layout and
' selection work while the form is loading, and PublicVariabili._pErrore is cleared before data
' calls that report errors through it.
Option Explicit On
Option Strict Off

Imports dbUtility
Imports System.Data.SqlClient
Imports Calriria.Strutture
Imports TenTec.Windows
Imports TenTec.Windows.iGridLib
Imports TenTec.Windows.iGridLib.iGConst

Partial Public Class FrmBanco
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Magazzino"

    ''' <summary>
    ''' Fills the stock panel for one ISBN. It shows loaded, sold and balance quantities for the
    ''' new, used and sample columns plus a total, then colours each balance.
    ''' </summary>
    Private Sub popolaMagazzino(ByVal Iisbn As String)
        Dim provenienzaIN As String = "'RIASSORTIMENTO','MAGAZZINO','BANCO','PRENOTAZIONE A CLIENTE','RICEVUTO DA PRENOTAZIONE'"
        Dim provenienzaRIASS As String = "'RIASSORTIMENTO'"


        Dim dt As DataTable
        ObjMagazzino.isbn = Iisbn
        ' DataINS is set by concatenation to 1 January of the current year, so the meaning of the
        ' counts depends on how the data layer reads this string.
        ObjMagazzino.DataINS = "01/01/" & Now.Year
        PublicVariabili._pErrore = "" ' reset
        DtMagazzino = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, provenienzaIN, "", PublicVariabili._pErrore)
        ' The "CAR" query feeds the loaded figures. The "SCA" query below uses both the incoming
        ' and outgoing sources and feeds the sold figures.
        dt = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, provenienzaIN, "CAR", PublicVariabili._pErrore)
        Dim provenienzaOUT As String = "'CONSEGNA PRENOTAZIONE','VENDUTO AL BANCO'"
        DtMagazzinoVenduto = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, provenienzaIN & "," & provenienzaOUT, "SCA", PublicVariabili._pErrore)

        ' Only row 0 of the result is read, so the query must return at least one row. A blank
        ' cell, which includes DBNull since its ToString is empty, becomes "0" so the CInt sums
        ' below do not fail.
        Txt_Mag_Carico_InCorso_Nuovo.Text = IIf(dt.Rows(0).Item(0).ToString.Trim.Length > 0, dt.Rows(0).Item(0).ToString, "0")
        Txt_Mag_Carico_InCorso_usato.Text = IIf(dt.Rows(0).Item(1).ToString.Trim.Length > 0, dt.Rows(0).Item(1).ToString, "0")
        Txt_Mag_Carico_InCorso_saggio.Text = IIf(dt.Rows(0).Item(2).ToString.Trim.Length > 0, dt.Rows(0).Item(2).ToString, "0")
        ' The total is recomputed from the three boxes rather than read from the query, so it
        ' always equals nuovo + usato + saggio as displayed.
        Txt_Mag_Carico_InCorso_tot.Text = CInt(Txt_Mag_Carico_InCorso_Nuovo.Text) + CInt(Txt_Mag_Carico_InCorso_usato.Text) + CInt(Txt_Mag_Carico_InCorso_saggio.Text)

        DtMagazzino = ObjMagazzino._GetConteggi(ObjMagazzino, PublicVariabili._pErrore)
        ' The sold figure is shown with its sign flipped: a stored -4 displays as 4, and a blank
        ' cell displays as 0.
        If DtMagazzinoVenduto.Rows(0).Item(0).ToString.Trim.Length > 0 Then Txt_Mag_Venduto_Nuovo.Text = -CDbl(DtMagazzinoVenduto.Rows(0).Item(0).ToString) Else Txt_Mag_Venduto_Nuovo.Text = "0"
        If DtMagazzinoVenduto.Rows(0).Item(1).ToString.Trim.Length > 0 Then Txt_Mag_Venduto_usato.Text = -CDbl(DtMagazzinoVenduto.Rows(0).Item(1).ToString) Else Txt_Mag_Venduto_usato.Text = "0"
        If DtMagazzinoVenduto.Rows(0).Item(2).ToString.Trim.Length > 0 Then Txt_Mag_Venduto_saggio.Text = -CDbl(DtMagazzinoVenduto.Rows(0).Item(2).ToString) Else Txt_Mag_Venduto_saggio.Text = "0"
        Txt_Mag_Venduto_Tot.Text = CInt(Txt_Mag_Venduto_Nuovo.Text) + CInt(Txt_Mag_Venduto_saggio.Text) + CInt(Txt_Mag_Venduto_usato.Text)

        ' Balance = loaded minus sold, per column. For example, loaded 10 and sold 3 gives 7.
        Txt_Mag_GF_Incorso_Nuovo.Text = CInt(Txt_Mag_Carico_InCorso_Nuovo.Text) - CInt(Txt_Mag_Venduto_Nuovo.Text)
        Txt_Mag_GF_Incorso_usato.Text = CInt(Txt_Mag_Carico_InCorso_usato.Text) - CInt(Txt_Mag_Venduto_usato.Text)
        Txt_Mag_GF_Incorso_saggio.Text = CInt(Txt_Mag_Carico_InCorso_saggio.Text) - CInt(Txt_Mag_Venduto_saggio.Text)
        Txt_Mag_GF_Incorso_tot.Text = CInt(Txt_Mag_Carico_InCorso_tot.Text) - CInt(Txt_Mag_Venduto_Tot.Text)


        ' Only a strictly positive balance is navy. Zero and negative values are red, so loaded 10
        ' and sold 10 shows a red 0.
        If CInt(Txt_Mag_GF_Incorso_Nuovo.Text) > 0 Then
            Txt_Mag_GF_Incorso_Nuovo.ForeColor = Color.Navy
        Else
            Txt_Mag_GF_Incorso_Nuovo.ForeColor = Color.Red
        End If

        If CInt(Txt_Mag_GF_Incorso_usato.Text) > 0 Then
            Txt_Mag_GF_Incorso_usato.ForeColor = Color.Navy
        Else
            Txt_Mag_GF_Incorso_usato.ForeColor = Color.Red
        End If

        If CInt(Txt_Mag_GF_Incorso_saggio.Text) > 0 Then
            Txt_Mag_GF_Incorso_saggio.ForeColor = Color.Navy
        Else
            Txt_Mag_GF_Incorso_saggio.ForeColor = Color.Red
        End If

        If CInt(Txt_Mag_GF_Incorso_tot.Text) > 0 Then
            Txt_Mag_GF_Incorso_tot.ForeColor = Color.Navy
        Else
            Txt_Mag_GF_Incorso_tot.ForeColor = Color.Red
        End If

    End Sub

#End Region

#Region "General"

    ''' <summary>
    ''' Shows six known columns in fixed display order 0 to 5 (CODISBN, EDITORE, AUTORE, TITOLO,
    ''' EURO, NOVITA) with their headers, widths and styles.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        ' Skipped while the form is loading. ConnettiDataGrid relies on this when binding during
        ' load.
        If _InLoading Then Exit Sub

        Dim NomeColonna As String


        For i As Integer = 0 To DgvLibri.PrimaryGrid.Columns.Count - 1

            NomeColonna = DgvLibri.PrimaryGrid.Columns(i).Name.ToUpper.Trim
            ' Names are compared upper-cased and trimmed, so a column named " codisbn" still
            ' matches.
            Select Case NomeColonna
                Case "CODISBN"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "Isbn"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 0
                    DgvLibri.PrimaryGrid.Columns(i).Width = 95
                    DgvLibri.PrimaryGrid.Columns(i).ToolTip = "Codice Isbn del Libro"
                    DgvLibri.PrimaryGrid.Columns(i).FilterValue = ""
                Case "EDITORE"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "Editore"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).Width = 180
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 1
                Case "AUTORE"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "Autore"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).Width = 200
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 2
                Case "TITOLO"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "Titolo"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.TextColor = Color.Blue
                    DgvLibri.PrimaryGrid.Columns(i).AutoSizeMode = CType(2, DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode)
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 3
                Case "EURO"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "(€)"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.NotSet
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 4
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.Font = New Font("Tahoma", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                    ' The euro icon is read from disk under the application folder on every call.
                    ' A missing file throws here.
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.Image = Image.FromFile(Application.StartupPath & "/Img/GrigliaShared/Euro16_green.png")
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.ImageAlignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleLeft
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleRight
                    DgvLibri.PrimaryGrid.Columns(i).ResizeMode = CType(1, DevComponents.DotNetBar.SuperGrid.ColumnResizeMode)
                Case "NOVITA"
                    DgvLibri.PrimaryGrid.Columns(i).HeaderText = "Anno"
                    DgvLibri.PrimaryGrid.Columns(i).Visible = True
                    DgvLibri.PrimaryGrid.Columns(i).Width = 100
                    DgvLibri.PrimaryGrid.Columns(i).DisplayIndex = 5
                    DgvLibri.PrimaryGrid.Columns(i).CellStyles.Default.Alignment = DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter

                ' Any column not listed, including CDPAR, stays in the bound data but is hidden.
                ' SelezionaRiga still reads CDPAR from the hidden cell.
                Case Else
                    DgvLibri.PrimaryGrid.Columns(i).Visible = False
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Binds the shared book table to the grid inside BeginUpdate/EndUpdate so the grid redraws
    ''' once. Layout is applied only when the table exists, because with no data there are no
    ''' columns to style.
    ''' </summary>
    Private Sub ConnettiDataGrid()

        DgvLibri.BeginUpdate()
        DgvLibri.PrimaryGrid.DataSource = PublicDataTable.pLibri
        DgvLibri.EndUpdate()
        DgvLibri.Refresh()
        If Not PublicDataTable.pLibri Is Nothing Then
            ModificaLayoutDataGrid()
        End If

    End Sub

    ''' <summary>
    ''' Returns the selected book's CDPAR, or -1 if the form is loading, nothing is selected, or a
    ''' cell cannot be read. As a side effect it refreshes the adoptions, stock, orders and
    ''' reservations panels, which other handlers then read.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal iCodiceLibro As Integer = 0) As Integer
        ''E' possibile sia far selezionare la riga in griglia sia settare
        'uiCodiceLibro al quale è necessario popolare tutti i controlli del form
        ''( titolo tab Magazzino, dgv Adozioni di MODIFICA, dgv Prenotazioni, txt Resi, ecc..)

        If _InLoading Then Return -1
        Dim Codiceisbn As String = ""
        ' The selection check runs even when iCodiceLibro is passed, so an explicit code still
        ' needs a selected row.
        If DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then Return -1

        Dim Cdpar As Integer = 0
        If iCodiceLibro = 0 Then
            ' With several rows selected, each pass overwrites Cdpar and Codiceisbn, so the last
            ' selected row wins.
            For i As Integer = 0 To DgvLibri.PrimaryGrid.SelectedRowCount - 1
                Cdpar = 0
                Try
                    Cdpar = Convert.ToInt32(DgvLibri.PrimaryGrid.SelectedRows(i).Cells("CDPAR").value.ToString())
                    ' The ISBN is taken from cell index 1, while other handlers read the "CODISBN"
                    ' cell by name.
                    Codiceisbn = DgvLibri.PrimaryGrid.SelectedRows(i).Cells(1).Value.ToString()
                Catch ex As Exception
                    Return -1
                End Try
            Next
        Else
            ' With an explicit code Codiceisbn stays "", and that empty string is what the stock,
            ' orders and reservations routines receive.
            Cdpar = iCodiceLibro
        End If


        ' The error text is cleared only for a positive code. A CDPAR of 0 still goes on to
        ' populate and is returned as 0.
        If Cdpar > 0 Then PublicVariabili._pErrore = "" ' reset

        ' The populate calls run in this order, so popolaMagazzino's text boxes are set before any
        ' caller reads them after this function returns.
        popolaAdozioni(Cdpar)
        popolaMagazzino(Codiceisbn)
        PopolaOrdini(Codiceisbn)
        PopolaPrenotazioni(Cdpar, Codiceisbn)

        Return (Cdpar)


    End Function

    ''' <summary>
    ''' Puts the form back in read mode ("LETTURA") and re-enables the grid.
    ''' </summary>
    Private Sub ModalitaNormale()

        StatoForm = "LETTURA"
        DgvLibri.Enabled = True


    End Sub

#End Region

#Region "dgv Adozioni"


    ''' <summary>
    ''' Opens the adoption details for the selected book, but only when the adoption total already
    ''' shown is not "0".
    ''' </summary>
    Private Sub lblTotAdozioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotAdozioni.Click
        Dim Ltitolo As String = ""
        If DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then
            'Le casistiche sono o piu righe selezionate o manuale
            MessageBox.Show("Selezionare la riga per cui si intende visualizzare il dettaglio delle adozioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Cell 3 holds the title. Other fields are read by name or by index 2 further down.
        Ltitolo = DgvLibri.PrimaryGrid.SelectedRows(0).Cells(3).Value.ToString

        ' This tests the total from the last panel refresh, before SelezionaRiga runs again below.
        If TxtTotaliInCorso.Text.Trim = "0" Then
            MessageBox.Show("Non risulta nessuna nessuna adozione per il libro selezionato" & vbCrLf & Ltitolo, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        ' Refreshes all panels for the selected row and gets its CDPAR for the dialog.
        Dim cdpar As Integer = SelezionaRiga()


        Dim Mcodiceisbn As String = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").Value
        Dim Meditore As String = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("EDITORE").Value
        Dim Mautore As String = DgvLibri.PrimaryGrid.SelectedRows(0).Cells(2).Value
        Dim fadozioni As New FrmAdozioniElenco(cdpar, Mcodiceisbn, Ltitolo, Mautore, Meditore)
        fadozioni.ShowDialog()

    End Sub


#End Region

    ''' <summary>
    ''' Spins the progress indicator in steps of 10: 0, 10, …, 90, then 100 is reset to 0. DoEvents
    ''' lets the form repaint between ticks.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        'Avanzamento progress in attesa selezione libro
        CP_Caricamento.Value += 10
        If CP_Caricamento.Value = 100 Then CP_Caricamento.Value = 0
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Validates the selection through SelezionaRiga, opens the stock-loading dialog for the row's
    ''' ISBN, then refreshes the panels and the till.
    ''' </summary>
    Private Sub TCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCarico.Click
        Dim CdPar As Integer = SelezionaRiga()
        If CdPar < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Codiceisbn As String = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").Value.ToString
        ' The dialog's form name is registered with _cStack.addItem before the dialog is shown.
        Call PublicVariabili._cStack.addItem(FrmMagazzino.Name)

        Dim Car As New FrmMagazzino(Codiceisbn)

        ' ShowDialog blocks, so the refresh below runs only after the dialog closes.
        Car.ShowDialog()
        SelezionaRiga()
        AggiornaCassa()
    End Sub

    ''' <summary>
    ''' Opens the supplier-return dialog with the fixed type "RESO MAGAZZINO". No row selection is
    ''' needed.
    ''' </summary>
    Private Sub TResoFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TResoFornitore.Click
        Dim ReFornitore As New frmAddScarico("RESO MAGAZZINO")
        ReFornitore.ShowDialog()
    End Sub


    Private Sub TResoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TResoCliente.Click
        ''Reso da cliente possibile solo dalle consegnate, possibilita di resi parziali o totali
        Dim Codiceisbn As String = ""
        Try
            ' With no selected row, SelectedRows(0) throws and the handler exits silently.
            Codiceisbn = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").Value.ToString
        Catch ex As Exception
            Exit Sub
        End Try
        Dim ResoDaCliente As New FrmAddCaricoReso(Codiceisbn, "RESO DA CLIENTE")
        ResoDaCliente.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the delivery dialog for the selected book. On success it refreshes the panels and the
    ''' till and disables the delivery button.
    ''' </summary>
    Private Sub TConsegna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TConsegna.Click
        Dim CdPar As Integer = SelezionaRiga()
        If CdPar < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The quantity passed is reserved + ordered + received in progress, taken from the panel
        ' boxes. For example, 2 + 1 + 3 gives 6.
        Dim objConsegna As New FrmConsegna(CdPar, CInt(TxtInPrenotazione_InCorso.Text) + CInt(TxtOrdinato_incorso.Text) + CInt(txtricevuto_inCorso.Text))
        objConsegna.ShowDialog()
        ' _Esito is read before Close/Dispose so the result is kept after the dialog is released.
        Dim Rit As Boolean = objConsegna._Esito
        objConsegna.Close()
        objConsegna.Dispose()
        If Rit = True Then
            SelezionaRiga()
            AggiornaCassa()
            TConsegna.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the reservation dialog for the selected ISBN. Afterwards it always refreshes the
    ''' panels and the till, whatever the dialog's outcome.
    ''' </summary>
    Private Sub TPrenota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrenota.Click
        Dim Lcodiceisbn As String = ""
        Try
            Lcodiceisbn = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").value.ToString
        Catch ex As Exception
            Exit Sub
        End Try


        Call PublicVariabili._cStack.addItem("FrmPrenotaDaBanco")
        Dim prenotabanco As New FrmPrenotaDaBanco(Lcodiceisbn)
        prenotabanco.ShowDialog()
        SelezionaRiga()
        AggiornaCassa()
    End Sub

    ''' <summary>
    ''' Same pattern as reservation, but after the order dialog only the panels are refreshed and
    ''' AggiornaCassa is not called.
    ''' </summary>
    Private Sub TOrdina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TOrdina.Click


        Dim Lcodiceisbn As String = ""
        Try
            Lcodiceisbn = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").value.ToString
        Catch ex As Exception
            Exit Sub
        End Try

        Call PublicVariabili._cStack.addItem("FrmOrdineBAnco")
        Dim ordinabanco As New FrmOrdineBAnco(Lcodiceisbn)
        ordinabanco.ShowDialog()
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Opens the single-sale dialog, passing the current stock balances and the quantity on order
    ''' for the selected book.
    ''' </summary>
    Private Sub TVendita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim CdPar As Integer = SelezionaRiga()
        If CdPar < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The boxes read here were just filled by the SelezionaRiga call above, so they match the
        ' selected row. Reserved 2 plus ordered 1 gives 3.
        Dim OrdinatoInCorso As Integer = CInt(TxtInPrenotazione_InCorso.Text) + CInt(TxtOrdinato_incorso.Text)
        Dim objVendi As New FrmVendita(CdPar, CInt(Txt_Mag_GF_Incorso_Nuovo.Text), CInt(Txt_Mag_GF_Incorso_usato.Text), CInt(Txt_Mag_GF_Incorso_saggio.Text), CInt(Txt_Mag_GF_Incorso_tot.Text), OrdinatoInCorso)
        objVendi.ShowDialog()
        Dim Rit As Boolean = objVendi._Esito
        objVendi.Close()
        objVendi.Dispose()
        If Rit = True Then
            SelezionaRiga()

            AggiornaCassa()
        End If
    End Sub

    ''' <summary>
    ''' Opens the multiple-sale dialog for the selected ISBN and shows a message if no row is
    ''' selected.
    ''' </summary>
    Private Sub TVenditaMultipla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVenditaMultipla.Click
        Dim codIsbn As String = ""
        Try
            codIsbn = DgvLibri.PrimaryGrid.SelectedRows(0).Cells("CODISBN").value.ToString
        Catch ex As Exception
            MessageBox.Show("Selezionare una riga", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        Dim objVendita As New FrmVenditeMultiple(codIsbn)
        objVendita.ShowDialog()
        Dim Rit As Boolean = objVendita._Esito
        objVendita.Close()
        objVendita.Dispose()
        ' On success only the till is refreshed. The stock panel keeps its figures until the next
        ' SelezionaRiga.
        If Rit = True Then
            AggiornaCassa()
        End If

    End Sub


End Class 'End Class
