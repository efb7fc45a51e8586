' A user control with two lookup combo boxes and one text box, relabelled for one of three record
' kinds, that copies values between those controls and record objects. The kind stored by
' SetInterfaccia decides which lookup tables PopolaElencoButton loads and which columns it binds,
' so it must be set before popola, PulisciControlli or MettiInLettura run. Each popola overload
' reloads both lists and then selects the record's values. Each GetValori overload reads the
' selections and text back into the record passed in. MettiInLettura turns editing on or off from
' a form state string and a read-only flag.
Imports dbutility.CalriRia.Database.Mapping
Public Class UcAltridati3Campi2Combo

 
    ''' <summary>
    ''' Stored by the property or forced to LETTURA by MettiInLettura; no code in this class
    ''' branches on it.
    ''' </summary>
    Private _TipoOperazione As String = "" 'Inserimento, Modifica, Ricerca, Lettura
    Private _TipoInterfaccia As String = "" 'Tipo Tabella su cui operare
    ''' <summary>
    ''' The lookup objects below are created fresh on every PopolaElencoButton call and used only
    ''' there to fetch combo data.
    ''' </summary>
    Private _CTipoStampe As DIZ_TIPOSTAMPEDISTRIBUTORE 'Visualizzo gli stati durante inserimento/modifica
    Private _CTipoSoggetto As DIZ_TIPOSOGGETTO 'Visualizzo gli stati durante inserimento/modifica
    Private _CGruppoEditori As ANREDI0F
    Private _CEditoriAlternativi As ANEDI0F
    Private _CCollana As DIZ_COLLANA
    Private _CTipoScuola As DIZ_TIPOSCUOLE

    ''' <summary>
    ''' Only the three kinds handled here have lists in PopolaElencoButton; any other value is still
    ''' stored but changes no label.
    ''' </summary>
    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)
            _TipoInterfaccia = value

            Select Case value
                Case "TIPO_GROSSISTADISTRIBUTORE"
                    Label1Campo.Text = "Tipo Soggetto"
                    Label2Campo.Text = "Codice Cliente"
                    label3Campo.Text = "Tipo Stampa Ord"
                    ' For this kind and the editor kind the text box holds a client code, so it
                    ' allows up to 10 characters.
                    TxtCampo1.MaxLength = 10
                Case "TIPO_EDITORE"
                    Label1Campo.Text = "Gruppo Editori"
                    Label2Campo.Text = "Codice Cliente"
                    label3Campo.Text = "Editore Alter."
                    TxtCampo1.MaxLength = 10
                Case "TIPO_LIBROxTITOLO"
                    Label1Campo.Text = "Collana"
                    Label2Campo.Text = "Edizione"
                    label3Campo.Text = "Tipo Scuola"
                    ' For book titles the text box holds the edition, written to NOVITA, so it is
                    ' capped at 4 characters.
                    TxtCampo1.MaxLength = 4
            End Select
            _TipoInterfaccia = value
        End Set
    End Property

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value
        End Set
    End Property

    Public Property SetTitoloGroupBox() As String
        Get
            Return GrBox.Text
        End Get
        Set(ByVal value As String)
            GrBox.Text = value
        End Set
    End Property

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Recupera i dati dall'interfaccia grafica da passare alla classe xEntita
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function GetValori(ByRef IAnagrafica As ANADIS0F) As ANADIS0F
        ' SelectedValue is Nothing when no row is selected, so ToString throws and the catch
        ' stores an empty flag instead.
        Try
            IAnagrafica.FLAG_DG = comboCampo1.SelectedValue.ToString
        Catch ex As Exception
            IAnagrafica.FLAG_DG = ""
        End Try

        Try
            IAnagrafica.FLAGSTA = comboCampo2.SelectedValue.ToString
        Catch ex As Exception
            IAnagrafica.FLAGSTA = ""
        End Try

        ' The client code is stored in upper case whatever the user typed.
        IAnagrafica.CodCli = TxtCampo1.Text.ToUpper()
        Return IAnagrafica
    End Function
    Public Function GetValori(ByRef IAnagrafica As ANEDI0F) As ANEDI0F
        Try
            ' A missing selection or a non-numeric value throws and falls back to 0, which is also
            ' this kind's placeholder value, so "Nessuna Selezione" and a failure both give 0; a
            ' selected value of "12" gives RAGGEDI = 12.
            IAnagrafica.RAGGEDI = Convert.ToInt32(comboCampo1.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.RAGGEDI = 0
        End Try

        Try
            IAnagrafica.CODEDALT = Convert.ToInt32(comboCampo2.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.CODEDALT = 0
        End Try

        IAnagrafica.CODCLI = TxtCampo1.Text.ToUpper()

        Return IAnagrafica
    End Function
    Public Function GetValori(ByRef IAnagrafica As ANLIB0F) As ANLIB0F
        Try
            ' Codes are trimmed; with no real choice the placeholder value is returned, "-1" for
            ' the first list and "N" for the second.
            IAnagrafica.TIPLIB = comboCampo1.SelectedValue.ToString.Trim
        Catch ex As Exception
            IAnagrafica.TIPLIB = ""
        End Try

        Try
            IAnagrafica.TIPSCU = comboCampo2.SelectedValue.ToString.Trim
        Catch ex As Exception
            IAnagrafica.TIPSCU = ""
        End Try
        IAnagrafica.NOVITA = TxtCampo1.Text.ToUpper

        Return IAnagrafica
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''
    'AREA DEDICATA A GESTIONI CONTROLLI
    '   Popolamento Dati
    ''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Function popola(ByVal IAnagrafica As ANADIS0F) As ANADIS0F
        ' The lists are rebound first so the selections below have rows to match.
        PopolaElencoButton()
        ' A blank flag becomes "N", the placeholder value for this kind, so the combo shows
        ' "Nessuna Selezione".
        comboCampo1.SelectedValue = IIf(IAnagrafica.FLAG_DG.ToString.Trim = "", "N", IAnagrafica.FLAG_DG)
        comboCampo2.SelectedValue = IIf(IAnagrafica.FLAGSTA.ToString.Trim = "", "N", IAnagrafica.FLAGSTA)
        TxtCampo1.Text = IAnagrafica.CodCli.Trim
        Return IAnagrafica

    End Function

    Public Function popola(ByVal IAnagrafica As ANEDI0F) As ANEDI0F
        PopolaElencoButton()
        ' The numeric codes are turned into strings before selection; a code of 0 points at the
        ' "0" placeholder row.
        comboCampo1.SelectedValue = IAnagrafica.RAGGEDI.ToString
        comboCampo2.SelectedValue = IAnagrafica.CODEDALT.ToString
        TxtCampo1.Text = IAnagrafica.CODCLI

        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As ANLIB0F) As ANLIB0F
        PopolaElencoButton()
        comboCampo1.SelectedValue = IAnagrafica.TIPLIB.ToString
        comboCampo2.SelectedValue = IAnagrafica.TIPSCU.ToString
        TxtCampo1.Text = IAnagrafica.NOVITA
        Return IAnagrafica

    End Function

    '*************************************************************************************/
    '
    ' SUB    : METTIINLETTURA()
    '
    ' PASSIAMO IN NONE SE LA SCHERMATA VIENE VISUALIZZATA IN LETTURA
    '*************************************************************************************/
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ' Rebinding the lists replaces the previous data and puts the placeholder row back at the
        ' top.
        PopolaElencoButton()
        TxtCampo1.Text = ""
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")

        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        ' Editability depends on the state string; an unknown or empty state disables both combos
        ' like LETTURA does.
        Select Case StatoForm
            Case "INSERIMENTO"
                comboCampo1.Enabled = True
                comboCampo2.Enabled = True
                ' Lists are reloaded and index 0, the inserted placeholder row, is selected so a
                ' new record starts with no choice.
                PopolaElencoButton()
                comboCampo1.SelectedIndex = 0
                comboCampo2.SelectedIndex = 0
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
            Case "MODIFICA"
                ' The lists are not reloaded here, so the values selected earlier by popola are
                ' kept for editing.
                comboCampo1.Enabled = True
                comboCampo2.Enabled = True
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
            Case "RICERCA"
                comboCampo1.Enabled = True
                comboCampo2.Enabled = True
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
                ' Reloading after enabling clears any earlier selection, so a search starts from
                ' the placeholder rows.
                PopolaElencoButton()
            Case "LETTURA"
                comboCampo1.Enabled = False
                comboCampo2.Enabled = False
                TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
            Case Else
                comboCampo1.Enabled = False
                comboCampo2.Enabled = False
                TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
        End Select

        ' The read-only flag overrides whatever the state chose above and records LETTURA as the
        ' current operation.
        If FlagLettura = True Then
            _TipoOperazione = "LETTURA"
            comboCampo1.Enabled = False
            comboCampo2.Enabled = False

            TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
            TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor

        End If
    End Sub

#Region "Popolamento Elemento ListBox"
    Private Sub PopolaElencoButton()
        ' The shared error string is cleared first; each lookup call below takes it by reference
        ' and may write into it.
        PublicVariabili._pErrore = ""

        'Istazio le tabelle nella quali memorizzare i dati
        Dim Dt_campo1 As New DataTable("DtCampo1")
        Dim Dt_campo2 As New DataTable("DtCampo2")

        Dim _KeyFoeingCampo1 As String = ""
        Dim _KeyDisplayCampo1 As String = ""
        Dim _KeyFoeingCampo2 As String = ""
        Dim _KeyDisplayCampo2 As String = ""

        Dim _ValoreAddTendinaCampo1 As String = ""
        Dim _ValoreAddTendinaCampo2 As String = ""

        Dim AutoCompleteStringCollection1 As New AutoCompleteStringCollection()
        Dim AutoCompleteStringCollection2 As New AutoCompleteStringCollection()

        ' Each kind sets two tables, the value and display column names, and the placeholder value
        ' for the added empty row.
        Select Case _TipoInterfaccia
            Case "TIPO_EDITORE"
                _CGruppoEditori = New ANREDI0F
                _CEditoriAlternativi = New ANEDI0F

                Dt_campo1 = _CGruppoEditori.GetRecord_AsDataTable(_CGruppoEditori, PublicVariabili._pErrore, False)
                Dt_campo2 = _CEditoriAlternativi.GetRecordEditoriAlternativi_AsDataTable(_CEditoriAlternativi, PublicVariabili._pErrore)

                ' The editor lists use numeric codes, so their placeholder is "0", matching the 0
                ' that GetValori returns on failure.
                _ValoreAddTendinaCampo1 = "0"
                _ValoreAddTendinaCampo2 = "0"

                'Imposto il ValueMember ed il displayMember
                _KeyFoeingCampo1 = "CODRED"
                _KeyDisplayCampo1 = "RAGGEDIT"
                _KeyFoeingCampo2 = "CODED"
                _KeyDisplayCampo2 = "EDITORE"

            Case "TIPO_GROSSISTADISTRIBUTORE"
                _CTipoSoggetto = New DIZ_TIPOSOGGETTO
                ' The subject-type lookup is handed the interface kind before its records are
                ' read.
                _CTipoSoggetto.TipoTabella = _TipoInterfaccia
                _CTipoStampe = New DIZ_TIPOSTAMPEDISTRIBUTORE

                Dt_campo1 = _CTipoSoggetto.GetRecord_AsDataTable(_CTipoSoggetto, PublicVariabili._pErrore, False)
                Dt_campo2 = _CTipoStampe.GetRecord_AsDataTable(_CTipoStampe, PublicVariabili._pErrore, False)

                ' The subject and print-type lists use "N" as their placeholder code, matching the
                ' default popola applies to blank flags.
                _ValoreAddTendinaCampo1 = "N"
                _ValoreAddTendinaCampo2 = "N"

                'Imposto il ValueMember ed il displayMember
                _KeyFoeingCampo1 = "CODICE"

                _KeyDisplayCampo1 = "DESCRIZIONE"
                _KeyFoeingCampo2 = "CODICE"
                _KeyDisplayCampo2 = "DESCRIZIONE"

            Case "TIPO_LIBROxTITOLO"
                _CCollana = New DIZ_COLLANA
                _CTipoScuola = New DIZ_TIPOSCUOLE
                Dt_campo1 = _CCollana.GetRecord_AsDataTable(_CCollana, PublicVariabili._pErrore, False)
                Dt_campo2 = _CTipoScuola.GetRecord_AsDataTable(_CTipoScuola, PublicVariabili._pErrore, False)

                ' The series list uses "-1" as its placeholder while the school-type list uses
                ' "N".
                _ValoreAddTendinaCampo1 = "-1"
                _ValoreAddTendinaCampo2 = "N"

                'Imposto il ValueMember ed il displayMember
                _KeyFoeingCampo1 = "CODICE"
                _KeyDisplayCampo1 = "DESCRIZIONE"
                _KeyFoeingCampo2 = "CODICE"
                _KeyDisplayCampo2 = "DESCRIZIONE"

        End Select

        'Posso impostate qualunque colonna

        'Assegno gli stessi valori ai due combo CAMPO1
        With comboCampo1
            ' Value and display members are set before the data source so that binding picks up
            ' these columns.
            .ValueMember = _KeyFoeingCampo1
            .DisplayMember = _KeyDisplayCampo1

            'Carico i dati all'interno della collection al fine di visualizzarli poi nella window dell'autocomplete
            Dim _rowCampo1 As DataRow
            ' Suggestions are built before the placeholder row is added, so "Nessuna Selezione" is
            ' never offered while typing.
            For Each _rowCampo1 In Dt_campo1.Rows
                AutoCompleteStringCollection1.Add(_rowCampo1.Item(_KeyDisplayCampo1))
            Next

            Dim nuovariga As DataRow
            nuovariga = Dt_campo1.NewRow()
            nuovariga(_KeyFoeingCampo1) = _ValoreAddTendinaCampo1
            nuovariga(_KeyDisplayCampo1) = "Nessuna Selezione"
            ' Inserting at position 0 makes the placeholder the first item, which MettiInLettura
            ' relies on when it selects index 0.
            Dt_campo1.Rows.InsertAt(nuovariga, 0)

            .DataSource = Dt_campo1
            ' Suggest mode opens a list of matching descriptions as the user types, drawn only
            ' from the custom collection.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = AutoCompleteStringCollection1

        End With

        'Assegno gli stessi valori ai due combo CAMPO2
        With comboCampo2

            'Carico i dati all'interno della collection al fine di visualizzarli poi nella window dell'autocomplete
            Dim _rowCampo2 As DataRow
            For Each _rowCampo2 In Dt_campo2.Rows
                ' As for the first combo, only real descriptions go into the suggestions, and the
                ' placeholder is added afterwards.
                AutoCompleteStringCollection2.Add(_rowCampo2.Item(_KeyDisplayCampo2))
            Next

            .ValueMember = _KeyFoeingCampo2
            .DisplayMember = _KeyDisplayCampo2

            Dim nuovariga2 As DataRow
            nuovariga2 = Dt_campo2.NewRow()
            nuovariga2(_KeyFoeingCampo2) = _ValoreAddTendinaCampo2
            nuovariga2(_KeyDisplayCampo2) = "Nessuna Selezione"
            ' The second placeholder is also placed first so index 0 means no selection here too.
            Dt_campo2.Rows.InsertAt(nuovariga2, 0)

            .DataSource = Dt_campo2

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteCustomSource = AutoCompleteStringCollection2

        End With
    End Sub

#End Region

End Class
