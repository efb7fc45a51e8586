''' <summary>
''' Messaggi del programma, mostrati con FrmMessageBox (testo html).
''' </summary>
Public Class BookMessageBox

    Public Shared Function ShowAlert(ByVal Titolo As String, ByVal Messaggio As String) As DialogResult
        Return Mostra(New FrmMessageBox(Titolo, Messaggio, "ALERT_BOX"))
    End Function

    ''' <summary>FrmMessageBox non ha un tipo errore: l'errore si mostra come avviso.</summary>
    Public Shared Function ShowError(ByVal Titolo As String, ByVal Messaggio As String) As DialogResult
        Return ShowAlert(Titolo, Messaggio)
    End Function

    Public Shared Function ShowInformation(ByVal Titolo As String, ByVal Messaggio As String) As DialogResult
        Return Mostra(New FrmMessageBox(Titolo, Messaggio, "INFORMATION_BOX"))
    End Function

    ''' <summary>Risponde Yes o No; testi vuoti dei pulsanti danno SI e NO.</summary>
    Public Shared Function ShowQuestion(ByVal Titolo As String, ByVal Messaggio As String, Optional ByVal TestoButtonNo As String = "", Optional ByVal TestoButtonYes As String = "") As DialogResult
        Return Mostra(New FrmMessageBox(Titolo, Messaggio, "QUESTION_BOX_YESNO", TestoButtonNo, TestoButtonYes))
    End Function

    Private Shared Function Mostra(ByVal frm As FrmMessageBox) As DialogResult
        Using frm
            Return frm.ShowDialog()
        End Using
    End Function

End Class
