' Edits three fields of an ANSCU0F record (Dis, AdozioniPersonali and TipoIstituto) through a text
' box, a check box and a combo box. SetInterfaccia sets the captions and also decides which list
' PopolaElencoButton loads, so it must be set before the combo is filled; only "TIPO_SCUOLE" is
' handled. popola copies a record into the controls and GetValori copies them back. MettiInLettura
' and PulisciControlli switch the controls between editable and read-only, and reload the combo
' list when they need it.
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database
Public Class UcAltridati_Campi1Text1Combo1Check

    Private _TipoOperazione As String = ""
    Private _TipoInterfaccia As String = ""
    ''' <summary>
    ''' Holds the ISTITUTO created on each "TIPO_SCUOLE" reload; it is both the query object and the
    ''' argument passed to its own GetRecord_AsDataTable.
    ''' </summary>
    Private _CTipoIstituto As Database.Mapping.ISTITUTO

    Sub New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property SetInterfaccia() As String

        Set(ByVal value As String)
            _TipoInterfaccia = value
            ' Only "TIPO_SCUOLE" changes the captions and limits the text box to 3 characters; any
            ' other value is stored but leaves the controls as designed.
            Select Case value
                Case "TIPO_SCUOLE"
                    Label1Campo.Text = "Distr."
                    label2Campo.Text = "Tipo"
                    CkCampo1.Text = "Adozioni Personali"
                    TxtCampo1.MaxLength = 3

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
            Return lblTitolo.Text

        End Get
        Set(ByVal value As String)
            lblTitolo.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Writes the control values into the caller's object and returns that same object; when the
    ''' placeholder row is selected, TipoIstituto becomes "NN".
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As Database.Mapping.ANSCU0F) As Database.Mapping.ANSCU0F
        IAnagrafica.Dis = TxtCampo1.Text
        IAnagrafica.AdozioniPersonali = CkCampo1.Checked
        IAnagrafica.TipoIstituto = comboCampo1.SelectedValue.ToString.Trim
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As Database.Mapping.ANSCU0F) As Database.Mapping.ANSCU0F
        ' Loads the list only on first use, so later calls reuse the existing list; the selection
        ' is then matched against the TIPO values.
        If comboCampo1.DataSource Is Nothing Then
            PopolaElencoButton()
        End If
        comboCampo1.SelectedValue = IAnagrafica.TipoIstituto.ToString
        TxtCampo1.Text = IAnagrafica.Dis
        CkCampo1.Checked = IAnagrafica.AdozioniPersonali
        Return IAnagrafica
    End Function

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ' Reloads the combo list from the database on every call before emptying the text box and
        ' check box.
        PopolaElencoButton()
        TxtCampo1.Text = ""
        CkCampo1.Checked = False


    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")

        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        'Gestione Controllo Tab in stato di Sola Lettura
        Select Case StatoForm
            Case "INSERIMENTO"
                comboCampo1.Enabled = True
                CkCampo1.Enabled = True
                PopolaElencoButton()
                ' Index 0 is the "Nessuna Selezione" row inserted by PopolaElencoButton, so a new
                ' record starts with no type chosen.
                comboCampo1.SelectedIndex = 0
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor


            Case "MODIFICA"
                comboCampo1.Enabled = True
                CkCampo1.Enabled = True
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
            Case "RICERCA"
                comboCampo1.Enabled = True
                CkCampo1.Enabled = True
                TxtCampo1.BackColor = Costanti.Colori.TestoAbilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoAbilitatoForeColor
                PopolaElencoButton()

            Case "LETTURA"
                comboCampo1.Enabled = False
                CkCampo1.Enabled = False
                TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor

            Case Else
                comboCampo1.Enabled = False
                CkCampo1.Enabled = False
                TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
                TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
        End Select
        ' A true flag overrides whatever the StatoForm branch enabled and records "LETTURA" as the
        ' current operation.
        If FlagLettura = True Then
            _TipoOperazione = "LETTURA"
            comboCampo1.Enabled = False
            CkCampo1.Enabled = False
            TxtCampo1.BackColor = Costanti.Colori.TestoDisabilitatoBackColor
            TxtCampo1.ForeColor = Costanti.Colori.TestoDisabilitatoForeColor
        End If
    End Sub
    Private Sub PopolaElencoButton()
        _pErrore = ""
        Dim Dt As New DataTable("DtCampo1")
        Dim strDataVal As String = ""
        Dim strDataText As String = ""
        Dim strDataValSet As String = ""
        Dim ICollection As New AutoCompleteStringCollection
        Select Case _TipoInterfaccia
            Case "TIPO_SCUOLE"
                _CTipoIstituto = New Database.Mapping.ISTITUTO
                Dt = _CTipoIstituto.GetRecord_AsDataTable(_CTipoIstituto, _pErrore, False)
                ' On a load error the message is shown and the method returns before rebinding, so
                ' the combo keeps its previous list.
                If _pErrore <> "" Then
                    MessageBox.Show(_pErrore)
                    Exit Sub
                End If
                strDataValSet = "NN"
                strDataVal = "TIPO"
                strDataText = "ISTITUTO"

        End Select
        comboCampo1.ValueMember = strDataVal
        comboCampo1.DisplayMember = strDataText
        ' The suggestion list is built before the placeholder row is added, so "Nessuna Selezione"
        ' is never suggested while typing.
        For Each Row As DataRow In Dt.Rows
            ICollection.Add(CStr(Row.Item(strDataText)))
        Next
        Dim R As DataRow
        R = Dt.NewRow()
        R.Item(strDataVal) = strDataValSet
        R.Item(strDataText) = "Nessuna Selezione"
        ' The placeholder at position 0 carries the value "NN"; popola selects it for a record
        ' whose TipoIstituto is "NN".
        Dt.Rows.InsertAt(R, 0)
        comboCampo1.DataSource = Dt
        comboCampo1.AutoCompleteMode = AutoCompleteMode.Suggest
        comboCampo1.AutoCompleteSource = AutoCompleteSource.CustomSource
        comboCampo1.AutoCompleteCustomSource = ICollection
    End Sub


End Class
