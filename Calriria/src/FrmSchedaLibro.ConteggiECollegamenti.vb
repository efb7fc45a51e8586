' Fills the count boxes on the book card with order, booking and warehouse counts for the ISBN in
' txtIsbn, derives totals and balances from them, and sets each counter's link label to look
' clickable or not. PopolaOrdini, PopolaPrenotazione and PopolaMagazzino write the text boxes, and
' the click handlers later read those same boxes: a count of "0" makes a handler return without
' opening anything. When StackChiamateBanco holds entries, each handler hides the queue form
' through _cStack and pushes the name of the form it is about to open, then shows that form
' modally. The hover handlers switch label colours between red and navy.
Imports dbutility
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture
Imports Calriria.BookRevolution.CLS_BANCO

Partial Public Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Gets two order counts for the trimmed ISBN with -1 as the second argument, filtered by
    ''' "&gt;&gt;" and "9999", and shows their sum. The CInt sum needs both returned texts to be
    ''' numeric; for example, 3 and 2 give 5.
    ''' </summary>
    Private Sub PopolaOrdini()

        TxtOrdiniPren_InCorso.Text = ObjOrdini._GetCountOrdini(txtIsbn.Text.Trim, -1, ">>", _pErrore)
        TxtOrdiniRiassortimento_InCorso.Text = ObjOrdini._GetCountOrdini(txtIsbn.Text.Trim, -1, "9999", _pErrore)
        TxtTOTOrdni_InCorso.Text = CInt(TxtOrdiniPren_InCorso.Text) + CInt(TxtOrdiniRiassortimento_InCorso.Text)
        ' A "0" count gets the arrow cursor and image 1; any other count gets the hand cursor and
        ' image 0. This matches the early return in lblOrdiniDaPren_Click, which tests the same
        ' text for "0".
        Select Case Me.TxtOrdiniPren_InCorso.Text.Trim.ToUpper
            Case "0"
                lblOrdiniDaPren.Cursor = Cursors.Arrow
                lblOrdiniDaPren.Image = ImgLink.Images(1)
            Case Else
                lblOrdiniDaPren.Cursor = Cursors.Hand
                lblOrdiniDaPren.Image = ImgLink.Images(0)
        End Select
        Select Case TxtOrdiniRiassortimento_InCorso.Text.Trim.ToUpper
            Case "0"
                lblRiassortimento.Cursor = Cursors.Arrow
                lblRiassortimento.Image = ImgLink.Images(1)
            Case Else
                lblRiassortimento.Cursor = Cursors.Hand
                lblRiassortimento.Image = ImgLink.Images(0)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the booking counters: one count from ObjPrenotazioni and three order counts for the
    ''' status arguments 600, 50 and 500, all with "&gt;&gt;". The total adds the first three and
    ''' subtracts the 500 count.
    ''' </summary>
    Private Sub PopolaPrenotazione()
        ' Cleared before the four queries, which each receive _pErrore.
        _pErrore = ""
        ' ObjPrenotazioni is given the ISBN as typed, without Trim, and is then passed to its own
        ' count method. The order counts below use the trimmed ISBN.
        ObjPrenotazioni.Isbn = txtIsbn.Text
        TxtInPrenotazione_InCorso.Text = ObjPrenotazioni._GetCountPrenotazioni_asDataTable(ObjPrenotazioni, _pErrore, False)
        txtricevuto_inCorso.Text = ObjOrdini._GetCountOrdini(txtIsbn.Text.Trim, 600, ">>", _pErrore)
        TxtOrdinato_incorso.Text = ObjOrdini._GetCountOrdini(txtIsbn.Text.Trim, 50, ">>", _pErrore)
        txtconsegnato_incorso.Text = ObjOrdini._GetCountOrdini(txtIsbn.Text.Trim, 500, ">>", _pErrore)
        ' For example, 4 in booking, 2 ordered and 3 received, with 1 delivered, give 4 + 2 + 3 -
        ' 1 = 8. CInt needs each of the four texts to be numeric.
        TxtPrenotazioni_InCorsoTOT.Text = CInt(TxtInPrenotazione_InCorso.Text) + CInt(TxtOrdinato_incorso.Text) + CInt(txtricevuto_inCorso.Text) - CInt(txtconsegnato_incorso.Text)
        ' Each of the four counters links its label the same way: "0" gets the arrow cursor and
        ' image 1, and anything else gets the hand cursor and image 0.
        Select Case TxtInPrenotazione_InCorso.Text.Trim.ToUpper
            Case "0"
                lblInPrenotazione.Cursor = Cursors.Arrow
                lblInPrenotazione.Image = ImgLink.Images(1)

            Case Else
                lblInPrenotazione.Cursor = Cursors.Hand
                lblInPrenotazione.Image = ImgLink.Images(0)
        End Select
        Select Case txtricevuto_inCorso.Text.Trim.ToUpper
            Case "0"
                lblRicevuto_Prenotazione.Cursor = Cursors.Arrow
                lblRicevuto_Prenotazione.Image = ImgLink.Images(1)
            Case Else
                lblRicevuto_Prenotazione.Cursor = Cursors.Hand
                lblRicevuto_Prenotazione.Image = ImgLink.Images(0)
        End Select
        Select Case TxtOrdinato_incorso.Text.Trim.ToUpper
            Case "0"
                lblPrenotazione_Ordinato.Cursor = Cursors.Arrow
                lblPrenotazione_Ordinato.Image = ImgLink.Images(1)
            Case Else
                lblPrenotazione_Ordinato.Cursor = Cursors.Hand
                lblPrenotazione_Ordinato.Image = ImgLink.Images(0)
        End Select
        Select Case txtconsegnato_incorso.Text.Trim.ToUpper
            Case "0"
                LblConsegnato_Prenotazione.Cursor = Cursors.Arrow
                LblConsegnato_Prenotazione.Image = ImgLink.Images(1)
            Case Else
                LblConsegnato_Prenotazione.Cursor = Cursors.Hand
                LblConsegnato_Prenotazione.Image = ImgLink.Images(0)
        End Select
    End Sub

    ''' <summary>
    ''' Reads warehouse loads (CAR) and unloads (SCA) for the ISBN from 1 January of the current
    ''' year. It fills three categories, nuovo, usato and saggio, plus their totals, then shows load
    ''' minus unload per category and in total, colour-coded.
    ''' </summary>
    Private Sub PopolaMagazzino()
        ' The origins are a single string of quoted, comma-separated values, passed as one
        ' argument to _GetConteggiProvenienzaIN together with the CAR or SCA type.
        Dim Provenienze As String = "'RIASSORTIMENTO','MAGAZZINO','BANCO','PRENOTAZIONE A CLIENTE','RICEVUTO DA PRENOTAZIONE'"
        ObjMagazzino.isbn = txtIsbn.Text
        ' Day and month are both 01, so the parsed date is 1 January of this year whichever
        ' day/month order the culture uses.
        ObjMagazzino.DataINS = CDate(String.Concat("01/01/", Now.Year))
        _pErrore = ""
        DtMagazzinoCAR = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, Provenienze, "CAR", _pErrore)
        Provenienze = "'CONSEGNA PRENOTAZIONE','VENDUTO AL BANCO'"
        ' ObjMagazzino keeps the ISBN and date set above, so both queries cover the same book and
        ' period, and only the origin list and type change.
        DtMagazzinoSCA = ObjMagazzino._GetConteggiProvenienzaIN(ObjMagazzino, Provenienze, "SCA", _pErrore)

        ' Row 0 must exist in both tables. Columns 0, 1 and 2 fill the Nuovo, usato and saggio
        ' boxes in that order, and a blank value (a DBNull's ToString is empty) is shown as "0" so
        ' the CInt sums below can parse it.
        Txt_Mag_Carico_InCorso_Nuovo.Text = IIf(DtMagazzinoCAR.Rows(0).Item(0).ToString.Trim.Length > 0, DtMagazzinoCAR.Rows(0).Item(0).ToString, "0")
        Txt_Mag_Carico_InCorso_usato.Text = IIf(DtMagazzinoCAR.Rows(0).Item(1).ToString.Trim.Length > 0, DtMagazzinoCAR.Rows(0).Item(1).ToString, "0")
        Txt_Mag_Carico_InCorso_saggio.Text = IIf(DtMagazzinoCAR.Rows(0).Item(2).ToString.Trim.Length > 0, DtMagazzinoCAR.Rows(0).Item(2).ToString, "0")
        Txt_Mag_Carico_InCorso_tot.Text = CInt(Txt_Mag_Carico_InCorso_Nuovo.Text) + CInt(Txt_Mag_Carico_InCorso_usato.Text) + CInt(Txt_Mag_Carico_InCorso_saggio.Text)


        Txt_Mag_Venduto_Nuovo.Text = IIf(DtMagazzinoSCA.Rows(0).Item(0).ToString.Trim.Length > 0, DtMagazzinoSCA.Rows(0).Item(0).ToString, "0")
        Txt_Mag_Venduto_usato.Text = IIf(DtMagazzinoSCA.Rows(0).Item(1).ToString.Trim.Length > 0, DtMagazzinoSCA.Rows(0).Item(1).ToString, "0")
        Txt_Mag_Venduto_saggio.Text = IIf(DtMagazzinoSCA.Rows(0).Item(2).ToString.Trim.Length > 0, DtMagazzinoSCA.Rows(0).Item(2).ToString, "0")
        Txt_Mag_Venduto_Tot.Text = CInt(Txt_Mag_Venduto_Nuovo.Text) + CInt(Txt_Mag_Venduto_usato.Text) + CInt(Txt_Mag_Venduto_saggio.Text)


        ' Balance per category is load minus unload. For example, 10 new loaded and 4 new sold
        ' give 6. The total is computed from the two totals, which equals the sum of the three
        ' category balances.
        Txt_Mag_GF_Incorso_tot.Text = CInt(Txt_Mag_Carico_InCorso_tot.Text) - CInt(Txt_Mag_Venduto_Tot.Text)
        Txt_Mag_GF_Incorso_Nuovo.Text = CInt(Txt_Mag_Carico_InCorso_Nuovo.Text) - CInt(Txt_Mag_Venduto_Nuovo.Text)
        Txt_Mag_GF_Incorso_usato.Text = CInt(Txt_Mag_Carico_InCorso_usato.Text) - CInt(Txt_Mag_Venduto_usato.Text)
        Txt_Mag_GF_Incorso_saggio.Text = CInt(Txt_Mag_Carico_InCorso_saggio.Text) - CInt(Txt_Mag_Venduto_saggio.Text)
        ' Only a strictly positive balance is navy. Zero and negative balances are both red.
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
        ' Only the new-copy load count decides whether lblCarico looks clickable, and
        ' lblCarico_Click gates on the same box.
        Select Case Txt_Mag_Carico_InCorso_Nuovo.Text.Trim.ToUpper
            Case "0"
                lblCarico.Cursor = Cursors.Arrow
                lblCarico.Image = ImgLink.Images(1)
            Case Else
                lblCarico.Cursor = Cursors.Hand
                lblCarico.Image = ImgLink.Images(0)
        End Select
    End Sub

#Region "Pages Click"
    Private Sub lblOrdiniDaPren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOrdiniDaPren.Click
        ' A zero count opens nothing. The label already shows image 1 and the arrow cursor for
        ' this case.
        If TxtOrdiniPren_InCorso.Text.Trim = "0" Then : Return : End If
        ' The stack entry is only recorded when a call stack exists and is not empty. The name
        ' pushed is the class of the form opened below.
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If

        ' The list of the supplier orders for bookings, the ones TxtOrdiniPren_InCorso counts.
        Dim RIC As New FrmElencoPrenotazioni("ELENCOORDINI_PRENOTAZIONE_PERLIBRO", _CDPAR, txtIsbn.Text)
        RIC.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the adoption list for this book, filtered by the first working municipality and with
    ''' -1 for the province.
    ''' </summary>
    Private Sub lblComune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblComune.Click
        If Me.TxtComuneInCorso.Text.Trim.ToUpper = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmAdozioniElenco")
        End If
        ' The stack entry above is added before this check, so it is pushed even when the message
        ' ends the method.
        If InfoAzienda.IdComuniLavoro.Trim.Length = 0 Then
            MessageBox.Show("Attenzione!!! " & vbCrLf & "E' Necessario Completare la scheda di registrazione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim _IdComuneLavoro As Integer = -1
        ' IdComuniLavoro may hold several comma-separated ids; only the first is used. For
        ' example, "12,15" gives 12 and "12" gives 12. CInt needs that id to be numeric.
        If InfoAzienda.IdComuniLavoro.Contains(",") = True Then
            _IdComuneLavoro = CInt(InfoAzienda.IdComuniLavoro.Split(",")(0))
        Else
            _IdComuneLavoro = CInt(InfoAzienda.IdComuniLavoro)
        End If
        Dim Elenco As New FrmAdozioniElenco(_CDPAR, txtIsbn.Text, TxtTitolo.Text, TxtAutore.Text, TxtEditore.Text, _IdComuneLavoro, -1)
        Elenco.ShowDialog()
    End Sub
    ''' <summary>
    ''' This check uses no Trim, so a text such as "0 " would not match and the list would open.
    ''' </summary>
    Private Sub LblProvincia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblProvincia.Click
        If Me.TxtProInCorso.Text.ToUpper = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmAdozioniElenco")
        End If
        If InfoAzienda.IdProvinciaLavoro.Trim.Length = 0 Then
            MessageBox.Show("Attenzione!!! " & vbCrLf & "E' Necessario Completare la scheda di registrazione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Split on a string without a comma returns the whole string, so a single province id
        ' works here without the Contains test used for the municipality. The municipality
        ' argument is -1.
        Dim Elenco As New FrmAdozioniElenco(_CDPAR, txtIsbn.Text, TxtTitolo.Text, TxtAutore.Text, TxtEditore.Text, -1, CInt(InfoAzienda.IdProvinciaLavoro.Split(",")(0)))
        Elenco.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the school search for adoptions of this book, limited to the first working province
    ''' with -1 before it. Like LblProvincia_Click, the "0" test is not trimmed.
    ''' </summary>
    Private Sub lblPersonali_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPersonali.Click
        If Me.TxtPersonaliInCorso.Text.ToUpper = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmCercaScuole")
        End If
        If InfoAzienda.IdProvinciaLavoro.Trim.Length = 0 Then
            MessageBox.Show("Attenzione!!! " & vbCrLf & "E' Necessario Completare la scheda di registrazione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Only the first province is used, as in LblProvincia_Click; for example, "5,7" gives 5.
        ' InfoAzienda keeps every working province.
        Dim _IdProvinciaLavoro As String = InfoAzienda.IdProvinciaLavoro
        If InfoAzienda.IdProvinciaLavoro.Contains(",") = True Then
            _IdProvinciaLavoro = InfoAzienda.IdProvinciaLavoro.Split(",")(0)
        End If

        Dim RIC As New FrmCercaScuole("TIPO_ADOZIONIPERLIBRO", _CDPAR, -1, CInt(_IdProvinciaLavoro), True)
        RIC.ShowDialog()
    End Sub
    Private Sub lblInPrenotazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInPrenotazione.Click
        If Me.TxtInPrenotazione_InCorso.Text.Trim = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If

        ' Only the list type and _CDPAR are passed here, not the ISBN, unlike the order and
        ' warehouse lists opened with txtIsbn.Text.
        Dim RIC As New FrmElencoPrenotazioni("TIPO_ELENCOPRENOTAZIONI_PERLIBRO", _CDPAR)
        RIC.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens the list of bookings whose orders are placed. It is gated by the 50-status count from
    ''' PopolaPrenotazione.
    ''' </summary>
    Private Sub lblPrenotazione_Ordinato_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrenotazione_Ordinato.Click
        If Me.TxtOrdinato_incorso.Text.Trim = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If
        Dim RIC As New FrmElencoPrenotazioni("ELENCOPRENOTAZIONI_INORDINE_PERLIBRO", _CDPAR)
        RIC.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the list of bookings assigned after receipt. It is gated by the 600-status count.
    ''' </summary>
    Private Sub lblRicevuto_Prenotazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRicevuto_Prenotazione.Click
        If Me.txtricevuto_inCorso.Text.Trim = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If
        Dim RIC As New FrmElencoPrenotazioni("ELENCOPRENOTAZIONI_ASSEGNATI_PERLIBRO", _CDPAR)
        RIC.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the list of delivered bookings. It is gated by the 500-status count, the one
    ''' PopolaPrenotazione subtracts from the total.
    ''' </summary>
    Private Sub LblConsegnato_Prenotazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblConsegnato_Prenotazione.Click
        If Me.txtconsegnato_incorso.Text.Trim = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If
        Dim RIC As New FrmElencoPrenotazioni("ELENCOPRENOTAZIONI_CONSEGNATI_PERLIBRO", _CDPAR)
        RIC.ShowDialog()

    End Sub
    ''' <summary>
    ''' Opens the restock order list for this ISBN. It is gated by the "9999" count from
    ''' PopolaOrdini.
    ''' </summary>
    Private Sub lblRiassortimento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRiassortimento.Click
        If Me.TxtOrdiniRiassortimento_InCorso.Text.Trim = "0" Then : Return : End If
        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If
        Dim RIC As New FrmElencoPrenotazioni("ELENCOORDINI_RIASSORTIMENTO_PERLIBRO", _CDPAR, txtIsbn.Text)
        RIC.ShowDialog()
    End Sub
    Private Sub lblCarico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCarico.Click
        ' Only the new-copy load count is tested. If usato or saggio loads exist but no new ones,
        ' the list does not open.
        If Me.Txt_Mag_Carico_InCorso_Nuovo.Text.Trim = "0" Then : Return : End If

        If StackChiamateBanco IsNot Nothing AndAlso StackChiamateBanco.Count > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmElencoPrenotazioni")
        End If
        ' The pushed stack name is FrmElencoPrenotazioni, the same form class that shows the
        ' warehouse list, chosen by the "ELENCOMAGAZZINO_CARICO" type.
        Dim RIC As New FrmElencoPrenotazioni("ELENCOMAGAZZINO_CARICO", _CDPAR, txtIsbn.Text)
        RIC.ShowDialog()
    End Sub
#End Region

#Region "MouseHover"
    ''' <summary>
    ''' Each link label turns red while the pointer is over it and returns to navy on leave. Navy is
    ''' assumed to be its resting colour, and the cursor and image set by the Popola methods are
    ''' left untouched.
    ''' </summary>
    Private Sub lblComune_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblComune.MouseHover
        lblComune.ForeColor = Color.Red
    End Sub
    Private Sub lblComune_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblComune.MouseLeave
        lblComune.ForeColor = Color.Navy
    End Sub
    Private Sub LblProvincia_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblProvincia.MouseHover
        LblProvincia.ForeColor = Color.Red
    End Sub
    Private Sub LblProvincia_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblProvincia.MouseLeave
        LblProvincia.ForeColor = Color.Navy
    End Sub
    Private Sub lblPersonali_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPersonali.MouseHover
        lblPersonali.ForeColor = Color.Red
    End Sub
    Private Sub lblPersonali_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPersonali.MouseLeave
        lblPersonali.ForeColor = Color.Navy
    End Sub

    Private Sub lblInPrenotazione_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInPrenotazione.MouseHover
        lblInPrenotazione.ForeColor = Color.Red
    End Sub
    Private Sub lblInPrenotazione_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblInPrenotazione.MouseLeave
        lblInPrenotazione.ForeColor = Color.Navy
    End Sub
    Private Sub lblPrenotazione_Ordinato_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrenotazione_Ordinato.MouseHover
        lblPrenotazione_Ordinato.ForeColor = Color.Red
    End Sub
    Private Sub lblPrenotazione_Ordinato_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPrenotazione_Ordinato.MouseLeave
        lblPrenotazione_Ordinato.ForeColor = Color.Navy
    End Sub
    Private Sub lblRicevuto_Prenotazione_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRicevuto_Prenotazione.MouseHover
        lblRicevuto_Prenotazione.ForeColor = Color.Red
    End Sub
    Private Sub lblRicevuto_Prenotazione_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRicevuto_Prenotazione.MouseLeave
        lblRicevuto_Prenotazione.ForeColor = Color.Navy
    End Sub
    ' consegnato
    Private Sub LblConsegnato_Prenotazione_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblConsegnato_Prenotazione.MouseHover
        LblConsegnato_Prenotazione.ForeColor = Color.Red
    End Sub
    Private Sub LblConsegnato_Prenotazione_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblConsegnato_Prenotazione.MouseLeave
        LblConsegnato_Prenotazione.ForeColor = Color.Navy
    End Sub
    Private Sub lblRiassortimento_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRiassortimento.MouseHover
        lblRiassortimento.ForeColor = Color.Red
    End Sub
    Private Sub lblRiassortimento_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRiassortimento.MouseLeave
        lblRiassortimento.ForeColor = Color.Navy
    End Sub
    Private Sub lblOrdiniDaPren_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOrdiniDaPren.MouseHover
        lblOrdiniDaPren.ForeColor = Color.Red
    End Sub
    Private Sub lblOrdiniDaPren_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOrdiniDaPren.MouseLeave
        lblOrdiniDaPren.ForeColor = Color.Navy
    End Sub
    ''' <summary>
    ''' Hover colouring happens even when the count is "0" and the click would do nothing. Only the
    ''' cursor and image show that case.
    ''' </summary>
    Private Sub lblCarico_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCarico.MouseHover
        lblCarico.ForeColor = Color.Red
    End Sub
    Private Sub lblCarico_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCarico.MouseLeave
        lblCarico.ForeColor = Color.Navy
    End Sub
#End Region


End Class
