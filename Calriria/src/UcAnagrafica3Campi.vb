' A user control with a code box and two text fields edits a book record (author and title) held
' in an ANLIB0F object, and GetValori and popola copy values out of and into it. SetInterfaccia
' should be called first, because the labels, the autocomplete loading and the focus-loss lookup
' all branch on the interface type. CaricaDataTableAutoComplete caches the book rows, which feed
' both suggestion lists and the lookup in PerdeFocus. When the author and title both match cached
' rows, PerdeFocus queries again and raises ExecutionStopped with the number of matches, filling
' the fields when there is exactly one.
Imports DevComponents.DotNetBar
Imports dbutility.CalriRia.Database.Mapping
Public Class UcAnagrafica3Campi

    ''' <summary>
    ''' Empty is turned into LETTURA when a field loses focus, and LETTURA skips the lookup
    ''' entirely; RICERCA matters only for interface types other than TIPO_LIBROxTITOLO.
    ''' </summary>
    Private _TipoOperazione As String = ""
    Private _TipoInterfaccia As String = ""
    ''' <summary>
    ''' Starts as an empty table with no columns, so lookups in PerdeFocus can match nothing until
    ''' CaricaDataTableAutoComplete has loaded it.
    ''' </summary>
    Private _DtAutocompletamento As New DataTable
    Private _ExecRaiseEvent As Boolean = False
    ''' <summary>
    ''' Set to True with _ExecRaiseEvent through SetExecRaiseEvent just before each ExecutionStopped
    ''' raise and reset to False right after, so it reads True only while handlers run.
    ''' </summary>
    Public _EsitoRaisEvent As Boolean = False
    ''' <summary>
    ''' Every raise in this class passes False as Result; NResult carries the match count, or 0 when
    ''' the query returned Nothing.
    ''' </summary>
    Public Event ExecutionStopped(ByVal Result As Boolean, ByVal NResult As Integer)



