Imports dbutility.CalriRia.Database

''' <summary>
''' Scheda di registrazione: dati dell'azienda (APP_CONFIG) e comuni di lavoro (App_FILTRICOMUNILAVORO).
''' MDIMain la apre finché l'installazione non è registrata o non ha un comune di lavoro.
''' </summary>
Public Class FrmSchedaRegistrazione

    ''' <summary>Comuni di lavoro scelti: IdComune, IdProvincia, Comune, Provincia, Cap.</summary>
    Private _dtComuni As New DataTable

    Private Sub FrmSchedaRegistrazione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If InfoAzienda._cAppConfig Is Nothing Then InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, PublicVariabili._pErrore)
        With InfoAzienda._cAppConfig
            TxtRagSoc.Text = .RagSoc
            TxtIndirizzo.Text = .Indirizzo
            TxtCap.Text = .Cap
            TxtCitta.Text = .Citta
            TxtProvincia.Text = .Provincia
            TxtPartIva.Text = .Part_Iva
            TxtTelUff1.Text = .TelUff1
            TxtTelUff2.Text = .TelUff2
            TxtTelFax.Text = .TelFax
            TxtEmail.Text = .Email
            TxtSito.Text = .Sito
        End With

        ' Columns are added in the same order as the values given to Rows.Add below and in
        ' CmdAggiungiComune_Click, because those calls fill each row by position.
        For Each col As String In {"IdComune", "IdProvincia", "Comune", "Provincia", "Cap"}
            _dtComuni.Columns.Add(col)
        Next
        ' With no saved work towns the list starts empty, and at least one town must then be added
        ' before saving is accepted.
        If Not PublicDataTable.pFiltriComuniLavoro Is Nothing Then
            For Each dr As DataRow In PublicDataTable.pFiltriComuniLavoro.Rows
                _dtComuni.Rows.Add(dr("IdComune"), dr("IdProvincia"), dr("Comune"), dr("Provincia"), dr("Cap"))
            Next
        End If
        LstComuniLavoro.DataSource = _dtComuni
        LstComuniLavoro.DisplayMember = "Comune"

        ' The town lookup table is filled only when it has no rows, so later openings of the form
        ' reuse what is already loaded.
        If PublicDataTable._DtAutoCompletamentoComuni.Rows.Count = 0 Then Utility.AutoCompletamento.TabellaComuni.Popola()
        TxtComuneLavoro.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TxtComuneLavoro.AutoCompleteSource = AutoCompleteSource.CustomSource
        TxtComuneLavoro.AutoCompleteCustomSource = PublicDataTable._AutocompletamentoCollComuni
    End Sub

    Private Sub CmdAggiungiComune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAggiungiComune.Click
        ' Single quotes are doubled so the name can sit inside the quoted literal of the DataTable
        ' filter, e.g. "Sant'Agata" becomes "Sant''Agata". The alert below shows the text as
        ' typed.
        Dim nome As String = TxtComuneLavoro.Text.Trim.Replace("'", "''")
        If nome.Length = 0 Then Exit Sub
        ' The name must match in full. If several towns share it, only the first row found is
        ' used.
        Dim trovati As DataRow() = PublicDataTable._DtAutoCompletamentoComuni.Select("Comune = '" & nome & "'")
        If trovati.Length = 0 Then
            BookMessageBox.ShowAlert("Attenzione", "Comune <b>" & TxtComuneLavoro.Text.Trim & "</b> non trovato")
            Exit Sub
        End If
        Dim comune As DataRow = trovati(0)
        ' A town already in the list is skipped without a message. The match is by id, not by
        ' name.
        If _dtComuni.Select("IdComune = '" & comune("IdComune").ToString & "'").Length > 0 Then Exit Sub
        ' The province name shown in the list comes from this lookup by the town's province id.
        Dim provincia As New Mapping.PROVINCIA(CInt(comune("Idprovincia")))
        _dtComuni.Rows.Add(comune("IdComune"), comune("Idprovincia"), comune("Comune").ToString.Trim, provincia.PROVINCIA.Trim, comune("Cap").ToString.Trim)
        TxtComuneLavoro.Text = ""
    End Sub

    Private Sub CmdRimuoviComune_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRimuoviComune.Click
        ' No sort is set on the bound table, so the list's selected index is the same as the row
        ' index in _dtComuni.
        If LstComuniLavoro.SelectedIndex < 0 Then Exit Sub
        _dtComuni.Rows.RemoveAt(LstComuniLavoro.SelectedIndex)
    End Sub

    Private Sub CmdSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        If _dtComuni.Rows.Count = 0 Then
            BookMessageBox.ShowAlert("Attenzione", "Indicare almeno un comune di lavoro")
            Exit Sub
        End If

        With InfoAzienda._cAppConfig
            .RagSoc = TxtRagSoc.Text.Trim
            .Indirizzo = TxtIndirizzo.Text.Trim
            .Cap = TxtCap.Text.Trim
            .Citta = TxtCitta.Text.Trim
            .Provincia = TxtProvincia.Text.Trim
            .Part_Iva = TxtPartIva.Text.Trim
            .TelUff1 = TxtTelUff1.Text.Trim
            .TelUff2 = TxtTelUff2.Text.Trim
            .TelFax = TxtTelFax.Text.Trim
            .Email = TxtEmail.Text.Trim
            .Sito = TxtSito.Text.Trim
            If .IdCliente < 0 Then .IdCliente = 0
        End With
        ' The error text is cleared first, so a failure message shows only what this save reports.
        PublicVariabili._pErrore = ""
        ' If the company data is not saved, the form stays open and the stored work towns are left
        ' as they were.
        If Not InfoAzienda._cAppConfig._AggiornaRegistrazione(InfoAzienda._cAppConfig, PublicVariabili._pErrore) Then
            BookMessageBox.ShowAlert("Attenzione", "Salvataggio dei dati aziendali non riuscito<br/>" & PublicVariabili._pErrore)
            Exit Sub
        End If

        Dim oFiltriLavoro As New Mapping.App_FILTRICOMUNILAVORO()
        ' All stored work towns are deleted and the whole list is written back, so towns removed
        ' from the list are dropped too. One object is reused for every insert, with its fields
        ' overwritten for each row.
        oFiltriLavoro._Cancella(PublicVariabili._pErrore)
        For Each dr As DataRow In _dtComuni.Rows
            oFiltriLavoro.IdComune = CInt(dr("IdComune"))
            oFiltriLavoro.IdProvincia = CInt(dr("IdProvincia"))
            oFiltriLavoro.Comune = dr("Comune").ToString
            oFiltriLavoro.Provincia = dr("Provincia").ToString
            oFiltriLavoro.Cap = dr("Cap").ToString
            oFiltriLavoro._Inserisci(oFiltriLavoro, PublicVariabili._pErrore)
        Next

        ' Come all'avvio: comuni di lavoro, i loro id e le scuole delle loro province.
        PublicDataTable.pFiltriComuniLavoro = oFiltriLavoro._GetAllRecord(PublicVariabili._pErrore)
        ' The towns are read back from the database, and the ids are rebuilt as comma-separated
        ' lists, e.g. towns 12 and 40 give "12,40". Province ids are added once per town, so two
        ' towns in province 5 give "5,5".
        If Not PublicDataTable.pFiltriComuniLavoro Is Nothing AndAlso PublicDataTable.pFiltriComuniLavoro.Rows.Count > 0 Then
            Dim idComuni As New List(Of String)
            Dim idProvince As New List(Of String)
            For Each dr As DataRow In PublicDataTable.pFiltriComuniLavoro.Rows
                idComuni.Add(dr("IdComune").ToString)
                idProvince.Add(dr("IdProvincia").ToString)
            Next
            InfoAzienda.IdComuniLavoro = String.Join(",", idComuni)
            InfoAzienda.IdProvinciaLavoro = String.Join(",", idProvince)
            ' The schools list is reloaded only for the provinces of the saved towns.
            PublicDataTable.pFiltriScuoleUtilizzate = New Mapping.ANSCU0F().GetEleconByProvincia_AsDataTable(InfoAzienda.IdProvinciaLavoro, PublicVariabili._pErrore)
        End If

        Me.Close()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
    End Sub

End Class
