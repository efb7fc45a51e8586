' Sets Visible on every Button found by walking a control's children recursively, depth first.
Imports System.Windows.Forms

Namespace GestoreForm.Controlli
    Public Class Bottoni
        Public Shared Sub PutButtonVisibile(ByVal ctl As Control, ByVal flagVisibili As Boolean)
            Dim ctr As Button = TryCast(ctl, Button)
            ' Recursion stops at a Button, so any controls nested inside a Button are not visited.
            If ctr IsNot Nothing Then
                ctr.Visible = flagVisibili
            ElseIf ctl.Controls.Count > 0 Then
                For i As Integer = 0 To ctl.Controls.Count - 1
                    PutButtonVisibile(ctl.Controls(i), flagVisibili)
                Next
            End If
        End Sub
    End Class
End Namespace
