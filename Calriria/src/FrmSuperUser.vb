''' <summary>
''' Asks for a password and records in _ESITO whether it matched a fixed value; cancelling always
''' records failure.
''' </summary>
Public Class FrmSuperUser

    Public _ESITO As Boolean = False
    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeleziona.Click
        If TxtPassword.Text = "SUPERUSER_PASSWORD" Then
            _ESITO = True
        Else
            _ESITO = False
        End If

        ' Hiding instead of closing keeps the form alive, so the caller can still read _ESITO.
        Me.Hide()
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _ESITO = False
        Me.Hide()
    End Sub
End Class
