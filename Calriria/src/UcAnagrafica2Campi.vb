' A user control with a code box and a description box that serves several registry record types.
' The string passed to SetInterfaccia relabels and rearranges the two fields, and SetFocusControl,
' MettiInLettura, CaricaDataTableAutoComplete and the lost-focus handler all branch on that same
' string. The popola overloads copy a record into the boxes, and the GetValori overloads copy the
' boxes back into a record. For clients, CaricaDataTableAutoComplete loads a name table that feeds
' both the autocomplete list and the lost-focus handler. That handler resolves a typed name to a
' code and reports the result through ExecutionStopped. Set the interface type before loading the
' table, and set the operation type, because an empty operation is treated as LETTURA.
Imports dbutility.CalriRia.Database.Mapping.Common
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class UcAnagrafica2Campi
    ''' <summary>
    ''' Operation state for the lost-focus handler. Empty becomes LETTURA there, LETTURA disables
    ''' the handler, and RICERCA makes non-client types raise ExecutionStopped.
    ''' </summary>
    Dim _TipoOperazione As String = ""
    ''' <summary>
    ''' Written only by SetInterfaccia. An unrecognised value is still stored but changes no layout.
    ''' </summary>
    Dim _TipoInterfaccia As String = ""
    ''' <summary>
    ''' Starts empty, so for non-client types the autocomplete loop adds nothing. For clients it is
    ''' replaced by the loaded client table.
    ''' </summary>
    Dim _DtAutocompletamento As New DataTable
    ''' <summary>
    ''' Set to True just before an event is raised and on the non-search path. Set to False when the
    ''' typed client name is blank.
    ''' </summary>
    Private _ExecRaiseEvent As Boolean = False
    ''' <summary>
    ''' Reset to False after each raise in the handler.
    ''' </summary>
    Public _EsitoRaisEvent As Boolean = False

    ''' <summary>
    ''' Every raise shown passes Result False. NResult is 0 when nothing matched or the lookup
    ''' failed, 1 for a single match or search mode, and the row count when several records match.
    ''' </summary>
    Public Event ExecutionStopped(ByVal Result As Boolean, ByVal NResult As Integer)

    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)
            _TipoInterfaccia = value
            ' Changes accumulate and are never undone. For example, after TIPO_EDITORE hides
            ' LabelCodice, a later TIPO_MATERIE does not show it again.
            Select Case value
                Case "TIPO_ENTE"
                    LabelCodice.Visible = True
                    TxtCodice.Visible = True
                    LabelDescrizione.Text = "Nominativo"
                Case "TIPO_GRUPPOMATERIE", "TIPO_MATERIE", "TIPO_GRUPPOEDITORE"
                    LabelDescrizione.Text = "Descrizione"
                Case "TIPO_EDITORE"
                    ' The description label and box take the code field's positions, and the box
                    ' docks to fill its container. TxtCodice visibility is not changed here.
                    LabelCodice.Visible = False
                    LabelDescrizione.Location = LabelCodice.Location
                    LabelDescrizione.Text = "Ragione Sociale"
                    TxtDenominazione.Location = TxtCodice.Location
                    TxtDenominazione.Dock = DockStyle.Fill

                Case "TIPO_GROSSISTADISTRIBUTORE"
                    LabelDescrizione.Text = "Ragione Sociale"
                Case "TIPO_ISTITUTO"
                    LabelDescrizione.Text = "Descrizione istituto"
                    LabelCodice.Text = "Tipo"
                    ' MaxLength limits only what the user types. popola can still place a longer
                    ' value.
                    TxtCodice.MaxLength = 2
                Case "TIPO_SCUOLE"
                    LabelDescrizione.Text = "Denominazione Scuola"
                    LabelCodice.Text = "Codice Meccanografico"
                    LabelCodice.Visible = True
                    TxtCodice.MaxLength = 10
                Case "TIPO_CLIENTE"
                    LabelDescrizione.Text = "Cliente"
                    LabelCodice.Text = "Codice"
                    ' The client code is read-only because the lost-focus handler fills it from
                    ' the name lookup.
                    TxtCodice.ReadOnly = True
            End Select
        End Set
    End Property

    Public Property SetCodice() As String
        Get
            ' The getter trims, but the setter stores the value as given.
            Return TxtCodice.Text.Trim
        End Get
        Set(ByVal value As String)
            TxtCodice.Text = value
        End Set
    End Property

    Public ReadOnly Property GetDenominazione() As String
        Get
            Return TxtDenominazione.Text.Trim
        End Get
    End Property

    Public Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal value As String)
            _TipoOperazione = value
        End Set
    End Property

    Public Property SetExecRaiseEvent() As Boolean
        Get
            Return _ExecRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            _ExecRaiseEvent = value
        End Set
    End Property

    Public Sub SetFocusControl()
        ' For institutes and schools the user types the key first, so focus starts on the code
        ' box. Every other type starts on the description.
        Select Case _TipoInterfaccia
            Case "TIPO_ISTITUTO", "TIPO_SCUOLE"
                TxtCodice.Focus()
            Case Else
                TxtDenominazione.Focus()
        End Select
    End Sub

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANAENT0F) As dbutility.CalriRia.Database.Mapping.ANAENT0F
        ' Empty or non-numeric text makes Convert.ToInt32 throw. The exception is swallowed, so
        ' the key keeps its previous value: "" leaves CODENT unchanged, while "42" sets 42.
        Try
            IAnagrafica.CODENT = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        ' The description is uppercased and trimmed, so "  rossi " is stored as "ROSSI".
        IAnagrafica.ENTE = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    ''' <summary>
    ''' The remaining numeric-key overloads follow the same pattern, changing only the key and
    ''' description fields they assign.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANGRU0F) As dbutility.CalriRia.Database.Mapping.ANGRU0F
        Try
            IAnagrafica.COD = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        IAnagrafica.DESCRI = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANMAT0F) As dbutility.CalriRia.Database.Mapping.ANMAT0F
        Try
            IAnagrafica.COD = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        IAnagrafica.DESCRI = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        Try
            IAnagrafica.CODICE = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        IAnagrafica.DESCRI = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANREDI0F) As dbutility.CalriRia.Database.Mapping.ANREDI0F
        Try
            IAnagrafica.CODRED = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        IAnagrafica.RAGGEDIT = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANEDI0F) As dbutility.CalriRia.Database.Mapping.ANEDI0F
        Try
            IAnagrafica.CODED = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try
        IAnagrafica.EDITORE = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ISTITUTO) As dbutility.CalriRia.Database.Mapping.ISTITUTO
        Try
            ' String keys are only trimmed, not uppercased like the description.
            IAnagrafica.Tipo = TxtCodice.Text.Trim
        Catch ex As Exception
        End Try
        IAnagrafica.Istituto = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANSCU0F) As dbutility.CalriRia.Database.Mapping.ANSCU0F
        Try
            IAnagrafica.CodMeccanografico = TxtCodice.Text.Trim
        Catch ex As Exception
        End Try
        IAnagrafica.Scuola = TxtDenominazione.Text.ToUpper.Trim
        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Numeric keys convert implicitly to text. The record is returned unchanged.
    ''' </summary>
    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANAENT0F) As dbutility.CalriRia.Database.Mapping.ANAENT0F
        TxtCodice.Text = IAnagrafica.CODENT
        TxtDenominazione.Text = IAnagrafica.ENTE
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANGRU0F) As dbutility.CalriRia.Database.Mapping.ANGRU0F
        TxtCodice.Text = IAnagrafica.COD
        TxtDenominazione.Text = IAnagrafica.DESCRI
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANMAT0F) As dbutility.CalriRia.Database.Mapping.ANMAT0F
        TxtCodice.Text = IAnagrafica.COD
        TxtDenominazione.Text = IAnagrafica.DESCRI
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        TxtCodice.Text = IAnagrafica.CODICE
        TxtDenominazione.Text = IAnagrafica.DESCRI
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANREDI0F) As dbutility.CalriRia.Database.Mapping.ANREDI0F
        TxtCodice.Text = IAnagrafica.CODRED
        TxtDenominazione.Text = IAnagrafica.RAGGEDIT
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANEDI0F) As dbutility.CalriRia.Database.Mapping.ANEDI0F
        TxtCodice.Text = IAnagrafica.CODED
        TxtDenominazione.Text = IAnagrafica.EDITORE
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ISTITUTO) As dbutility.CalriRia.Database.Mapping.ISTITUTO
        TxtCodice.Text = IAnagrafica.Tipo
        TxtDenominazione.Text = IAnagrafica.Istituto
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANSCU0F) As dbutility.CalriRia.Database.Mapping.ANSCU0F
        TxtCodice.Text = IAnagrafica.CodMeccanografico
        TxtDenominazione.Text = IAnagrafica.Scuola
        Return IAnagrafica
    End Function

    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F) As dbutility.CalriRia.Database.Mapping.ANACLI0F
        TxtCodice.Text = IAnagrafica.CODCLI
        ' The name is shown uppercased, which matches the uppercase exact-match filter in the
        ' lost-focus handler.
        TxtDenominazione.Text = IAnagrafica.NOME.ToUpper()
        Return IAnagrafica
    End Function

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        ' Clearing is delegated to the shared helper, which receives the read-only flag.
        GestoreForm.Controlli.CaselleTesto.ClearTextBox(Me, FlagLettura)
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        Dim PTipoOperazione = StatoForm
        ' First applies read-only or read-write to every box through the helper. The insert branch
        ' then reopens the code box for the types whose key the user types.
        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        Select Case PTipoOperazione
            Case "INSERIMENTO"
                Select Case _TipoInterfaccia
                    Case "TIPO_ISTITUTO", "TIPO_SCUOLE"
                        TxtCodice.ReadOnly = False
                        TxtCodice.BackColor = Color.White
                        TxtCodice.Enabled = True
                End Select

            ' No adjustments beyond the helper call.
            Case "LETTURA", "MODIFICA"
        End Select
        ' A False flag leaves the operation unchanged, so callers set edit or search modes through
        ' SetTipoOperazione.
        If FlagLettura = True Then
            _TipoOperazione = "LETTURA"
        End If
    End Sub

    Public Sub CaricaDataTableAutoComplete()
        Dim autoCompleteSource As New AutoCompleteStringCollection()
        Dim CliFor As dbutility.CalriRia.Database.Mapping.ANACLI0F

        _DtAutocompletamento.CaseSensitive = False
        ' Only TIPO_CLIENTE loads data here. Any other type keeps whatever the table already
        ' holds.
        Select Case _TipoInterfaccia
            Case "TIPO_CLIENTE"
                CliFor = New dbutility.CalriRia.Database.Mapping.ANACLI0F
                ' The False argument is the only difference from the handler's second lookup,
                ' which passes True.
                _DtAutocompletamento = CliFor.GetRecord_AsDataTable(CliFor, _pErrore, False)
        End Select

        For Each Rg As DataRow In _DtAutocompletamento.Rows
            ' Assumes the table has a "Nome" column.
            autoCompleteSource.Add(Rg.Item("Nome").ToString)
        Next

        ' Suggests and appends from the loaded names only, not from the file system or the URL
        ' history.
        TxtDenominazione.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        TxtDenominazione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        TxtDenominazione.AutoCompleteCustomSource = autoCompleteSource

    End Sub

    ''' <summary>
    ''' Shared by both boxes. Only the description box does more than reset its colour.
    ''' </summary>
    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodice.LostFocus, TxtDenominazione.LostFocus
        'Se siamo in lettura non faccio nulla
        If _TipoOperazione.Trim.Length = 0 Then
            _TipoOperazione = "LETTURA"
        End If
        If _TipoOperazione = "LETTURA" Then Exit Sub

        ' sender is late-bound, so this relies on the control exposing BackColor, Refresh and
        ' Name.
        sender.BackColor = Color.White
        sender.Refresh()
        Select Case sender.name.ToString.ToUpper
            Case "TXTDENOMINAZIONE"
                Select Case _TipoInterfaccia
                    Case "TIPO_CLIENTE"
                        If _DtAutocompletamento Is Nothing = False Then
                            Dim Rows() As DataRow = Nothing
                            Try
                                ' Exact match on the uppercased name with quotes doubled for the
                                ' filter syntax. For example, "D'Amico" becomes Nome = 'D''AMICO'.
                                ' A filter error is swallowed, leaving Rows Nothing, which then
                                ' counts as no match.
                                Rows = _DtAutocompletamento.Select("Nome = '" & TxtDenominazione.Text.Replace("'", "''").ToUpper & "'")
                            Catch ex6 As Exception
                            End Try
                            TxtCodice.Text = ""
                            If Not Rows Is Nothing AndAlso Rows.Length <> 0 Then
                            Else
                                ' "@" marks an unknown name in the code box, and the event reports
                                ' 0 matches.
                                TxtCodice.Text = "@"
                                RaiseEvent ExecutionStopped(False, 0)
                                Exit Sub
                            End If

                            Dim CliFor As New dbutility.CalriRia.Database.Mapping.ANACLI0F
                            If TxtCodice.Text.Length > 0 Then
                                If TxtCodice.Text <> "@" Then
                                    CliFor.CODCLI = TxtCodice.Text.Trim
                                End If
                            End If
                            ' The uppercased name is the filter for the database lookup.
                            CliFor.NOME = TxtDenominazione.Text.ToUpper
                            ' A blank name ends without raising any event.
                            If CliFor.NOME.Trim.Length = 0 Then
                                _ExecRaiseEvent = False
                                Exit Sub
                            End If

                            ' A Nothing result, meaning the lookup failed, is reported as 0
                            ' matches.
                            Dim pLstData As DataTable = CliFor.GetRecord_AsDataTable(CliFor, _pErrore, True)
                            If pLstData Is Nothing Then
                                SetExecRaiseEvent = True
                                RaiseEvent ExecutionStopped(False, 0)
                                _EsitoRaisEvent = False
                                Exit Sub
                            End If
                            Dim NumeroRowTrovate As Integer = pLstData.Rows.Count
                            ' Select Case True runs the first true case. Zero rows match neither
                            ' case, so no event is raised.
                            Select Case True
                                Case NumeroRowTrovate = 1
                                    ' A single match fills both boxes, with the stored name
                                    ' normalised to trimmed upper case.
                                    TxtCodice.Text = pLstData.Rows(0).Item("CodCli")
                                    TxtDenominazione.Text = pLstData.Rows(0).Item("Nome").ToString.Trim.ToUpper
                                    SetExecRaiseEvent = True
                                    RaiseEvent ExecutionStopped(False, 1)
                                    _EsitoRaisEvent = False
                                Case NumeroRowTrovate > 1
                                    ' Several matches open a search dialog seeded with the typed
                                    ' name. A cancelled dialog leaves both boxes as they were, and
                                    ' the event still reports the full row count.
                                    Dim frm As New FrmCercaGenerico("Ricerca Cliente", "", TxtDenominazione.Text, "TIPO_CLIENTE")
                                    frm.ShowDialog()
                                    If frm._Selezionato = True Then
                                        TxtCodice.Text = frm._id
                                        TxtDenominazione.Text = frm._Descrizione1
                                    End If
                                    frm.Dispose()
                                    SetExecRaiseEvent = True
                                    RaiseEvent ExecutionStopped(False, pLstData.Rows.Count)
                                    _EsitoRaisEvent = False
                            End Select
                        End If
                        ' Returns before the RICERCA handling, which therefore applies only to
                        ' non-client types.
                        Exit Sub
                End Select
                ' In search mode the event reports 1 without any lookup. Otherwise only the flag
                ' is set.
                If _TipoOperazione = "RICERCA" Then
                    SetExecRaiseEvent = True
                    RaiseEvent ExecutionStopped(False, 1)
                    _EsitoRaisEvent = False
                Else
                    _ExecRaiseEvent = True
                End If
        End Select
    End Sub

End Class
