Imports dbutility
Imports dbutility.CalriRia

Public Class UcIndirizzo

    Private _TipoOperazione As String = ""
    Private _CodiceCFComune As String = ""
    ''' <summary>
    ''' The integer -1 is converted to the string "-1", so this field starts non-empty and stays
    ''' "-1" until a town lookup replaces it.
    ''' </summary>
    Private _CodProvinciaRicerca As String = -1
    Private _CodComuneRicerca As String = ""

    WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)

        End Set

    End Property

    ''' <summary>
    ''' Imposta la tipo operazione che mi serve per sapere
    ''' in che stato e' il form che richiama il controllo
    ''' </summary>
    Property SetTipoOperazione() As String
        Get
            ' KeyDown compares this value with "LETTURA" to decide whether Enter runs the town
            ' lookup.
            Return _TipoOperazione
        End Get
        Set(ByVal Value As String)
            _TipoOperazione = Value
        End Set
    End Property

    ''' <summary>
    ''' Imposta e prende dalla casella testo Comune
    ''' </summary>
    Property GetComune() As String
        Get
            Return TxtComune.Text
        End Get
        Set(ByVal Value As String)
            TxtComune.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Imposta / prende dalla casella testo Provincia
    ''' </summary>
    Property GetProvincia() As String
        Get
            Return TxtProv.Text
        End Get
        Set(ByVal Value As String)
            TxtProv.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Prende / Imposta l'id del comune
    ''' </summary>
    Property GetCodComune() As String
        Get
            ' Filled by a town lookup in KeyDown or LostFocus, by this setter, or by the school's popola.
            Return _CodComuneRicerca
        End Get
        Set(ByVal Value As String)
            _CodComuneRicerca = Value
        End Set
    End Property

    ''' <summary>
    ''' Take / Set Id Provincia
    ''' </summary>
    Property GetCodProvincia() As String
        Get
            Return _CodProvinciaRicerca
        End Get
        Set(ByVal Value As String)
            _CodProvinciaRicerca = Value

        End Set
    End Property

    ''' <summary>
    ''' Imposta / prende il titolo del controllo
    ''' </summary>
    Property SetTitoloUC() As String
        Get
            Return lblTitolo.Text
        End Get
        Set(ByVal value As String)
            lblTitolo.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Inserisce nell'oggetto i valori presenti sulle textBox
    ''' </summary>
    ''' <param name="IAnagrafica">oggetto Anagrafica</param>
    ''' <returns>Oggetto Anagarica valorizzato</returns>
    Function GetValori(ByRef IAnagrafica As Database.Mapping.ANACLI0F) As Database.Mapping.ANACLI0F
        ' The object is changed in place and also returned. The four texts are copied as they are,
        ' with no check that the town came from a lookup.
        IAnagrafica.COMUNE = Me.TxtComune.Text
        IAnagrafica.CAP = Me.TxtCap.Text
        IAnagrafica.PRO = Me.TxtProv.Text
        IAnagrafica.INDI = Me.TxtVia.Text

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Inserisce nell'oggetto i valori presenti sulle textBox
    ''' </summary>
    ''' <param name="IAnagrafica">oggetto Anagrafica</param>
    ''' <returns>Oggetto Anagarica valorizzato</returns>
    Function GetValori(ByRef IAnagrafica As Database.Mapping.ANAENT0F) As Database.Mapping.ANAENT0F
        IAnagrafica.COMUNE = Me.TxtComune.Text
        IAnagrafica.CAP = Me.TxtCap.Text
        IAnagrafica.PRO = Me.TxtProv.Text
        IAnagrafica.INDI = Me.TxtVia.Text

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Inserisce nell'oggetto i valori presenti sulle textBox
    ''' </summary>
    ''' <param name="IAnagrafica">oggetto Anagrafica</param>
    ''' <returns>Oggetto Anagarica valorizzato</returns>
    Function GetValori(ByRef IAnagrafica As Database.Mapping.ANADIS0F) As Database.Mapping.ANADIS0F
        IAnagrafica.COMUNE = Me.TxtComune.Text
        IAnagrafica.CAP = Me.TxtCap.Text
        IAnagrafica.PRO = Me.TxtProv.Text
        IAnagrafica.INDI = Me.TxtVia.Text

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Inserisce nell'oggetto i valori presenti sulle textBox
    ''' </summary>
    ''' <param name="IAnagrafica">oggetto Anagrafica</param>
    ''' <returns>Oggetto Anagarica valorizzato</returns>
    Function GetValori(ByRef IAnagrafica As Database.Mapping.ANEDI0F) As Database.Mapping.ANEDI0F
        IAnagrafica.COMUNE = Me.TxtComune.Text
        IAnagrafica.CAP = Me.TxtCap.Text
        IAnagrafica.PRO = Me.TxtProv.Text
        IAnagrafica.INDI = Me.TxtVia.Text

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Inserisce nell'oggetto i valori presenti sulle textBox
    ''' usato nella scuola
    ''' </summary>
    ''' <param name="IAnagrafica">oggetto Anagrafica</param>
    ''' <returns>Oggetto Anagarica valorizzato</returns>
    Function GetValori(ByRef IAnagrafica As Database.Mapping.ANSCU0F) As Database.Mapping.ANSCU0F
        ' Only the school record stores ids instead of names. The town and province ids are copied
        ' from the last lookup, and the postcode and street from the text boxes.
        Dim objCom As New Database.Mapping.COMUNI(_CodiceCFComune)

        ' When no lookup has run, the id already on the record is kept rather than being blanked.
        If _CodComuneRicerca.Trim.Length > 0 Then
            IAnagrafica.IdComune = _CodComuneRicerca
        End If
        ' Before any lookup this field holds "-1", which is skipped so the stored IdProvincia is
        ' kept.
        If _CodProvinciaRicerca.Trim.Length > 0 AndAlso _CodProvinciaRicerca.Trim <> "-1" Then
            IAnagrafica.IdProvincia = _CodProvinciaRicerca
        End If
        IAnagrafica.Cap = TxtCap.Text
        IAnagrafica.Indi = TxtVia.Text

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Popola il controllo Ucindirizzo partendo da un oggetto anagrafica
    ''' </summary>
    ''' <param name="IAnagrafica">Interface di una classe anagrafica</param>
    Function popola(ByVal IAnagrafica As Database.Mapping.ANACLI0F) As Database.Mapping.ANACLI0F
        Me.TxtComune.Text = IAnagrafica.COMUNE
        Me.TxtCap.Text = IAnagrafica.CAP
        Me.TxtProv.Text = IAnagrafica.PRO
        Me.TxtVia.Text = IAnagrafica.INDI

        Return IAnagrafica
    End Function
    ''' <summary>
    ''' Popola il controllo Ucindirizzo partendo da un oggetto anagrafica
    ''' </summary>
    ''' <param name="IAnagrafica">Interface di una classe anagrafica</param>
    Function popola(ByVal IAnagrafica As Database.Mapping.ANAENT0F) As Database.Mapping.ANAENT0F
        Me.TxtComune.Text = IAnagrafica.COMUNE
        Me.TxtCap.Text = IAnagrafica.CAP
        Me.TxtProv.Text = IAnagrafica.PRO
        Me.TxtVia.Text = IAnagrafica.INDI

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Popola il controllo Ucindirizzo partendo da un oggetto anagrafica
    ''' </summary>
    ''' <param name="IAnagrafica">Interface di una classe anagrafica</param>
    Function popola(ByVal IAnagrafica As Database.Mapping.ANADIS0F) As Database.Mapping.ANADIS0F
        Me.TxtComune.Text = IAnagrafica.COMUNE
        Me.TxtCap.Text = IAnagrafica.CAP
        Me.TxtProv.Text = IAnagrafica.PRO
        Me.TxtVia.Text = IAnagrafica.INDI

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Popola il controllo Ucindirizzo partendo da un oggetto anagrafica
    ''' </summary>
    ''' <param name="IAnagrafica">Interface di una classe anagrafica</param>
    Function popola(ByVal IAnagrafica As Database.Mapping.ANEDI0F) As Database.Mapping.ANEDI0F
        Me.TxtComune.Text = IAnagrafica.COMUNE
        Me.TxtCap.Text = IAnagrafica.CAP
        Me.TxtProv.Text = IAnagrafica.PRO
        Me.TxtVia.Text = IAnagrafica.INDI

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Popola il controllo Ucindirizzo partendo da un oggetto anagrafica
    ''' usato nella scuola
    ''' </summary>
    ''' <param name="IAnagrafica">Interface di una classe anagrafica</param>
    Function popola(ByVal IAnagrafica As Database.Mapping.ANSCU0F) As Database.Mapping.ANSCU0F

        ' The school record holds only ids, so town and province names are loaded from their
        ' reference records to fill the text boxes.
        Dim CodiceComune As New Database.Mapping.COMUNI(IAnagrafica.IdComune)
        Dim CodiceProvincia As New Database.Mapping.PROVINCIA(IAnagrafica.IdProvincia)

        Me.TxtComune.Text = CodiceComune.COMUNE
        Me.TxtProv.Text = CodiceProvincia.PROVINCIA
        Me.TxtCap.Text = IAnagrafica.Cap
        Me.TxtVia.Text = IAnagrafica.Indi

        'setto il codcomune che mi servira in caso di modifica
        _CodiceCFComune = CodiceComune.CODICECOMUNE
        _CodComuneRicerca = IAnagrafica.IdComune
        _CodProvinciaRicerca = IAnagrafica.IdProvincia
        Return IAnagrafica
    End Function

    ''' <summary>
    ''' cancella tutte le casselle testo 
    ''' </summary>
    ''' <param name="FlagLettura">se true disabilita altrimenti abilita le casellle</param>
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)

        ' FlagLettura is passed through unchanged; the clearing and locking are done in
        ' GestoreForm.
        GestoreForm.Controlli.CaselleTesto.ClearTextBox(Me, FlagLettura)
        _CodComuneRicerca = ""
        _CodProvinciaRicerca = "-1"

    End Sub

    ''' <summary>
    ''' mette tutto in lettura
    ''' </summary>
    ''' <param name="FlagLettura">se true disabilita altrimenti abilita le casellle</param>
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")


        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)

        ' Only "INSERIMENTO" attaches the town suggestions. "LETTURA" and "MODIFICA" leave the
        ' text box as it is.
        Select Case StatoForm
            Case "INSERIMENTO"
                Me.CaricaDataTableAutoComplete()


            Case "LETTURA", "MODIFICA"


        End Select

        ' A read-only call always records "LETTURA", whatever StatoForm says, so KeyDown ignores
        ' Enter while the panel is locked.
        If FlagLettura Then
            _TipoOperazione = "LETTURA"
        Else
            _TipoOperazione = StatoForm
        End If


    End Sub


    ''' <summary>
    ''' carica in una collection e dataView i comuni e codici istat
    ''' </summary>
    Public Sub CaricaDataTableAutoComplete()
        'di default lavora con caseensitive impostato su true ---> lo impostiamo falso
        PublicDataTable._DtAutoCompletamentoComuni.CaseSensitive = False

        ' The town table and its suggestion list live on PublicDataTable and are shared by every
        ' instance, so they are filled once and reused.
        If PublicDataTable._DtAutoCompletamentoComuni Is Nothing OrElse PublicDataTable._DtAutoCompletamentoComuni.Rows.Count = 0 Then

            Utility.Autocompletamento.TabellaComuni.Popola()
        End If

        ' SuggestAppend completes the typed prefix inline and also shows the list of matching
        ' towns.
        Me.TxtComune.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.TxtComune.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.TxtComune.AutoCompleteCustomSource = PublicDataTable._AutocompletamentoCollComuni
    End Sub

    ''' <summary>
    ''' intercetta l'evento e filtra per Comune e riempie 
    ''' provincia e cap in automatico
    ''' </summary>
    Private Sub TxtComune_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtComune.KeyDown

        ' Enter does nothing while the panel is read-only.
        If _TipoOperazione = "LETTURA" Then Exit Sub

        If e.KeyCode = Keys.Enter Then

            ' Single quotes are doubled so a name such as SANT'ANNA becomes the literal
            ' 'SANT''ANNA%' in the filter expression. The match is a prefix match on the town
            ' name.
            Dim ParamFilter As String = "  Comune Like '" & _
                        EscapeLike(Me.TxtComune.Text.Replace("'", "''").ToUpper) & "%'"

            ' The view is shared, so whatever filter is set here stays on it after the handler
            ' ends.
            PublicDataTable._DwAutocompletamentoComuni.RowFilter = ""
            PublicDataTable._DwAutocompletamentoComuni.RowFilter = ParamFilter

            Dim NumFiltrati As Integer = PublicDataTable._DwAutocompletamentoComuni.Count

            ' No match shows a message. One match fills town, postcode and both ids. Several
            ' matches fill the fields only for the names listed below.
            Select Case NumFiltrati
                Case 0
                    MessageBox.Show("Comune non individuato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                Case 1

                    ' The typed prefix is replaced by the full name from the table, so the text
                    ' box always matches the stored ids.
                    Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                    _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                    _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                    Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                    ' The reference row carries only the province id, so the province name shown
                    ' is read from the PROVINCIA record for that id.
                    Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                    Me.TxtProv.Text = ObjProvincia.PROVINCIA

                    Exit Sub

                Case Is > 1

                    ' Some complete town names are also the start of other town names, so the
                    ' prefix filter returns several rows. For these names, row 0 is taken as the
                    ' town, which depends on the order of the view.
                    If Me.TxtComune.Text.Trim.ToUpper = "TORINO" Then

                        Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                        _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                        _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                        Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                        Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                        Me.TxtProv.Text = ObjProvincia.PROVINCIA
                        Exit Sub

                    ElseIf Me.TxtComune.Text.Trim.ToUpper = "FIGLINE" Then

                        Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                        _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                        _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                        Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                        Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                        Me.TxtProv.Text = ObjProvincia.PROVINCIA

                    Else
                        'con l'autocompletamento ho + comuni restituiti ---> nn faccio nulla
                    End If


            End Select
        Else
            'altrimenti con lost focus senza aver premuto il tasto invio faccio la stessa cosa
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' intercetta l'evento e filtra per Comune e riempie 
    ''' provincia e cap in automatico
    ''' </summary>
    Private Sub TxtComune_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComune.LostFocus

        'lavoro sul lost focus del Txt Del comune
        If Me.TxtComune.Text.Trim.Length = 0 Then
            ' A blank town skips the lookup, so leaving the field empty shows no message and keeps
            ' the previous ids.
            Exit Sub
        End If
        Dim ParamFilter As String = "  Comune Like '" & _
                               EscapeLike(Me.TxtComune.Text.Replace("'", "''").ToUpper) & "%'"

        ' This filter is built the same way as in KeyDown: quotes are doubled and it is a prefix
        ' match.
        PublicDataTable._DwAutocompletamentoComuni.RowFilter = ParamFilter
        Dim NumFiltrati As Integer = PublicDataTable._DwAutocompletamentoComuni.Count

        Select Case NumFiltrati

            Case 0
                MessageBox.Show("Comune non individuato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' This fills the same fields as a single match on Enter, so tabbing away and pressing
            ' Enter give the same result.
            Case 1

                Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                Me.TxtProv.Text = ObjProvincia.PROVINCIA
            ' On leaving the field, QUARTO and MONCALIERI are also taken as exact names, in
            ' addition to the two names handled on Enter.
            Case Is > 1
                'con l'autocompletamento ho + comuni restituiti ---> nn faccio nulla
                If Me.TxtComune.Text.Trim.ToUpper = "TORINO" Then

                    Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                    _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                    _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                    Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                    Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                    Me.TxtProv.Text = ObjProvincia.PROVINCIA

                ElseIf Me.TxtComune.Text.Trim.ToUpper = "FIGLINE" Then

                    Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                    _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                    _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                    Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                    Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                    Me.TxtProv.Text = ObjProvincia.PROVINCIA

                ElseIf Me.TxtComune.Text.Trim.ToUpper = "QUARTO" Then

                    Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                    _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                    _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                    Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                    Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                    Me.TxtProv.Text = ObjProvincia.PROVINCIA

                ElseIf Me.TxtComune.Text.Trim.ToUpper = "MONCALIERI" Then

                    Me.TxtComune.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Comune").ToString.ToUpper
                    _CodComuneRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("IdComune").ToString.ToUpper
                    _CodProvinciaRicerca = PublicDataTable._DwAutocompletamentoComuni(0).Item("Idprovincia").ToString.ToUpper
                    Me.TxtCap.Text = PublicDataTable._DwAutocompletamentoComuni(0).Item("Cap").ToString.ToUpper

                    Dim ObjProvincia As New dbutility.CalriRia.Database.Mapping.PROVINCIA(_CodProvinciaRicerca)
                    Me.TxtProv.Text = ObjProvincia.PROVINCIA

                End If

        End Select

    End Sub

End Class
