' Handles the booking form's reservation grid: it recomputes a row when its quantity is edited,
' enables toolbar buttons from the selected row's state, creates a customer and adds books to the
' reservation. Three in-memory tables are kept in step. _DtPrenotazioniFrontEnd holds every listed
' row with title and author, _DtNuovePrenotazioniDaSalvare holds books added but not yet saved (ID
' 0), and _DtPrenotazioniDaAggionare holds full copies of saved rows whose quantity changed. A
' row's total is quantity times unit price less the percentage discount, and AggiornaRigaInSospeso
' passes each change to an existing pending row before any new update row is queued. After a
' quantity edit or an insertion, ElaboraPrenotazioni, CalcolaTotDareAvere and
' CalcolaTotaleInConsegna run in that order to refresh the grid and totals.
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient.SqlException
Imports System.Drawing

Imports Calriria.Strutture
Imports dbutility.CalriRia
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Partial Public Class FrmAddPrenotazione2
    Inherits OfficeForm
#Region "Membri"
#End Region

    ''' <summary>
    ''' Runs after any cell commit but acts only on the quantity column. It recomputes the front-end
    ''' row that matches both the book (FkAnaLib) and the grid row's id, then routes the new values:
    ''' saved rows (ID above 0) go to the update queue, and unsaved rows (ID 0) go to the
    ''' new-reservation table. When no row matches, idExist stays -1 and only the refresh runs.
    ''' </summary>
    Private Sub IGridPrenotazione_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridPrenotazione.AfterCommitEdit
        Try
            Dim campo As String
            ' The column key is trimmed and upper-cased, so the test below ignores case and
            ' surrounding spaces.
            campo = sender.curcell.Colkey.ToString.Trim.ToUpper

            If campo <> "QUANTITA" Then
                Exit Sub
            End If

            Dim indiceRigaSel As Integer
            Dim idExist As Integer
            Dim dr As Object
            indiceRigaSel = sender.currow.index
            idExist = -1
            Cursor = Cursors.WaitCursor
            Dim fkAnaLib As Integer = IGridPrenotazione.CurRow.Cells("FkAnaLib").Value
            Dim GrandTOTALE As Double = IGridPrenotazione.Rows(IGridPrenotazione.Rows.Count - 1).Cells(13).Value
            Dim IdPrenotazione As Object = IGridPrenotazione.Rows(indiceRigaSel).Cells("id").Value
            ' Matching on id as well as FkAnaLib picks the edited row itself; the loop stops at
            ' the first match.
            For Each dr In _DtPrenotazioniFrontEnd.Rows
                If dr("FkAnaLib") = fkAnaLib Then
                    If dr("id") = IdPrenotazione Then
                        idExist = dr("ID")
                        GrandTOTALE -= dr("Totale")
                        dr("Quantita") = IGridPrenotazione.CurRow.Cells("Quantita").Value
                        ' Worked example: quantity 3, unit price 10 and discount 20 give 30 − 30 ×
                        ' 0.2 = 24.
                        dr("Totale") = dr("Quantita") * dr("PzzoUnitario") - (dr("Quantita") * dr("PzzoUnitario")) * (dr("Sconto") / 100)
                        GrandTOTALE += dr("Totale")
                        _DtPrenotazioniFrontEnd.AcceptChanges()

                        ' For a saved row, a pending update row is refreshed in place when one
                        ' exists; otherwise a full copy of the row is queued so the save has every
                        ' column.
                        If idExist > 0 Then
                            If Not AggiornaRigaInSospeso(dr) Then
                                Dim RigaDaAggiornare As DataRow
                                RigaDaAggiornare = _DtPrenotazioniDaAggionare.NewRow
                                RigaDaAggiornare("ID") = idExist
                                RigaDaAggiornare("CODCLI") = _CodCli
                                RigaDaAggiornare("DENOMINAZIONE") = ComboCliente.SelectedItem("nome").ToString.Trim.ToUpper
                                RigaDaAggiornare("ISBN") = dr("ISBN")
                                RigaDaAggiornare("FkANALIB") = fkAnaLib
                                RigaDaAggiornare("FKmat") = dr("FkMat")
                                RigaDaAggiornare("Materia") = dr("Materia")
                                RigaDaAggiornare("Quantita") = dr("Quantita")
                                RigaDaAggiornare("PzzoUnitario") = dr("PzzoUnitario")
                                RigaDaAggiornare("Sconto") = dr("Sconto")
                                RigaDaAggiornare("Totale") = dr("Totale")
                                RigaDaAggiornare("DataPrenotazione") = dr("DataPrenotazione")
                                RigaDaAggiornare("DataOrdine") = dr("DataOrdine")
                                RigaDaAggiornare("DataConsegna") = dr("DataConsegna")
                                RigaDaAggiornare("FKSTATO") = dr("FKSTATO")
                                RigaDaAggiornare("STATO") = dr("STATO")

                                _DtPrenotazioniDaAggionare.Rows.Add(RigaDaAggiornare)
                            End If
                        End If
                        _DtPrenotazioniDaAggionare.AcceptChanges()

                        Exit For
                    End If
                End If
            Next
            ' ID 0 marks a book added in this session and not yet saved; its new-reservation row
            ' is found by book alone, and only the first match is changed.
            If idExist = 0 Then
                If Not _DtNuovePrenotazioniDaSalvare Is Nothing AndAlso _DtNuovePrenotazioniDaSalvare.Rows.Count > 0 Then

                    For Each dr In _DtNuovePrenotazioniDaSalvare.Rows
                        If dr("FkAnaLib") = fkAnaLib Then
                            dr("Quantita") = IGridPrenotazione.CurRow.Cells("Quantita").Value
                            dr("Totale") = dr("Quantita") * dr("PzzoUnitario") - (dr("Quantita") * dr("PzzoUnitario")) * (dr("Sconto") / 100)
                            _DtNuovePrenotazioniDaSalvare.AcceptChanges()
                            Exit For
                        End If
                    Next
                End If
            End If


            ' The three refreshes run only after the tables hold the new quantity and total, so
            ' the grid and totals show the edited values.
            Cursor = Cursors.Arrow
            ElaboraPrenotazioni()
            CalcolaTotDareAvere()
            CalcolaTotaleInConsegna()
        Catch ex As Exception
            ' On any exception the cursor is restored and the error is shown; the totals are not recalculated.
            Cursor = Cursors.Arrow
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub IGridPrenotazione_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridPrenotazione.SelectionChanged
        Dim iGrow As iGRow = Nothing
        If IGridPrenotazione.SelectedRows.Count > 0 Then iGrow = IGridPrenotazione.SelectedRows(0)
        Dim Id As Integer = -1
        Dim stato As Integer = -1
        Try
            ' With no selected row iGrow is Nothing, so this read throws and Id falls back to -1,
            ' which disables the delivery buttons below.
            Id = iGrow.Cells("ID").Value
        Catch ex As Exception
            Id = -1
        End Try
        If Id > 0 Then
            Try
                stato = iGrow.Cells("FKSTATO").Value
            Catch ex As Exception
                stato = -1
            End Try
        End If
        ' Delivery actions need a saved row (ID above 0), a customer code of zero or more, and a
        ' readable state that is not EVASO; rows added but unsaved (ID 0) never enable them.
        If (Id > 0) AndAlso _CodCli >= 0 AndAlso stato >= 0 AndAlso stato <> Strutture.Prenotazioni.Stato.EVASO Then
            TConsenga.Enabled = True
            TConsegnaTutto.Enabled = True
            T_ConsegnaSingolo.Enabled = True
        Else
            TConsenga.Enabled = False
            T_ConsegnaSingolo.Enabled = False
            TConsegnaTutto.Enabled = False
        End If

        Try
            Dim statoprenotazione As Object = iGrow.Cells("Fkstato").Value
            ' Deletion is blocked for state 900 and for EVASO. When the state can't be read, for
            ' instance with no selection, the catch disables deletion as well.
            If statoprenotazione = 900 OrElse statoprenotazione = Strutture.Prenotazioni.Stato.EVASO Then
                TCancella.Enabled = False
                T_EliminaCodiciSel.Enabled = False
            Else
                TCancella.Enabled = True
                T_EliminaCodiciSel.Enabled = True
            End If

        Catch ex As Exception
            TCancella.Enabled = False
            T_EliminaCodiciSel.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer registry dialog. A _CodiceInserito of -1 means no customer was inserted;
    ''' any other code becomes the current customer and that customer's reservations are loaded.
    ''' </summary>
    Private Sub cmdNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNuovo.Click
        Dim _FrmAnagrafica As CalriRia.FrmAnagraficaCli2 = New CalriRia.FrmAnagraficaCli2(True)
        _FrmAnagrafica.ShowDialog()
        Dim cod As Integer
        cod = _FrmAnagrafica._CodiceInserito
        _FrmAnagrafica.Dispose()
        _FrmAnagrafica.Close()
        If cod <> -1 Then
            ConnettiClienti(cod)
            Dim anacli As Database.Mapping.ANACLI0F = New Database.Mapping.ANACLI0F(cod)
            _CodCli = cod
            ElaboraPrenotazioni(_CodCli)
            CalcolaTotaleInConsegna()
        End If
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Passes a listed book's new quantity and total to its pending row: the new-reservation row
    ''' when it is not saved yet (ID 0), else its queued update row. False when a saved row has no
    ''' update queued yet.
    ''' </summary>
    Private Function AggiornaRigaInSospeso(ByVal rFront As DataRow) As Boolean
        ' Returns True for an unsaved row even when no new-reservation row matches, so callers
        ' never queue an update row for ID 0.
        If rFront("ID") = 0 Then
            For Each rNuova As DataRow In _DtNuovePrenotazioniDaSalvare.Rows
                If rNuova("FkAnaLib") = rFront("FkAnaLib") Then
                    rNuova("Quantita") = rFront("Quantita")
                    rNuova("Totale") = rFront("Totale")
                    Exit For
                End If
            Next
            Return True
        End If
        ' Only the first queued row with the same ID is changed; because a copy is queued only
        ' when this lookup fails, each saved ID is queued once through these paths.
        For Each rEsist As DataRow In _DtPrenotazioniDaAggionare.Rows
            If rEsist("ID") = rFront("ID") Then
                rEsist("Quantita") = rFront("Quantita")
                rEsist("Totale") = rFront("Totale")
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub TInserisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInserisci.Click
        _CodCli = ComboCliente.SelectedItem("codcli")
        ' _CodCli is taken from the customer combo; a negative code means no customer is chosen,
        ' so the book search is not opened.
        If _CodCli < 0 Then
            MessageBox.Show("Indicare il Cliente per cui si intende aprira una Prenotazione ", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        Dim oFrmLibri As FrmRicercaLibro = New FrmRicercaLibro()
        Cursor = Cursors.Arrow
        oFrmLibri.ShowDialog()
        Dim _SetLibriSel() As Strutture.Prenotazioni.Ricerca
        _SetLibriSel = oFrmLibri._oSetLibriSel
        oFrmLibri.Close()
        oFrmLibri.Dispose()

        ' A cancelled search or an empty selection leaves the tables and the save flag unchanged.
        If _SetLibriSel Is Nothing OrElse _SetLibriSel.Length = 0 Then
            Exit Sub
        End If
        ' Marks the form as holding unsaved changes before any row is touched.
        FlagSalvataggioEffettuato = False
        Dim i, x As Integer, MaxId As Integer
        Dim oAnalib As Database.Mapping.ANLIB0F

        Dim TotgrandTotale As Double = 0.0
        ' The running grand total starts from cell 13 of the grid's last row when the grid has
        ' rows, else from 0.
        If IGridPrenotazione.Rows.Count > 0 Then
            TotgrandTotale = IGridPrenotazione.Rows(IGridPrenotazione.Rows.Count - 1).Cells(13).Value()
        End If
        MaxId = 0

        For i = 0 To _SetLibriSel.Length - 1
            oAnalib = New Database.Mapping.ANLIB0F(_SetLibriSel(i).IdLibro)
            If Not _HashIdLibri Is Nothing Then
                ' MaxId is re-read from the count on each pass, so each new book's entry value is
                ' the count before it is added: 0, 1, 2 and so on.
                MaxId = _HashIdLibri.Count
            End If

            ' When a table is still Nothing, _cPrenotazioni._GetSchemaFrontEnd is asked to fill it
            ' before rows are created from it.
            If _Dtprenotazioni Is Nothing Then
                _cPrenotazioni._GetSchemaFrontEnd(_Dtprenotazioni, _pErrore)
            End If
            If _DtPrenotazioniFrontEnd Is Nothing Then
                _cPrenotazioni._GetSchemaFrontEnd(_DtPrenotazioniFrontEnd, _pErrore)
            End If


            ' A book with no entry in _HashIdLibri gets two new rows. A book already listed has
            ' its quantity raised by one instead, and this includes a book picked twice in the
            ' same search.
            If _HashIdLibri(_SetLibriSel(i).IdLibro) Is Nothing Then
                _HashIdLibri.Add(_SetLibriSel(i).IdLibro, MaxId.ToString.Trim)
                MaxId += 1

                Dim NewRow As DataRow
                Dim NewRow2 As DataRow
                NewRow = _DtNuovePrenotazioniDaSalvare.NewRow
                NewRow2 = _DtPrenotazioniFrontEnd.NewRow

                NewRow("ID") = 0
                NewRow("CODCLI") = _CodCli
                NewRow("DENOMINAZIONE") = ComboCliente.SelectedItem("nome").ToString

                NewRow("Isbn") = _SetLibriSel(i).Isbn
                NewRow("FkANALIB") = _SetLibriSel(i).IdLibro
                NewRow("Fkmat") = _SetLibriSel(i).IdMateria
                NewRow("Materia") = _SetLibriSel(i).Materia
                NewRow("Quantita") = 1
                NewRow("PzzoUnitario") = oAnalib.EURO
                NewRow("Sconto") = DpercSconto.Value
                ' Worked example: EURO 20 with discount 10 gives 20 − 10 × 20 / 100 = 18, which is
                ' also added to the running total.
                NewRow("Totale") = oAnalib.EURO - DpercSconto.Value * oAnalib.EURO / 100
                TotgrandTotale += (oAnalib.EURO - DpercSconto.Value * oAnalib.EURO / 100)
                NewRow("DataPrenotazione") = Now()
                ' The row to save gets DBNull for the order and delivery dates, while the
                ' front-end row below gets New Date(), the minimum date value.
                NewRow("DataOrdine") = DBNull.Value
                NewRow("DataConsegna") = DBNull.Value
                NewRow("FKSTATO") = 0
                NewRow("STATO") = "Prenotato"


                NewRow2("ID") = 0
                NewRow2("CODCLI") = _CodCli
                NewRow2("DENOMINAZIONE") = ComboCliente.SelectedItem("nome").ToString.Trim.ToUpper
                NewRow2("Isbn") = _SetLibriSel(i).Isbn
                NewRow2("FkANALIB") = _SetLibriSel(i).IdLibro
                NewRow2("FkMat") = _SetLibriSel(i).IdMateria
                NewRow2("Titolo") = oAnalib.TITOLO
                NewRow2("Autore") = oAnalib.AUTORE
                NewRow2("Materia") = _SetLibriSel(i).Materia
                ' The editor is read inside an empty catch; if the read fails the column is left
                ' unset and the row is still added.
                Try
                    NewRow2("Editore") = _SetLibriSel(i).Editore
                Catch ex As Exception

                End Try

                NewRow2("Quantita") = 1
                NewRow2("PzzoUnitario") = oAnalib.EURO
                NewRow2("Sconto") = DpercSconto.Value
                NewRow2("Totale") = oAnalib.EURO - DpercSconto.Value * oAnalib.EURO / 100
                NewRow2("DataPrenotazione") = Now()
                NewRow2("DataOrdine") = New Date()
                NewRow2("DataConsegna") = New Date()
                NewRow2("FKSTATO") = 0
                NewRow2("STATO") = "Prenotato"

                _DtPrenotazioniFrontEnd.Rows.Add(NewRow2)

                _DtNuovePrenotazioniDaSalvare.Rows.Add(NewRow)
            Else

                'gestione des
                Dim dr As Object
                Dim idAnaLib As Integer
                idAnaLib = _SetLibriSel(i).IdLibro
                For Each dr In _DtPrenotazioniFrontEnd.Rows
                    ' Only the first front-end row for this book is raised.
                    If dr("FkAnaLib") = idAnaLib Then
                        dr("Quantita") = dr("Quantita") + 1
                        ' Worked example: quantity going from 1 to 2 at price 20 with a 10
                        ' discount gives 40 − 4 = 36, and the running total grows by one
                        ' discounted unit, 18.
                        dr("Totale") = dr("Quantita") * dr("PzzoUnitario") - (dr("Quantita") * dr("PzzoUnitario")) * (dr("Sconto") / 100)

                        TotgrandTotale += dr("PzzoUnitario") - dr("PzzoUnitario") * (dr("Sconto") / 100)
                        ' When the pending row was updated, or the row is unsaved, no new update
                        ' row is needed and the loop stops here.
                        If AggiornaRigaInSospeso(dr) Then Exit For
                        Dim RigaDaAggiornare As DataRow
                        RigaDaAggiornare = _DtPrenotazioniDaAggionare.NewRow
                        RigaDaAggiornare("ID") = dr("ID")
                        RigaDaAggiornare("CODCLI") = ComboCliente.SelectedItem("codcli")
                        RigaDaAggiornare("DENOMINAZIONE") = ComboCliente.SelectedItem("nome")
                        RigaDaAggiornare("ISBN") = dr("Isbn")
                        RigaDaAggiornare("FkANALIB") = _SetLibriSel(i).IdLibro
                        RigaDaAggiornare("FkMat") = _SetLibriSel(i).IdMateria
                        RigaDaAggiornare("Materia") = _SetLibriSel(i).Materia
                        RigaDaAggiornare("Quantita") = dr("Quantita")
                        RigaDaAggiornare("PzzoUnitario") = dr("PzzoUnitario")
                        RigaDaAggiornare("Sconto") = dr("Sconto")
                        RigaDaAggiornare("Totale") = dr("Totale")
                        RigaDaAggiornare("DataPrenotazione") = dr("DataPrenotazione")
                        RigaDaAggiornare("DataOrdine") = dr("DataOrdine")
                        RigaDaAggiornare("DataConsegna") = dr("DataConsegna")
                        RigaDaAggiornare("FKSTATO") = dr("FKSTATO")
                        RigaDaAggiornare("STATO") = dr("STATO")

                        ' A full copy of the row is queued for update when none is queued yet.
                        _DtPrenotazioniDaAggionare.Rows.Add(RigaDaAggiornare)
                        Exit For
                    End If
                Next

            End If

        Next

        ' Changes are accepted only after every selected book is processed, and then the same
        ' refresh sequence as the quantity edit runs.
        _DtPrenotazioniFrontEnd.AcceptChanges()
        _DtNuovePrenotazioniDaSalvare.AcceptChanges()
        ElaboraPrenotazioni()
        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()
    End Sub
End Class
