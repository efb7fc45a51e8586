' A Windows Forms user control that edits a few fields of either an ANEDI0F or an ANLIB0F record
' through two combo boxes, a text box, a check box and two integer fields. SetInterfaccia sets the
' labels and visible controls, and the value it stores also decides which lookup tables
' PopolaElencoButton binds to the combos, so it needs to be set before popola, PulisciControlli or
' MettiInLettura. popola copies a record into the controls, and GetValori writes the controls back
' into the record it is given. MettiInLettura enables or disables the inputs for a form state, and
' reloads the lists when inserting or searching.
Imports dbutility.CalriRia.Database.Mapping

Public Class UcAltriDati4Campi2Combo1Check

    ''' <summary>
    ''' Stored by SetTipoOperazione and overwritten with "LETTURA" by MettiInLettura when
    ''' FlagLettura is True.
    ''' </summary>
    Private _TipoOperazione As String = ""
    ''' <summary>
    ''' Selector read by PopolaElencoButton; an empty or unlisted value leaves both combos as they
    ''' are.
    ''' </summary>
    Private _TipoInterfaccia As String = ""

    ''' <summary>
    ''' These lookup objects are created again on each PopolaElencoButton call and passed into their
    ''' own query methods.
    ''' </summary>
    Private _CGruppoEditori As ANREDI0F
    Private _CEditoriAlternativi As ANEDI0F
    Private _CEditori As ANEDI0F
    Private _CMaterie As ANMAT0F

    ''' <summary>
    ''' Each case sets only the controls it names, so the others keep their earlier state: going
    ''' from TIPO_LIBROxTITOLO to TIPO_EDITORE leaves CkCampo2 hidden, because only the book case
    ''' touches it. A value not listed changes nothing on screen but is still stored.
    ''' </summary>
    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal Value As String)
            _TipoInterfaccia = Value

            Select Case Value
                Case "TIPO_GROSSISTADISTRIBUTORE"
                    Label1Campo.Text = "Tipo Soggetto"
                    Label2Campo.Text = "Codice Cliente"
                    label3Campo.Text = "Tipo Stampa Ord"
                    TxtCampo1.MaxLength = 10
                    label4Campo.Visible = False
                    ICampoInt1.Visible = False
                    ICampoInt2.Visible = False
                Case "TIPO_EDITORE"
                    Label1Campo.Text = "Gruppo Editori"
                    Label2Campo.Text = "Codice Cliente"
                    label3Campo.Text = "Editore Alter."
                    TxtCampo1.MaxLength = 10
                    label4Campo.Visible = False
                    ICampoInt1.Visible = False
                    ICampoInt2.Visible = False
                Case "TIPO_LIBROxTITOLO"
                    Label1Campo.Text = "Materia"
                    label3Campo.Text = "Editore"
                    Label2Campo.Text = "Cod. Isbn"
                    label4Campo.Text = "Pagine"
                    ' 13 characters fits an ISBN-13 written without hyphens.
                    TxtCampo1.MaxLength = 13
                    CkCampo2.Visible = False
                    label4Campo.Visible = True
                    ICampoInt1.Visible = True
                    ICampoInt2.Visible = True
            End Select
            _TipoInterfaccia = Value
        End Set
    End Property

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal Value As String)
            _TipoOperazione = Value

        End Set
    End Property
    ''' <summary>
    ''' There is no backing field; the title is read and written straight through GrBox.Text.
    ''' </summary>
    Public Property SetTitoloGroupBox() As String
        Get
            Return GrBox.Text
        End Get
        Set(ByVal Value As String)
            GrBox.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills the record passed in and returns that same object. When no item is selected,
    ''' SelectedValue is Nothing, ToString throws, and the catch stores 0, the same value as the
    ''' "Nessuna Selezione" row. For example, choosing a group whose CODRED is "12" gives RAGGEDI =
    ''' 12.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As ANEDI0F) As ANEDI0F
        Try
            IAnagrafica.RAGGEDI = Convert.ToInt32(Me.comboCampo1.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.RAGGEDI = 0
        End Try

        Try
            IAnagrafica.CODEDALT = Convert.ToInt32(Me.comboCampo2.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.CODEDALT = 0
        End Try

        ' The client code is saved in upper case, so "ab01" becomes "AB01".
        IAnagrafica.CODCLI = Me.TxtCampo1.Text.ToUpper
        IAnagrafica.GESTITO = Me.CkCampo2.Checked

        GetValori = IAnagrafica
    End Function
    ''' <summary>
    ''' Same pattern for a book record; unlike the combo values, the page counts are copied with no
    ''' fallback.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As ANLIB0F) As ANLIB0F
        Try
            IAnagrafica.CODMAT = Convert.ToInt32(Me.comboCampo1.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.CODMAT = 0
        End Try

        Try
            IAnagrafica.CODED = Convert.ToInt32(Me.comboCampo2.SelectedValue.ToString)
        Catch ex As Exception
            IAnagrafica.CODED = 0
        End Try
        IAnagrafica.CODISBN = Me.TxtCampo1.Text.ToUpper
        IAnagrafica.PAGINE = Me.ICampoInt1.Value
        IAnagrafica.PAGINE1 = Me.ICampoInt2.Value

        GetValori = IAnagrafica
    End Function

    ''' <summary>
    ''' The lists are loaded only when either combo has no data source yet, so later calls reuse the
    ''' bound tables. Each code is converted to its string form before it is matched against the
    ''' combo's value column.
    ''' </summary>
    Public Function popola(ByVal IAnagrafica As ANEDI0F) As ANEDI0F
        If Me.comboCampo1.DataSource Is Nothing OrElse Me.comboCampo2.DataSource Is Nothing Then
            Call PopolaElencoButton()
        End If
        Me.comboCampo1.SelectedValue = IAnagrafica.RAGGEDI.ToString
        Me.comboCampo2.SelectedValue = IAnagrafica.CODEDALT.ToString
        Me.TxtCampo1.Text = IAnagrafica.CODCLI
        Me.CkCampo2.Checked = IAnagrafica.GESTITO

        Return IAnagrafica
    End Function
    Public Function popola(ByVal IAnagrafica As ANLIB0F) As ANLIB0F
        If Me.comboCampo1.DataSource Is Nothing OrElse Me.comboCampo2.DataSource Is Nothing Then
            Call PopolaElencoButton()
        End If
        Me.comboCampo1.SelectedValue = IAnagrafica.CODMAT.ToString
        Me.comboCampo2.SelectedValue = IAnagrafica.CODED
        Me.TxtCampo1.Text = IAnagrafica.CODISBN
        ' If assigning a page count throws, the field is set to 0 instead.
        Try
            Me.ICampoInt1.Value = IAnagrafica.PAGINE
        Catch ex As Exception
            Me.ICampoInt1.Value = 0
        End Try
        Try
            Me.ICampoInt2.Value = IAnagrafica.PAGINE1
        Catch ex As Exception
            Me.ICampoInt2.Value = 0
        End Try

        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Rebinding the lists replaces both combos' data sources; only the text box is cleared here.
    ''' </summary>
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        Call PopolaElencoButton()
        Me.TxtCampo1.Text = ""
    End Sub
    ''' <summary>
    ''' PutTextBox_RW runs first, then the per-state enabling, and last the FlagLettura block, which
    ''' must stay last because it overrides whatever the state chose. CkCampo2 is not enabled or
    ''' disabled here.
    ''' </summary>
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        Call Calriria.GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        Select Case StatoForm
            Case "INSERIMENTO"

                Me.comboCampo1.Enabled = True
                Me.comboCampo2.Enabled = True
                Me.TxtCampo1.Enabled = True
                Me.ICampoInt1.Enabled = True
                Me.ICampoInt2.Enabled = True
                Call PopolaElencoButton()
                ' Index 0 is the "Nessuna Selezione" row that PopolaElencoButton inserts at the
                ' top. When the interface type has no list source the combo may have no items,
                ' hence the count check.
                If Me.comboCampo1.Items.Count > 0 Then
                    Me.comboCampo1.SelectedIndex = 0
                End If
                Me.comboCampo2.SelectedValue = 0

                Me.TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                Me.TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor

            Case "MODIFICA"
                Me.comboCampo1.Enabled = True
                Me.comboCampo2.Enabled = True
                Me.TxtCampo1.Enabled = True
                Me.ICampoInt1.Enabled = True
                Me.ICampoInt2.Enabled = True

                Me.TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                Me.TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
            Case "RICERCA"
                Me.comboCampo1.Enabled = True
                Me.comboCampo2.Enabled = True
                Me.TxtCampo1.Enabled = True
                Me.ICampoInt1.Enabled = True
                Me.ICampoInt2.Enabled = True

                Me.TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                Me.TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor

                ' A search reloads both lists after the controls are enabled, so it starts from
                ' freshly queried data.
                Call PopolaElencoButton()
            Case "LETTURA"
                Me.comboCampo1.Enabled = False
                Me.comboCampo2.Enabled = False
                Me.TxtCampo1.Enabled = False
                Me.ICampoInt1.Enabled = False
                Me.ICampoInt2.Enabled = False

                Me.TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                Me.TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
            ' An empty or unknown state is treated like LETTURA.
            Case Else
                Me.comboCampo1.Enabled = False
                Me.comboCampo2.Enabled = False
                Me.TxtCampo1.Enabled = False
                Me.ICampoInt1.Enabled = False
                Me.ICampoInt2.Enabled = False

                Me.TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                Me.TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
        End Select
        ' For example, StatoForm "MODIFICA" with FlagLettura True ends with every input disabled
        ' and _TipoOperazione set to "LETTURA".
        If FlagLettura = True Then
            Me._TipoOperazione = "LETTURA"
            Me.comboCampo1.Enabled = False
            Me.comboCampo2.Enabled = False
            Me.TxtCampo1.Enabled = False
            Me.ICampoInt1.Enabled = False
            Me.ICampoInt2.Enabled = False

            Me.TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
            Me.TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
        End If
    End Sub
    ''' <summary>
    ''' For each known interface type, loads two DataTables and picks their value and display
    ''' columns. The autocomplete lists are filled from the display column before the placeholder
    ''' row is added, so "Nessuna Selezione" is never suggested. A placeholder row with value "0" is
    ''' then inserted at the top, and each table is bound to its combo.
    ''' </summary>
    Private Sub PopolaElencoButton()
        ' Cleared here, then handed to each query.
        _pErrore = ""
        Dim DtCampo1 As New DataTable("DtCampo1")
        Dim DtCampo2 As New DataTable("DtCampo2")
        Dim ValueMember1 As String = ""
        Dim ValueMember2 As String = ""
        Dim DisplayMember1 As String = ""
        Dim DisplayMember2 As String = ""
        Dim ValoreDefault1 As String = ""
        Dim ValoreDefault2 As String = ""

        Dim IBeanAutoCompleteSourceCampo1 As New AutoCompleteStringCollection
        Dim IBeanAutoCompleteSourceCampo2 As New AutoCompleteStringCollection


        ' Only these two interface types have list sources; TIPO_GROSSISTADISTRIBUTORE falls
        ' through with empty column names.
        Select Case _TipoInterfaccia

            Case "TIPO_EDITORE"
                Me._CGruppoEditori = New ANREDI0F
                Me._CEditoriAlternativi = New ANEDI0F

                ' In the publisher case, the first combo lists publisher groups and the second
                ' lists alternative publishers.
                DtCampo1 = Me._CGruppoEditori.GetRecord_AsDataTable(_CGruppoEditori, _pErrore, False)
                DtCampo2 = Me._CEditoriAlternativi.GetRecordEditoriAlternativi_AsDataTable(Me._CEditoriAlternativi, _pErrore)

                ValoreDefault1 = "0"
                ValoreDefault2 = "0"
                ValueMember1 = "CODRED"
                DisplayMember1 = "RAGGEDIT"
                ValueMember2 = "CODED"
                DisplayMember2 = "EDITORE"
            Case "TIPO_LIBROxTITOLO"
                Me._CMaterie = New ANMAT0F
                Me._CEditori = New ANEDI0F

                DtCampo1 = _CMaterie.GetRecord_AsDataTable(_CMaterie, _pErrore, False)
                DtCampo2 = _CEditori.GetRecord_AsDataTable(_CEditori, _pErrore, False)

                ValoreDefault1 = "0"
                ValoreDefault2 = "0"
                ValueMember1 = "COD"
                DisplayMember1 = "DESCRI"
                ValueMember2 = "CODED"
                DisplayMember2 = "EDITORE"

        End Select

        ' Types without a list source leave both combos as they are.
        If ValueMember1 = "" Then Exit Sub

        ' The value and display columns are set before DataSource is assigned, so binding uses the
        ' chosen columns.
        Me.comboCampo1.ValueMember = ValueMember1
        Me.comboCampo1.DisplayMember = DisplayMember1
        For Each IRow As DataRow In DtCampo1.Rows
            IBeanAutoCompleteSourceCampo1.Add(IRow.Item(DisplayMember1))
        Next
        Dim IRowAdd As DataRow
        IRowAdd = DtCampo1.NewRow
        IRowAdd.Item(ValueMember1) = ValoreDefault1
        IRowAdd.Item(DisplayMember1) = "Nessuna Selezione"
        ' Inserting at position 0 puts the placeholder first; MettiInLettura relies on this when
        ' it selects index 0.
        DtCampo1.Rows.InsertAt(IRowAdd, 0)

        Me.comboCampo1.DataSource = DtCampo1


        Me.comboCampo1.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.comboCampo1.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.comboCampo1.AutoCompleteCustomSource = IBeanAutoCompleteSourceCampo1


        ' The second combo repeats the same sequence: autocomplete from the real rows, then the
        ' placeholder, then binding.
        For Each IRow As DataRow In DtCampo2.Rows
            IBeanAutoCompleteSourceCampo2.Add(IRow.Item(DisplayMember2))
        Next
        Me.comboCampo2.ValueMember = ValueMember2
        Me.comboCampo2.DisplayMember = DisplayMember2

        Dim IRow2Add As DataRow
        IRow2Add = DtCampo2.NewRow
        IRow2Add.Item(ValueMember2) = ValoreDefault2
        IRow2Add.Item(DisplayMember2) = "Nessuna Selezione"
        DtCampo2.Rows.InsertAt(IRow2Add, 0)
        Me.comboCampo2.DataSource = DtCampo2

        ' Suggest mode with a custom source offers only display texts taken from the queried rows.
        Me.comboCampo2.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.comboCampo2.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.comboCampo2.AutoCompleteCustomSource = IBeanAutoCompleteSourceCampo2


    End Sub

End Class
