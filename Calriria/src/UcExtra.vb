Imports DevComponents.DotNetBar
Public Class UcExtra
    ''' <summary>
    ''' Holds the current mode as plain text ("LETTURA", "MODIFICA", "RICERCA" or empty); the focus
    ''' handlers read it to decide whether to recolor and validate.
    ''' </summary>
    Private _TipoOperazione As String = ""
    Private _TipoInterfaccia As String = ""
    ''' <summary>
    ''' Key of the record last passed to popola, or -1 before any call; SAVE and REDO pass it to the
    ''' record type's constructor.
    ''' </summary>
    Private _IdAnagrafica As Integer = -1
    ''' <summary>
    ''' Record kind used with _IdAnagrafica to rebuild a record, so that type needs a constructor
    ''' that takes the key.
    ''' </summary>
    Private _TipoAnagrafica As Type = GetType(dbutility.CalriRia.Database.Mapping.ANACLI0F)
    ''' <summary>
    ''' Shows the website box only for kinds whose records carry a website field, matching the
    ''' GetValori and popola overloads that read or write it.
    ''' </summary>
    Public WriteOnly Property SetInterfaccia() As String
        Set(ByVal value As String)
            ' Any other value leaves both controls as they were, but it is still stored below.
            Select Case value
                Case "TIPO_ENTE", "TIPO_EDITORE", "TIPO_GROSSISTADISTRIBUTORE"
                    lblInternet.Visible = False
                    TXTSITOINTERNET.Visible = False

                Case "TIPO_CLIENTE", "TIPO_SCUOLE"
                    lblInternet.Visible = True
                    TXTSITOINTERNET.Visible = True

            End Select
            _TipoInterfaccia = value
        End Set
    End Property
    ''' <summary>
    ''' Read and written as-is; MettiInLettura and PerdeFocus can also overwrite the same field.
    ''' </summary>
    Property SetTipoOperazione() As String
        Get
            Return _TipoOperazione
        End Get
        Set(ByVal Val As String)
            _TipoOperazione = Val
        End Set
    End Property
    ''' <summary>
    ''' Copies the five boxes onto the record passed in and returns that same instance; unlike this
    ''' one and the ANSCU0F overload, the other overloads have no website field and ignore
    ''' TXTSITOINTERNET.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F) As dbutility.CalriRia.Database.Mapping.ANACLI0F
        With IAnagrafica
            .TEL = TxtTelefono.Text
            .TEL2 = TxtCel.Text
            .Fax = TxtFax.Text
            .INTERNET = TXTSITOINTERNET.Text
            .EMAIL = TXTEMAIL.Text
        End With
        Return IAnagrafica
    End Function
    ''' <summary>
    ''' Same copy as above minus the website, so text in TXTSITOINTERNET is not saved for this kind.
    ''' </summary>
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANAENT0F) As dbutility.CalriRia.Database.Mapping.ANAENT0F
        With IAnagrafica
            .TEL = TxtTelefono.Text
            .TEL2 = TxtCel.Text
            .FAX = TxtFax.Text
            .EMAIL = TXTEMAIL.Text
        End With
        Return IAnagrafica
    End Function
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANEDI0F) As dbutility.CalriRia.Database.Mapping.ANEDI0F
        With IAnagrafica
            .TEL = TxtTelefono.Text
            .TEL2 = TxtCel.Text
            .FAX = TxtFax.Text
            .EMAIL = TXTEMAIL.Text
        End With
        Return IAnagrafica
    End Function
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        With IAnagrafica
            .TEL = TxtTelefono.Text
            .TEL2 = TxtCel.Text
            .FAX = TxtFax.Text
            .EMAIL = TXTEMAIL.Text
        End With
        Return IAnagrafica
    End Function
    Public Function GetValori(ByRef IAnagrafica As dbutility.CalriRia.Database.Mapping.ANSCU0F) As dbutility.CalriRia.Database.Mapping.ANSCU0F
        With IAnagrafica
            .Tel = TxtTelefono.Text
            .Tel2 = TxtCel.Text
            .Fax = TxtFax.Text
            .Internet = TXTSITOINTERNET.Text
            .Email = TXTEMAIL.Text
        End With
        Return IAnagrafica
    End Function

    ''' <summary>
    ''' Each popola overload fills the boxes and keeps the record's key in _IdAnagrafica and its
    ''' kind in _TipoAnagrafica for SAVE and REDO. The overloads without a website leave
    ''' TXTSITOINTERNET as it was.
    ''' </summary>
    Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANACLI0F) As dbutility.CalriRia.Database.Mapping.ANACLI0F
        TXTSITOINTERNET.Text = IAnagrafica.INTERNET
        TXTEMAIL.Text = IAnagrafica.EMAIL
        TxtTelefono.Text = IAnagrafica.TEL
        TxtFax.Text = IAnagrafica.Fax
        TxtCel.Text = IAnagrafica.TEL2
        _IdAnagrafica = IAnagrafica.CODCLI
        _TipoAnagrafica = IAnagrafica.GetType
        Return IAnagrafica

    End Function
    Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANAENT0F) As dbutility.CalriRia.Database.Mapping.ANAENT0F
        TXTEMAIL.Text = IAnagrafica.EMAIL
        TxtTelefono.Text = IAnagrafica.TEL
        TxtFax.Text = IAnagrafica.FAX
        TxtCel.Text = IAnagrafica.TEL2
        _IdAnagrafica = IAnagrafica.CODENT
        _TipoAnagrafica = IAnagrafica.GetType
        Return IAnagrafica
    End Function
    Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F) As dbutility.CalriRia.Database.Mapping.ANADIS0F
        TXTEMAIL.Text = IAnagrafica.EMAIL
        TxtTelefono.Text = IAnagrafica.TEL
        TxtFax.Text = IAnagrafica.FAX
        TxtCel.Text = IAnagrafica.TEL2
        _IdAnagrafica = IAnagrafica.CODICE
        _TipoAnagrafica = IAnagrafica.GetType
        Return IAnagrafica
    End Function
    Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANEDI0F) As dbutility.CalriRia.Database.Mapping.ANEDI0F
        TXTEMAIL.Text = IAnagrafica.EMAIL
        TxtTelefono.Text = IAnagrafica.TEL
        TxtFax.Text = IAnagrafica.FAX
        TxtCel.Text = IAnagrafica.TEL2
        _IdAnagrafica = IAnagrafica.CODED
        _TipoAnagrafica = IAnagrafica.GetType
        Return IAnagrafica
    End Function
    Function popola(ByVal IAnagrafica As dbutility.CalriRia.Database.Mapping.ANSCU0F) As dbutility.CalriRia.Database.Mapping.ANSCU0F
        TXTSITOINTERNET.Text = IAnagrafica.Internet
        TXTEMAIL.Text = IAnagrafica.Email
        TxtTelefono.Text = IAnagrafica.Tel
        TxtFax.Text = IAnagrafica.Fax
        TxtCel.Text = IAnagrafica.Tel2
        _IdAnagrafica = IAnagrafica.CodScu
        _TipoAnagrafica = IAnagrafica.GetType
        Return IAnagrafica
    End Function
    ''' <summary>
    ''' Empties all five boxes, including the website, but keeps _IdAnagrafica and _TipoAnagrafica
    ''' from the last popola call.
    ''' </summary>
    Public Sub PulisciControlli(ByVal FlagLettura As Boolean)
        TXTSITOINTERNET.Text = ""
        TXTEMAIL.Text = ""
        TxtTelefono.Text = ""
        TxtFax.Text = ""
        TxtCel.Text = ""
        ' StatoForm is left at its default here, so the picture boxes follow the Case Else rule in
        ' MettiInLettura.
        MettiInLettura(FlagLettura)
    End Sub

    ''' <summary>
    ''' FlagLettura switches the text boxes between read-only and editable; StatoForm, when given,
    ''' overrides only the picture-box visibility. Codice is accepted but not read here.
    ''' </summary>
    Public Sub MettiInLettura(ByVal FlagLettura As Boolean, Optional ByVal StatoForm As String = "", Optional ByVal Codice As String = "")
        GestoreForm.Controlli.CaselleTesto.PutTextBox_RW(Me, FlagLettura)

        ' Example: FlagLettura True with StatoForm "" falls to Case Else and hides the pictures;
        ' "INSERIMENTO" shows them whatever the flag.
        Select Case StatoForm
            Case "INSERIMENTO"
                GestoreForm.Controlli.imgBox.PutPictureBox_Visible(Me, True)
            Case "LETTURA", "MODIFICA"
                GestoreForm.Controlli.imgBox.PutPictureBox_Visible(Me, False)
            Case Else
                GestoreForm.Controlli.imgBox.PutPictureBox_Visible(Me, Not FlagLettura)
        End Select
        ' Only the read-only case sets the mode; passing False leaves the previous _TipoOperazione
        ' in place.
        If FlagLettura Then _TipoOperazione = "LETTURA"

    End Sub
    ''' <summary>
    ''' Highlights the box gaining focus unless the control is in read mode; sender is late-bound,
    ''' so it must expose BackColor and Refresh.
    ''' </summary>
    Private Sub PrendeFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If _TipoOperazione = "LETTURA" Then Exit Sub
        sender.BackColor = Color.LightBlue
        sender.Refresh()
    End Sub
    ''' <summary>
    ''' On leaving the email box, restores its color and, outside read and edit modes, warns once if
    ''' a non-empty address lacks "@".
    ''' </summary>
    Private Sub PerdeFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTEMAIL.LostFocus
        ' An empty or blank mode is treated as read mode from here on, so nothing further happens
        ' until a caller sets another mode.
        If _TipoOperazione.Trim().Length = 0 Then _TipoOperazione = "LETTURA"
        If _TipoOperazione = "LETTURA" Then Exit Sub

        sender.BackColor = Color.White
        sender.Refresh()
        ' In edit mode the color is reset but no format check runs.
        If _TipoOperazione = "MODIFICA" Then Exit Sub
        ' The name is compared upper-cased, so only a control named TXTEMAIL in any casing reaches
        ' the check.
        Select Case sender.name.ToString.ToUpper
            Case "TXTEMAIL"
                If TXTEMAIL.Text.Trim.Length = 0 Then Exit Sub
                ' The only test is for an "@" anywhere; for example "info.test" triggers the
                ' message and "a@b" passes.
                If Not TXTEMAIL.Text.Contains("@") Then
                    ' By this point LETTURA and MODIFICA have already returned, so this skips the
                    ' warning in RICERCA mode.
                    If _TipoOperazione = "LETTURA" OrElse _TipoOperazione = "RICERCA" OrElse _TipoOperazione = "MODIFICA" Then Exit Sub
                    MessageBox.Show("Attenzione!!!" + vbCrLf + _
                                    "Il Formato dell'indirizzo mail fornito non sembra essere corretto " + vbCrLf + _
                                    "Verificare che vi sia il carattere @", _
                                    "Formato Non valido", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
        End Select
    End Sub
#Region "RADIAL MENU"

    ''' <summary>
    ''' Dispatches on the Tag of the clicked radial item: "MOD" opens the five boxes for editing,
    ''' "SAVE" writes them back, and "REDO" discards the edits.
    ''' </summary>
    Private Sub RM_Operazioni_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RM_Operazioni.ItemClick
        ' sender is Object, so TAG is resolved at run time; a tag matching no case does nothing.
        Select Case sender.TAG
            ' Swaps SAVE in for MODIFICA and marks the editable boxes yellow with blue text so the
            ' edit state is visible.
            Case "MOD"
                RM_Operazioni.Items("RadialSAVE").Visible = True
                RM_Operazioni.Items("RadialMODIFICA").Visible = False
                Me.TxtTelefono.ReadOnly = False
                Me.TxtCel.ReadOnly = False
                Me.TXTEMAIL.ReadOnly = False
                Me.TxtFax.ReadOnly = False
                Me.TXTSITOINTERNET.ReadOnly = False

                Me.TxtTelefono.BackColor = Color.LightYellow
                Me.TxtTelefono.ForeColor = Color.Blue
                Me.TxtCel.BackColor = Color.LightYellow
                Me.TxtCel.ForeColor = Color.Blue

                Me.TXTEMAIL.BackColor = Color.LightYellow
                Me.TXTEMAIL.ForeColor = Color.Blue
                Me.TxtFax.BackColor = Color.LightYellow
                Me.TxtFax.ForeColor = Color.Blue
                Me.TXTSITOINTERNET.BackColor = Color.LightYellow
                Me.TXTSITOINTERNET.ForeColor = Color.Blue
            
            ' Hides SAVE and shows MODIFICA again before writing, then returns the boxes to white,
            ' black and read-only.
            Case "SAVE"
                RM_Operazioni.Items("RadialSAVE").Visible = False
                RM_Operazioni.Items("RadialMODIFICA").Visible = True
                ' SAVE writes through a record of the kind and code taken from the last popola call
                ' (an ANACLI0F with code -1 before any); GetValori copies the boxes of that kind.
                Dim ianagrafica As Object = Activator.CreateInstance(_TipoAnagrafica, _IdAnagrafica)
                ' ianagrafica is typed Object, so the GetValori overload is chosen at run time
                ' from the actual record type; a type without a matching overload fails at this
                ' call.
                GetValori(ianagrafica)
                ' The save is a late-bound call on the record itself, given the record and
                ' _pErrore; nothing here checks its result before the colors are reset.
                ianagrafica._Modifica(ianagrafica, _pErrore)
                Me.TxtTelefono.BackColor = Color.White
                Me.TxtTelefono.ForeColor = Color.Black
                Me.TxtCel.BackColor = Color.White
                Me.TxtCel.ForeColor = Color.Black

                Me.TXTEMAIL.BackColor = Color.White
                Me.TXTEMAIL.ForeColor = Color.Black
                Me.TxtFax.BackColor = Color.White
                Me.TxtFax.ForeColor = Color.Black
                Me.TXTSITOINTERNET.BackColor = Color.White
                Me.TXTSITOINTERNET.ForeColor = Color.Black

                Me.TxtTelefono.ReadOnly = True
                Me.TxtCel.ReadOnly = True
                Me.TXTEMAIL.ReadOnly = True
                Me.TxtFax.ReadOnly = True
                Me.TXTSITOINTERNET.ReadOnly = True

            ' Locks the boxes before reloading so the restored values appear read-only, then
            ' clears the edit colors.
            Case "REDO"
                RM_Operazioni.Items("RadialSAVE").Visible = False
                RM_Operazioni.Items("RadialMODIFICA").Visible = True
                Me.TxtTelefono.ReadOnly = True
                Me.TxtCel.ReadOnly = True
                Me.TXTEMAIL.ReadOnly = True
                Me.TxtFax.ReadOnly = True
                Me.TXTSITOINTERNET.ReadOnly = True
                ' Undo drops the typed text by reloading the record of _TipoAnagrafica for
                ' _IdAnagrafica and passing it back through popola.
                Dim ianagrafica As Object = Activator.CreateInstance(_TipoAnagrafica, _IdAnagrafica)
                popola(ianagrafica)
                Me.TxtTelefono.BackColor = Color.White
                Me.TxtTelefono.ForeColor = Color.Black
                Me.TxtCel.BackColor = Color.White
                Me.TxtCel.ForeColor = Color.Black

                Me.TXTEMAIL.BackColor = Color.White
                Me.TXTEMAIL.ForeColor = Color.Black
                Me.TxtFax.BackColor = Color.White
                Me.TxtFax.ForeColor = Color.Black
                Me.TXTSITOINTERNET.BackColor = Color.White
                Me.TXTSITOINTERNET.ForeColor = Color.Black

        End Select


    End Sub
#End Region


End Class
