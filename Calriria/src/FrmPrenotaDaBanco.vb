''' <summary>
''' Books one title, identified by ISBN, for one or more customers picked from a grid. The
''' constructor loads the book, its publisher, the customer table and an empty bookings table. On
''' Load the book fields are filled and the customers are bound to the grid with an added SEL check
''' column. Every edit of the search box queries customers again by name and rebuilds the grid. OK
''' turns each checked customer into one booking row, inserts them all in one call and closes the
''' form.
''' </summary>
Public Class FrmPrenotaDaBanco
    Private _Isbn As String
    Private cClienti As New dbutility.CalriRia.Database.Mapping.ANACLI0F
    Private ObjEditore As dbutility.CalriRia.Database.Mapping.ANEDI0F
    Private cLibro As dbutility.CalriRia.Database.Mapping.ANLIB0F
    Private dtClienti As DataTable
    Private _DtPrenotazioni As DataTable
    Private _cPrenotazioni As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI

    Public Sub New(ByVal iISBN As String)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        _Isbn = iISBN
        ' The book must be loaded before the publisher, because the publisher is looked up by the
        ' book's CODED.
        cLibro = New dbutility.CalriRia.Database.Mapping.ANLIB0F(iISBN)
        ObjEditore = New dbutility.CalriRia.Database.Mapping.ANEDI0F(cLibro.CODED)
        ' The first customer list is loaded with the last argument False; the parameterless
        ' ConnettiClienti loads later lists with NOME set and True.
        dtClienti = cClienti.GetRecord_AsDataTable(cClienti, PublicVariabili._pErrore, False)

        ' CmdOK_Click fills rows of _DtPrenotazioni by column name, so it relies on this call
        ' having given the table the booking columns.
        _cPrenotazioni._GetSchema(_DtPrenotazioni, PublicVariabili._pErrore)

    End Sub

    Private Sub FrmPrenotaDaBanco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Popola()
        Call ConnettiClienti(dtClienti)
    End Sub

    Private Sub FrmPrenotaDaBanco_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.txtSearchCliente.Focus()
    End Sub

    Private Sub Popola()
        Me.TxtAutore.Text = cLibro.AUTORE
        Me.TxtTitolo.Text = cLibro.TITOLO
        Me.TxtEditore.Text = ObjEditore.EDITORE

        ' The length test uses the trimmed value, but Substring reads the untrimmed one, so a
        ' leading space shifts which character is taken. For example, ESAURITO "A5" appends "2005"
        ' to the publisher name.
        If (cLibro.ESAURITO.Trim.Length > 1) Then
            Me.TxtEditore.Text += String.Format("{0}{1}", "200", cLibro.ESAURITO.Substring(1, 1))
        End If

        Me.DPrezzo.Value = cLibro.EURO
        Me.txtIsbn.Text = cLibro.CODISBN

    End Sub

    Private Sub ConnettiClienti(ByVal idT As DataTable)

        ' Adding a column named SEL to a table that already has one throws, so each table can pass
        ' through here only once.
        idT.Columns.Add("SEL", Type.GetType("System.Boolean"))
        idT.AcceptChanges()

        ' Every row starts unchecked instead of DBNull, so the `= True` test in CmdOK_Click reads
        ' a Boolean.
        For i As Integer = 0 To idT.Rows.Count - 1
            idT.Rows(i)("SEL") = False
        Next

        Me.IGridRisultato.FillWithData(idT)

        Call LayOutGriglia()
    End Sub

    ''' <summary>
    ''' Each call builds a new table from the query, so adding SEL again does not collide with an
    ''' earlier table.
    ''' </summary>
    Private Sub ConnettiClienti()
        cClienti.NOME = Me.txtSearchCliente.Text
        dtClienti = cClienti.GetRecord_AsDataTable(cClienti, PublicVariabili._pErrore, True)

        dtClienti.Columns.Add("SEL", Type.GetType("System.Boolean"))
        dtClienti.AcceptChanges()

        For i As Integer = 0 To dtClienti.Rows.Count - 1
            dtClienti.Rows(i)("SEL") = False
        Next

        Me.IGridRisultato.FillWithData(dtClienti)

        Call LayOutGriglia()
    End Sub

    Private Sub LayOutGriglia()

        Me.IGridRisultato.BeginUpdate()

        For co As Integer = 0 To Me.IGridRisultato.Cols.Count - 1

            ' Headers are compared in upper case. Only SEL, NOME, INDI, CAP, COMUNE and PRO stay
            ' visible.
            Select Case Me.IGridRisultato.Cols(co).Text.ToString.ToUpper
                Case "SEL"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "Selezionato"
                    ' Turning SEL into a check cell is what lets the user mark the customers that
                    ' CmdOK_Click books.
                    Me.IGridRisultato.Cols(co).CellStyle.Type = TenTec.Windows.iGridLib.iGCellType.Check

                Case "NOME"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "Cliente"
                    Me.IGridRisultato.Cols(co).Width = 150 : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "INDI"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "indirizzo"
                    Me.IGridRisultato.Cols(co).Width = 150 : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "CAP"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "Cap"
                    Me.IGridRisultato.Cols(co).AutoWidth() : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "COMUNE"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "Comune"
                    Me.IGridRisultato.Cols(co).AutoWidth() : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case "PRO"
                    Me.IGridRisultato.Cols(co).Visible = True
                    Me.IGridRisultato.Cols(co).Text = "Pr."
                    Me.IGridRisultato.Cols(co).AutoWidth() : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False

                Case Else
                    ' Hidden columns such as CodCli stay in the grid, so CmdOK_Click can still
                    ' read their cells.
                    Me.IGridRisultato.Cols(co).Visible = False : Me.IGridRisultato.Cols(co).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.False
            End Select

        Next

        Me.IGridRisultato.EndUpdate()

    End Sub

    Private Sub Filter()
        Dim KeyValue As String = Me.txtSearchCliente.Text.ToUpper

        ' The search text is upper-cased before it goes to the grid, and then the whole customer
        ' list is queried again.
        Me.IGridRisultato.SearchAsType.SearchText = KeyValue

        Call ConnettiClienti()
    End Sub

    Private Sub txtSearchCliente_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearchCliente.ButtonCustomClick
        Dim FrmAnCli As New FrmAnagraficaCli2(True)
        FrmAnCli.ShowDialog()

        Dim IdCliente As Integer = FrmAnCli._CodiceInserito

        FrmAnCli.Dispose() : FrmAnCli.Close()

        ' A code of -1 from the customer dialog means nothing was inserted, so the grid is left as
        ' it is.
        If IdCliente = -1 Then Return

        Dim KeyValue As String = Me.txtSearchCliente.Text.ToUpper

        Me.IGridRisultato.SearchAsType.SearchText = KeyValue
        Call ConnettiClienti()

    End Sub

    Private Sub CmdEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        Dim Selezionato As Boolean = False

        For i As Integer = 0 To Me.IGridRisultato.Rows.Count - 1
            ' A row is booked only when its SEL cell holds True. Several checked rows give several
            ' bookings of the same title.
            If Me.IGridRisultato.Rows(i).Cells("SEL").Value = True Then

                Selezionato = True

                Dim newRow = _DtPrenotazioni.NewRow

                ' The ID is set to 0 and every other field is filled in by this code.
                newRow("ID") = 0
                newRow("CODCLI") = Me.IGridRisultato.Rows(i).Cells("CodCli").Value
                newRow("DENOMINAZIONE") = Me.IGridRisultato.Rows(i).Cells("Nome").Value

                newRow("Isbn") = Me.txtIsbn.Text
                newRow("FkANALIB") = cLibro.CDPAR : newRow("Fkmat") = cLibro.CODMAT
                ' The subject description is read once for each selected row, using the book's
                ' CODMAT.
                Dim Materia As New dbutility.CalriRia.Database.Mapping.ANMAT0F(cLibro.CODMAT)
                newRow("Materia") = Materia.DESCRI

                ' A booking is always one copy with no discount, so Totale equals the unit price.
                ' For example, EURO 12.50 gives PzzoUnitario 12.50 and Totale 12.50.
                newRow("Quantita") = 1 : newRow("PzzoUnitario") = cLibro.EURO
                newRow("Sconto") = 0 : newRow("Totale") = cLibro.EURO

                newRow("DataPrenotazione") = Now
                ' The order, receipt and delivery dates, and the three deposit dates, start as
                ' DBNull until those later steps happen.
                newRow("DataOrdine") = Convert.DBNull
                newRow("DataRicevuto") = Convert.DBNull
                newRow("DataConsegna") = Convert.DBNull

                newRow("Caparra1") = 0 : newRow("DataCaparra1") = Convert.DBNull
                newRow("Caparra2") = 0 : newRow("DataCaparra2") = Convert.DBNull
                newRow("Caparra3") = 0 : newRow("DataCaparra3") = Convert.DBNull

                newRow("FKSTATO") = Strutture.Prenotazioni.Stato.INSERITO
                newRow("STATO") = "Prenotato"
                _DtPrenotazioni.Rows.Add(newRow)
                ' AcceptChanges after each Add leaves every new row in the Unchanged state before
                ' the bulk insert.
                _DtPrenotazioni.AcceptChanges()
            End If
        Next

        ' With no checked row, nothing is inserted and the form stays open so the user can pick
        ' again.
        If Not Selezionato Then
            MessageBox.Show("Non si è selezionato alcun Cliente", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Inserisco le prenotazioni ...
        _cPrenotazioni._InserisciMassivo(_DtPrenotazioni, PublicVariabili._pErrore)

        ' The form closes right after the insert call, whatever was written to _pErrore.
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub txtSearchCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchCliente.TextChanged
        ' Every keystroke runs a fresh database query and rebuilds the grid, which clears any
        ' checks made so far.
        Call Filter()
    End Sub

End Class
