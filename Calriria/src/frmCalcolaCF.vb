''' <summary>
''' Collects surname, name, sex, birthplace and birth date, resolves the birthplace to a cadastral
''' code through the TBL_COMUNI lookup, and computes a fiscal code with Utility.CodiceFiscale. The
''' birthplace LostFocus handler and the select button share _CodiceCatastale: the handler sets or
''' clears it, and the button reuses it or runs its own lookup when it is empty. Both buttons hide
''' the form rather than close it, so its public o* fields stay readable afterwards. oCf stays "X"
''' on cancel, when no code is resolved, or when the calculation reports any error.
''' </summary>
Public Class frmCalcolaCF

#Region "ATTRIBUTI Classe"
    Dim _Denominazione As String = ""
    Dim _Sesso As String = ""
    Dim _ComuneNascista As String = ""
    Dim _DataNascita As Date = Nothing
    ''' <summary>
    ''' Empty means the birthplace is not resolved; it is set by a single or chosen match and
    ''' cleared when nothing matches or the selection dialog is cancelled.
    ''' </summary>
    Dim _CodiceCatastale As String = ""

#End Region
#Region "PROPRIETA"
    Public oSesso As String = ""
    Public oComuneNascista As String = ""
    Public oDataNascita As String = Nothing
    ''' <summary>
    ''' "X" marks failure or cancellation; it only changes when a calculation succeeds without
    ''' errors.
    ''' </summary>
    Public oCf As String = "X"
    Public oDenominazione As String = ""



