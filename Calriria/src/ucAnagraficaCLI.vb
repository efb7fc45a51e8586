''' <summary>
''' A user control that edits a customer's code, name, tax code and VAT number. popola copies an
''' ANACLI0F record into the text boxes, and GetValori copies them back in upper case and trimmed.
''' The mode in _TipoOperazione is set through SetTipoOperazione, or forced to "LETTURA" by
''' MettiInLettura or by an empty mode when focus is lost. That mode decides whether the focus
''' handlers recolour a box, and in "RICERCA" mode leaving the name box raises
''' ExecutionStopped(False, 1). The tax-code button opens frmCalcolaCF and copies its results back
''' unless it returns "X".
''' </summary>
Public Class ucAnagraficaCli
    Private _TipoOperazione As String = ""

    'Segnala Exec RaiseEvent Write
    Private _ExecRaiseEvent As Boolean = False
    Public Delegate Sub ExecutionStoppedEventHandler(ByVal Result As Boolean, ByVal NResult As Integer)
    Public Event ExecutionStopped As ExecutionStoppedEventHandler
    Public _EsitoRaisEvent As Boolean = False


    'Restituisce il codice caricato nel controllo
    Public ReadOnly Property GetCodice() As String
        Get
            Return TxtCodice.Text.Trim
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
            ' The setter moves both flags together, so reading either one afterwards gives the
            ' same value.
            _EsitoRaisEvent = value
        End Set
    End Property


    Public Sub SetFocusControl()
        TxtDenominazione.Focus()
    End Sub

    'Legge i dati dalla videata e li carica dentro la dichiarazione dell'anagrafe
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F) As dbutility.CalriRia.Database.Mapping.ANACLI0F
        Try
            ' A failed conversion is swallowed, so an empty or non-numeric code such as "12a"
            ' leaves CODCLI as it was.
            IAnagrafica.CODCLI = Convert.ToInt32(TxtCodice.Text)
        Catch ex As Exception
        End Try

        IAnagrafica.NOME = TxtDenominazione.Text.ToUpper.Trim
        IAnagrafica.CODFIS = txtCF.Text.ToUpper.Trim
        IAnagrafica.PIVA = TxtIva.Text.ToUpper.Trim
        Return IAnagrafica
    End Function


    Public Sub popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F)
        ' The numeric code becomes the box text through implicit conversion to a string.
        TxtCodice.Text = IAnagrafica.CODCLI
        TxtDenominazione.Text = IAnagrafica.NOME
        txtCF.Text = IAnagrafica.CODFIS
        TxtIva.Text = IAnagrafica.PIVA
    End Sub

    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        'Pulisce il controllo grafico
        GestoreForm.Controlli.CaselleTesto.ClearTextBox(Me, FlagLettura)
    End Sub

    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        'Gestisce le caselle di testo 
        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)

        ' "INSERIMENTO", "LETTURA" and "MODIFICA" enable the calculator button, while any other
        ' state, including the default empty one, disables it.
        Select Case StatoForm
            Case "INSERIMENTO"
                txtCF.ButtonCustom.Enabled = True
            Case "LETTURA", "MODIFICA"
                txtCF.ButtonCustom.Enabled = True
            Case Else
                txtCF.ButtonCustom.Enabled = False
        End Select


        ' Only a true flag changes the mode, and false keeps the previous mode.
        If FlagLettura = True Then _TipoOperazione = "LETTURA"

    End Sub

    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Boxes are not highlighted while the mode is empty or read-only.
        If _TipoOperazione.Trim.Length = 0 OrElse _TipoOperazione = "LETTURA" Then Exit Sub

        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub

    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty mode becomes "LETTURA", so later focus events exit early as well.
        If _TipoOperazione.Trim.Length = 0 Then _TipoOperazione = "LETTURA"
        If _TipoOperazione = "LETTURA" Then Exit Sub

        sender.BackColor = Color.White
        sender.Refresh()

        ' The name is compared in upper case, so "TxtDenominazione" matches.
        Select Case sender.name.ToString.ToUpper

            Case "TXTDENOMINAZIONE"
                If _TipoOperazione = "RICERCA" Then
                    'Exec RaiseEvent
                    SetExecRaiseEvent = True
                    RaiseEvent ExecutionStopped(False, 1)
                    _EsitoRaisEvent = False
                Else
                    ' Outside "RICERCA" only the flag is set and no event is raised.
                    _ExecRaiseEvent = True
                End If

        End Select
    End Sub

    Private Sub txtCF_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCF.ButtonCustomClick
        ' Only the current name is passed, and the other three arguments are empty.
        Dim frm As New frmCalcolaCF(TxtDenominazione.Text, "", "", "")
        frm.ShowDialog()
        ' The results are read after the modal dialog returns and before it is disposed.
        Dim myNewText As String = frm.oCf
        Dim myNewSesso As String = frm.oSesso
        Dim myNewCN As String = frm.oComuneNascista
        Dim myNewDataNascita As String = frm.oDataNascita
        Dim myNewNome As String = frm.oDenominazione

        frm.Dispose()
        frm.Close()

        ' "X" in any case, ignoring spaces, counts as a cancel and leaves both boxes unchanged.
        If myNewText.Trim.ToUpper = "X" Then
            Exit Sub
        End If

        txtCF.Text = myNewText

        'Ok controllo dopo l' assegnazione che il testo al suo interno sia lo stesso presente nel controllo nomina 
        If TxtDenominazione.Text.Trim.ToUpper <> myNewNome.Trim.ToUpper Then
            'Il nome presente all'interno del form del calcolo è diverso da quello gia present,
            'allora lo sostituisco in quanto quello di derivaizone è sicuramente piu corretto (DEVE ESSERE COSI)
            TxtDenominazione.Text = myNewNome
        End If

    End Sub

End Class
