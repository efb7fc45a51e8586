Imports System.Data.OleDb


Public Class FrmCodiceDistrib

    ''' <summary>
    ''' Holds the code for the caller to read after the dialog closes; it stays empty unless a save
    ''' succeeds.
    ''' </summary>
    Public _CodCli As String = ""
    Private _codiceDistr As Integer
    Private _NomeDistributore As String
    Dim Cdistributore As New dbutility.CalriRia.Database.Mapping.ANADIS0F
    ''' <summary>
    ''' richiede all'utente di aggiungere il codice cliente
    ''' </summary>
    ''' <param name="iCodiceDistributore">cididce del distributore perentrare nella tabella di modifica codice cliente </param>
    ''' <param name="InomeDistributore">nome del distributire da visualizzare nella finestra</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal iCodiceDistributore As Integer, ByVal InomeDistributore As String)

        ' The InitializeComponent() call is required for Windows Form designer support.
        InitializeComponent()

        Cdistributore = New dbutility.CalriRia.Database.Mapping.ANADIS0F(iCodiceDistributore)
        _codiceDistr = iCodiceDistributore
        _NomeDistributore = InomeDistributore


        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmCodiceDistrib_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitolo.Text = "E' NECESSARIO INSERIRE IL CODICE CLIENTE PER IL DISTRIBUTORE " & ControlChars.NewLine & _NomeDistributore

    End Sub

    Private Sub FrmCodiceDistrib_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TxtCodiceDistributore.Focus()
    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' Blank or spaces-only input is refused and the dialog stays open.
        If TxtCodiceDistributore.Text.Trim.Length = 0 Then
            MessageBox.Show("Attezione !!!" & ControlChars.NewLine & "Necessario inserire un codice distibutore per " & _NomeDistributore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The textbox already limits typing to six upper-case characters.
        Cdistributore.CodCli = TxtCodiceDistributore.Text

        If Cdistributore._Modifica(Cdistributore, _pErrore) = 0 Then
            MessageBox.Show("Errore durante il salvataggio del codice cliente per " & _NomeDistributore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The returned code is read back from the record after the save call.
        _CodCli = Cdistributore.CodCli

        ' Hiding, not closing, keeps the form and _CodCli readable by the caller.
        Me.Hide()

    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _CodCli = ""
        Me.Hide()
    End Sub

End Class