#End Region
#Region "METODI"
    ''' <summary>
    ''' A sex value other than M or F leaves both options unchecked, so ControllaCampi will insist
    ''' on a choice. A birth date string that IsDate rejects leaves the picker at its default value.
    ''' </summary>
    Public Sub New(idenominazione As String, icomunenascita As String, idatanascita As String, iSesso As String)
        InitializeComponent()

        TxtDenominazione.Text = idenominazione
        TxtComuneNascita.Text = icomunenascita
        Select Case iSesso.Trim.ToUpper
            Case "M"
                OpUomo.Checked = True
            Case "F"
                opDonna.Checked = True
        End Select
        If IsDate(idatanascita) Then
            DNascita.Value = CType(idatanascita, Date)
        End If
    End Sub


    Private Sub frmCalcolaCF_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub CmdEsci_Click(sender As Object, e As EventArgs) Handles CmdEsci.Click
        ' Reset to "X" so that cancelling after an earlier successful calculation still reports no
        ' result.
        oCf = "X"
        Me.Hide()
    End Sub

    Private Sub cmdSeleziona_Click(sender As Object, e As EventArgs) Handles cmdSeleziona.Click
        If Not ControllaCampi() Then Exit Sub

        Dim iCalcoloCF As New Calriria.Utility.CodiceFiscale
        Dim iCognome As String = TXTCognome.Text.Trim
        Dim iNome As String = TxtNome.Text.Trim
        Dim isesso As String = IIf(OpUomo.Checked, "M", "F")
        Dim iComune As String = TxtComuneNascita.Text.Trim
        ' Keeps the first 10 characters of the culture-formatted date; for example, "15/03/1980
        ' 00:00:00" gives "15/03/1980".
        Dim iDataNascita As String = DNascita.Value.ToString.Substring(0, 10)
        Dim CF As String
        Dim ErrorList As ArrayList


        ' RICAVO IL CODICE CATASTALE
        If _CodiceCatastale.Trim.Length = 0 Then
            Dim iCom As New dbutility.CalriRia.Database.Mapping.TBL_COMUNI
            iCom.Citta = iComune
            _pErrore = ""
            Dim dt As DataTable = iCom._GetElencoCitta_asDataTable(iCom, _pErrore, False)
            If Not dt Is Nothing AndAlso dt.Rows.Count = 1 Then
                _CodiceCatastale = dt.Rows(0)("COD")
            End If
        End If


        ErrorList = New ArrayList
        ' Without a code the calculator is not called at all.
        If _CodiceCatastale.Trim.Length = 0 Then
            CF = "X"
        Else
            CF = iCalcoloCF.CalcolaCF(iNome, iCognome, isesso.Trim.ToUpper, iDataNascita, iComune, "", _CodiceCatastale, ErrorList)
        End If
        ' Any reported error discards even a non-empty result.
        If ErrorList.Count > 0 Then CF = "X"
        oCf = CF
        oSesso = isesso
        oDataNascita = iDataNascita
        oComuneNascista = iComune
        ' Built as surname, then a space, then name.
        oDenominazione = TXTCognome.Text.Trim & " " & TxtNome.Text.Trim
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first missing field, showing one message each time.
    ''' </summary>
    Private Function ControllaCampi() As Boolean

        If Me.TXTCognome.Text.Length = 0 Then
            MessageBox.Show("Attenzione Si è omesso il cognome. ", "CAMPO OBBLIGATORIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If Me.TxtNome.Text.Length = 0 Then
            MessageBox.Show("Attenzione Si è omesso il Nome. ", "CAMPO OBBLIGATORIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If Not OpUomo.Checked AndAlso Not opDonna.Checked Then
            MessageBox.Show("Attenzione non si è indicato il sesso. ", "CAMPO OBBLIGATORIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If


        If TxtComuneNascita.Text.Trim.Length = 0 Then
            MessageBox.Show("Attenzione non si è omesso il comune di nascita. ", "CAMPO OBBLIGATORIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If DNascita.Value = Nothing Then
            MessageBox.Show("Attenzione non si è omessa la data di nascita. ", "CAMPO OBBLIGATORIO", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If


        Return True

    End Function

    ''' <summary>
    ''' A missing or unreadable image file leaves the label without an image instead of raising an
    ''' error.
    ''' </summary>
    Private Sub OpUomo_CheckedChanged(sender As Object, e As EventArgs) Handles OpUomo.CheckedChanged
        If OpUomo.Checked Then

            Try
                LblSessoSel.Image = Image.FromFile(PathStati & "/Anagrafica/Uomo.png")
            Catch ex As Exception
                LblSessoSel.Image = Nothing
            End Try

        Else
            Try
                LblSessoSel.Image = Image.FromFile(PathStati & "/Anagrafica/Donna.png")
            Catch ex As Exception
                LblSessoSel.Image = Nothing
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Toggling between the two options raises both handlers; each one picks the image from
    ''' OpUomo's state, so the result is the same.
    ''' </summary>
    Private Sub opDonna_CheckedChanged(sender As Object, e As EventArgs) Handles opDonna.CheckedChanged
        If OpUomo.Checked Then
            LblSessoSel.Image = Image.FromFile(PathStati & "/Anagrafica/Uomo.png")
        Else

            LblSessoSel.Image = Image.FromFile(PathStati & "/Anagrafica/Donna.png")

        End If
    End Sub

    Private Sub TxtComuneNascita_LostFocus(sender As Object, e As EventArgs) Handles TxtComuneNascita.LostFocus

        ' Clearing the field does not clear an already resolved code.
        If TxtComuneNascita.Text.Trim.Length = 0 Then Exit Sub

        ' CONTROLLO SE PER CASO IL TESTO LO HA RICONOSCIUTO IN AUTOMATICO
        Dim iComune As New dbutility.CalriRia.Database.Mapping.TBL_COMUNI
        iComune.Citta = TxtComuneNascita.Text
        Dim dt As DataTable = iComune._GetElencoCitta_asDataTable(iComune, _pErrore, True)

        ' No match clears the code, so cmdSeleziona will try its own lookup and otherwise return
        ' "X".
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            'NON HA TROVATO NIENTE
            _CodiceCatastale = ""
            Exit Sub
        End If

        ' A single match replaces the typed text with the stored town name and takes its code.
        If dt.Rows.Count = 1 Then
            '  TROVATO E SELEZIONATO AUTOMATICAMENTE
            TxtComuneNascita.Text = dt.Rows(0)("Citta").ToString.Trim
            _CodiceCatastale = dt.Rows(0)("Cod").ToString.Trim
        Else
            'HA TRVATO N RISULTATI DEVO ATTIVARE LA SELEZIONE
            Dim iselezione As New FrmCercaGenerico("Ricerca Comune", "Scegliere un Comune e Cliccare su <b>SELEZIONA</b>", TxtComuneNascita.Text.ToUpper.Trim, "TIPO_COMUNE")
            iselezione.ShowDialog()
            ' The results are read before Close.
            Dim iCodice_Out As String = iselezione._Codicestr
            Dim iDescr_Out As String = iselezione._Descrizione1
            Dim iSelezionato As Boolean = iselezione._Selezionato
            _pErrore = iselezione._ErroreSearch
            iselezione.Close()
            ' If the selection is cancelled, the typed text stays and the code is cleared, so
            ' Calcola looks that text up again.
            If Not iSelezionato Then
                _CodiceCatastale = ""
                If _pErrore.Trim.Length > 0 Then MessageBox.Show("Attenzione!!! " & vbCrLf & _pErrore, "Selezione :Errore ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' The chosen code and its description replace what was typed.
                _CodiceCatastale = iCodice_Out
                TxtComuneNascita.Text = iDescr_Out
            End If

        End If

    End Sub

#End Region



End Class
