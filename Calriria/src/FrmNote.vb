Imports dbutility.CalriRia.Database.Mapping

''' <summary>
''' Edits the MEMO note of a distributor (ANADIS0F, "TIPO_GROSSISTADISTRIBUTORE") or of a publisher
''' (ANEDI0F, "TIPO_EDITORE"). _Aggiornato tells the caller that the note was saved.
''' </summary>
Public Class FrmNote

    Public _Aggiornato As Boolean = False
    Private _Codice As Integer
    Private _Tipo As String

    Public Sub New(ByVal iDescrizione As String, ByVal iCodice As Integer, ByVal iMemo As String, ByVal iTipo As String)
        InitializeComponent()
        LblDescrizione.Text = iCodice & " - " & iDescrizione
        TxtMemo.Text = iMemo
        _Codice = iCodice
        _Tipo = iTipo
    End Sub

    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        Dim Esito As Boolean = False
        _pErrore = ""
        Select Case _Tipo
            Case "TIPO_GROSSISTADISTRIBUTORE"
                Dim oDistributore As New ANADIS0F(_Codice)
                oDistributore.MEMO = TxtMemo.Text.Trim
                Esito = CBool(oDistributore._Modifica(oDistributore, _pErrore))
            Case "TIPO_EDITORE"
                Dim oEditore As New ANEDI0F(_Codice)
                oEditore.MEMO = TxtMemo.Text.Trim
                Esito = CBool(oEditore._Modifica(oEditore, _pErrore))
        End Select
        If Not Esito Then
            MessageBox.Show("Attenzione!!! Note non salvate" & vbCrLf & _pErrore, "Note", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        _Aggiornato = True
        ' A dialog shown modally is not disposed by Close: the caller can still read _Aggiornato.
        Me.Close()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
    End Sub

End Class
