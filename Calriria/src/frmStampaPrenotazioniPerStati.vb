''' <summary>
''' Collects the options for a bookings printout and hands them to FrmStampePrenotazioni, which it
''' opens modally before closing itself. The options are one or more booking-state checkboxes, an
''' optional date range, and a grouping choice. The grouping choice is kept in _TipoStampa, which is
''' set by the grouping checkbox handlers and read only when printing. CmdStampa_Click validates the
''' choices, turns the checked states into an array of numeric state codes plus a label, and passes
''' both along. The CheckedChanged handlers colour each checkbox's text navy when checked and red
''' when unchecked.
''' </summary>
Public Class frmStampaPrenotazioniPerStati
    Dim _TipoStampa As String = ""

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
    End Sub
    Private Sub CmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStampa.Click
        ' At least one state checkbox must be ticked, because the state array and its label are
        ' built only from these three boxes.
        If Me.ck_stato_nonConsegnati.Checked = False AndAlso Me.ck_stato_nonOrdinati.Checked = False AndAlso Me.ck_stato_NONRicevuti.Checked = False Then
            MessageBox.Show("Attenzione è necessario effettuare una scelta nella Finestra Opzioni Tipo Stato", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' GrDate.Enabled mirrors CKFiltriPerDate.Checked through CKFiltriPerDate_CheckedChanged,
        ' so the date checks run only when the date filter is on.
        If Me.GrDate.Enabled = True Then
            If Me.dDataDA.Value = Date.MinValue Then
                MessageBox.Show("Attenzione si è scelto di applicare il Filtro Per date senza aver applicato la data di inizio intervallo ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Me.dDataA.Value = Date.MinValue Then
                MessageBox.Show("Attenzione si è scelto di applicare il Filtro Per date senza aver applicato la data di Fine intervallo ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        ' The form is disabled and the wait image shown first, and DoEvents lets them repaint
        ' before the report form is built.
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        imgAttendi.Visible = True
        Application.DoEvents()
        Dim f As String = ""
        Dim _ragSOC As String = ""
        Dim _dt As DataTable = Nothing
        Dim _arStato() As Integer = Nothing
        Dim _DiciturastatoSintetico As String = ""
        '*************************************************STABILISCO LA DICITURA DEL PARAMETRO STATO SELEZIONATO PER LA STAMPA ******************************************************************
        If Me.ck_stato_nonConsegnati.Checked = True Then
            _DiciturastatoSintetico = Me.ck_stato_nonConsegnati.Text
        End If
        ' The blocks run in a fixed order, and each later one resizes and overwrites the array.
        ' When several boxes are ticked, the last matching block decides the codes. For example,
        ' nonOrdinati plus NONRicevuti gives {100, 110}, not {0, 10, 15}.
        If Me.ck_stato_nonOrdinati.Checked = True Then
            ReDim Preserve _arStato(2)
            _arStato(0) = 0
            _arStato(1) = 10
            _arStato(2) = 15
            _DiciturastatoSintetico = Me.ck_stato_nonOrdinati.Text
        End If
        If Me.ck_stato_NONRicevuti.Checked = True Then
            ReDim Preserve _arStato(1)
            _arStato(0) = 100
            _arStato(1) = 110
            _DiciturastatoSintetico = Me.ck_stato_NONRicevuti.Text
        End If

        ' This block runs last, so whenever nonConsegnati is ticked the result is the single code
        ' {200} with that checkbox's label, whatever else is ticked.
        If Me.ck_stato_nonConsegnati.Checked = True Then
            ReDim Preserve _arStato(0)
            _arStato(0) = 200
            _DiciturastatoSintetico = Me.ck_stato_nonConsegnati.Text
        End If
        '***************************************************** STABILISCO IL FILTRO PER LE DATE VALORIZZATE ******************************************************************************************
        Dim _dadata As DateTime = Nothing
        Dim _aData As DateTime = Nothing
        If Me.CKFiltriPerDate.Checked = True Then
            _dadata = Me.dDataDA.Value
            _aData = Me.dDataA.Value
        End If
        '*****************************************************
        Dim frmStampe As New FrmStampePrenotazioni(_TipoStampa, _arStato, _DiciturastatoSintetico, _dadata, _aData)
        Me.Cursor = Cursors.Arrow
        frmStampe.ShowDialog()
        ' Runs only after the report dialog returns, so this form stays hidden behind it until
        ' then.
        Me.Close()
    End Sub


    Private Sub dDataDA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dDataDA.ValueChanged
        ' Keeps the end picker from going earlier than the chosen start date.
        Me.dDataA.MinDate = Me.dDataDA.Value
    End Sub

    Private Sub CkLista_PerLibro_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkLista_PerLibro.CheckedChanged
        If Me.CkLista_PerLibro.Checked = True Then
            Me.CkLista_PerLibro.TextColor = System.Drawing.Color.Navy
            ' _TipoStampa changes only when a box is checked, and unchecking does not reset it.
            ' The most recently checked grouping box decides the value.
            _TipoStampa = "TUTTELEPRENOTAZIONI_GROUPBYLIBRO"

        Else
            Me.CkLista_PerLibro.TextColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub CkLista_PerEditore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkLista_PerEditore.CheckedChanged
        If Me.CkLista_PerEditore.Checked = True Then
            Me.CkLista_PerEditore.TextColor = System.Drawing.Color.Navy
            _TipoStampa = "TUTTELEPRENOTAZIONI_GROUPBYEDI"

        Else
            Me.CkLista_PerEditore.TextColor = System.Drawing.Color.Red
        End If

    End Sub

    Private Sub CKFiltriPerDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CKFiltriPerDate.CheckedChanged
        ' CkTutti gets the opposite colour, marking "all dates" as active whenever the date filter
        ' is off.
        Me.GrDate.Enabled = Me.CKFiltriPerDate.Checked
        If Me.CKFiltriPerDate.Checked = True Then
            Me.CKFiltriPerDate.TextColor = System.Drawing.Color.Navy
            Me.CkTutti.TextColor = System.Drawing.Color.Red

        Else
            Me.CKFiltriPerDate.TextColor = System.Drawing.Color.Red
            Me.CkTutti.TextColor = System.Drawing.Color.Navy
        End If
    End Sub

    Private Sub ck_stato_nonOrdinati_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck_stato_nonOrdinati.CheckedChanged
        If Me.ck_stato_nonOrdinati.Checked = True Then
            Me.ck_stato_nonOrdinati.TextColor = System.Drawing.Color.Navy
        Else
            Me.ck_stato_nonOrdinati.TextColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub ck_stato_NONRicevuti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck_stato_NONRicevuti.CheckedChanged
        If Me.ck_stato_NONRicevuti.Checked = True Then
            Me.ck_stato_NONRicevuti.TextColor = System.Drawing.Color.Navy
        Else
            Me.ck_stato_NONRicevuti.TextColor = System.Drawing.Color.Red
        End If
    End Sub

    Private Sub ck_stato_nonConsegnati_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ck_stato_nonConsegnati.CheckedChanged
        ' The same navy/red convention as the other state boxes. It affects only appearance;
        ' CmdStampa_Click reads Checked directly.
        If Me.ck_stato_nonConsegnati.Checked = True Then
            Me.ck_stato_nonConsegnati.TextColor = System.Drawing.Color.Navy
        Else
            Me.ck_stato_nonConsegnati.TextColor = System.Drawing.Color.Red
        End If
    End Sub
End Class