#Region "Proprieta"

    ''' <summary>
    ''' Only TIPO_LIBROxTITOLO renames the labels and locks the code box; any other value is stored
    ''' but changes nothing on screen.
    ''' </summary>
    Public WriteOnly Property SetInterfaccia() As String

        Set(ByVal value As String)
            _TipoInterfaccia = value
            Select Case (value)
                Case "TIPO_LIBROxTITOLO"
                    lblCampo1.Text = "Autore"
                    lblCampo2.Text = "Titolo"
                    TxtCodice.ReadOnly = True
            End Select
        End Set

    End Property


    Public ReadOnly Property GetCodice() As String
        Get
            Return TxtCodice.Text.Trim()
        End Get
    End Property

    Public ReadOnly Property GetCampo1() As String
        Get
            Return txtCampo1.Text.Trim()
        End Get
    End Property

    Public ReadOnly Property GetCampo2() As String
        Get
            Return txtCampo2.Text.Trim()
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

    ''' <summary>
    ''' The setter also copies the value into _EsitoRaisEvent.
    ''' </summary>
    Public Property SetExecRaiseEvent() As Boolean
        Get
            Return _ExecRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            _ExecRaiseEvent = value
            _EsitoRaisEvent = value
        End Set
    End Property

#End Region

    Public Sub SetFocusControl()
        Select Case (_TipoInterfaccia)
            Case "TIPO_LIBROxTITOLO"
                txtCampo1.Focus()
            Case Else
                txtCampo1.Focus()
        End Select

    End Sub


    ''' <summary>
    ''' The passed object is filled in place and also returned. If the code box holds no valid
    ''' integer (for example "" or "@"), Convert.ToInt32 throws, and CDPAR keeps its previous value.
    ''' Author and title are stored trimmed and upper-cased, so " rossi " becomes "ROSSI".
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANLIB0F) As dbutility.CalriRia.Database.Mapping.ANLIB0F

        Try
            IAnagrafica.CDPAR = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception

        End Try
        IAnagrafica.AUTORE = txtCampo1.Text.ToUpper.Trim
        IAnagrafica.TITOLO = txtCampo2.Text.ToUpper.Trim

        Return IAnagrafica

    End Function

    ''' <summary>
    ''' Unlike GetValori, this copies the values as they are, with no trimming or case change.
    ''' </summary>
    Public Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANLIB0F) As dbutility.CalriRia.Database.Mapping.ANLIB0F

        TxtCodice.Text = IAnagrafica.CDPAR
        txtCampo1.Text = IAnagrafica.AUTORE
        txtCampo2.Text = IAnagrafica.TITOLO

        Return IAnagrafica

    End Function

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        Calriria.GestoreForm.Controlli.CaselleTesto.ClearTextBox(Me, FlagLettura)
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")

        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)
        ' In insertion mode with TIPO_LIBROxTITOLO the code box is locked again after the
        ' read/write flag has been applied, so the code can only be filled by the lookup.
        Select Case (StatoForm)
            Case "INSERIMENTO"
                Select Case (_TipoInterfaccia)
                    Case "TIPO_LIBROxTITOLO"
                        TxtCodice.ReadOnly = True
                    Case Else

                End Select
            Case "LETTURA"
            Case "MODIFICA"
        End Select
        ' Passing True turns off the lookup in PerdeFocus until SetTipoOperazione sets another
        ' mode.
        If FlagLettura Then _TipoOperazione = "LETTURA"
    End Sub

    ''' <summary>
    ''' Both suggestion lists are rebuilt from scratch on each call; for other interface types they
    ''' stay empty, but autocomplete is still switched on.
    ''' </summary>
    Public Sub CaricaDataTableAutoComplete()

        Dim AutoCompletamentoAutori As New System.Windows.Forms.AutoCompleteStringCollection
        Dim AutoCompletamentoTitoli As New System.Windows.Forms.AutoCompleteStringCollection
        If Not _DtAutocompletamento Is Nothing Then _DtAutocompletamento.CaseSensitive = False

        Select Case (_TipoInterfaccia)
            Case "TIPO_LIBROxTITOLO"
                Dim oLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F
                ' The rows need Autore and Titolo columns, both here and in the filters in
                ' PerdeFocus.
                _DtAutocompletamento = oLibro.GetRecord_AsDataTable(oLibro, PublicVariabili._pErrore, False)
                If Not _DtAutocompletamento Is Nothing Then
                    For Each Row As DataRow In _DtAutocompletamento.Rows
                        AutoCompletamentoAutori.Add(Row("Autore").ToString)
                        AutoCompletamentoTitoli.Add(Row("Titolo").ToString)
                    Next
                End If
        End Select

        txtCampo1.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtCampo2.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        txtCampo1.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtCampo2.AutoCompleteSource = AutoCompleteSource.CustomSource

        txtCampo1.AutoCompleteCustomSource = AutoCompletamentoAutori
        txtCampo2.AutoCompleteCustomSource = AutoCompletamentoTitoli

    End Sub

    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If _TipoOperazione = "LETTURA" Then

        End If
    End Sub

    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodice.LostFocus, txtCampo1.LostFocus, txtCampo2.LostFocus
        If _TipoOperazione.Trim.Length = 0 Then _TipoOperazione = "LETTURA"
        If _TipoOperazione = "LETTURA" Then Exit Sub
        ' Because sender is typed as Object, BackColor, Refresh and name are resolved late, at run
        ' time.
        sender.BackColor = Color.White : sender.Refresh()
        Select Case sender.name.ToString.ToUpper
            Case "TXTCAMPO1", "TXTCAMPO2"
                Select Case (_TipoInterfaccia)
                    Case "TIPO_LIBROxTITOLO"
                        Dim righeAutore() As DataRow = Nothing
                        Dim righeTitolo() As DataRow = Nothing

                        If Not _DtAutocompletamento Is Nothing Then
                            Try
                                ' Quotes are doubled, so L'ORO becomes 'L''ORO' in the filter. If
                                ' building or running the filter throws, the array stays Nothing,
                                ' and the lookup falls to the "@" branch.
                                righeAutore = _DtAutocompletamento.Select("Autore = '" & txtCampo1.Text.Replace("'", "''").ToUpper & "'")
                            Catch ex As Exception

                            End Try

                            Try
                                righeTitolo = _DtAutocompletamento.Select("Titolo = '" & txtCampo2.Text.Replace("'", "''").ToUpper & "'")
                            Catch ex As Exception

                            End Try
                            TxtCodice.Text = ""
                            ' The author and title need only each match some cached row, not the
                            ' same row, before the query runs; otherwise the code becomes "@".
                            If Not righeAutore Is Nothing AndAlso righeAutore.Length <> 0 AndAlso Not righeTitolo Is Nothing AndAlso righeTitolo.Length <> 0 Then
                                Dim oLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F
                                If (TxtCodice.Text.Length > 0) AndAlso (TxtCodice.Text <> "@") Then oLibro.CDPAR = TxtCodice.Text.Trim
                                oLibro.AUTORE = txtCampo1.Text.ToUpper
                                oLibro.TITOLO = txtCampo2.Text.ToUpper
                                ' A blank author or title ends the lookup without raising the
                                ' event.
                                If oLibro.AUTORE.Trim.Length = 0 OrElse oLibro.TITOLO.Trim.Length = 0 Then _ExecRaiseEvent = False : Return

                                Dim Dt As DataTable = oLibro.GetRecord_AsDataTable(oLibro, PublicVariabili._pErrore, True)

                                If (Dt Is Nothing) Then
                                    SetExecRaiseEvent = True : RaiseEvent ExecutionStopped(False, 0) : _EsitoRaisEvent = False
                                    Return
                                End If
                                ' Zero rows raises nothing. One row copies CodCli, Autore and
                                ' Titolo into the boxes and reports 1. More than one row reports
                                ' the count without filling anything.
                                Select Case Dt.Rows.Count
                                    Case 1
                                        TxtCodice.Text = Dt.Rows(0).Item("CodCli") : txtCampo1.Text = Dt.Rows(0).Item("Autore").ToString.Trim.ToUpper : txtCampo2.Text = Dt.Rows(0).Item("Titolo").ToString.Trim.ToUpper

                                        SetExecRaiseEvent = True : RaiseEvent ExecutionStopped(False, 1) : _EsitoRaisEvent = False
                                    Case Is > 1
                                        SetExecRaiseEvent = True : RaiseEvent ExecutionStopped(False, Dt.Rows.Count) : _EsitoRaisEvent = False
                                End Select
                            Else
                                TxtCodice.Text = "@"
                            End If
                        End If
                    Case Else
                        ' For other interface types, RICERCA raises with a count of 1; any other
                        ' mode only sets the flag and raises nothing.
                        If _TipoOperazione = "RICERCA" Then
                            SetExecRaiseEvent = True : RaiseEvent ExecutionStopped(False, 1) : _EsitoRaisEvent = False
                        Else
                            _ExecRaiseEvent = True
                        End If
                End Select
        End Select
    End Sub


End Class
