Imports System.Windows.Forms

Namespace GestoreForm.Controlli
    Public Class CtrlNumerici
        ''' <summary>
        ''' Setta la proprieta readonly del controllo.
        ''' Se il controllo è readonly - non editabile -
        ''' Il controllo è in sola LETTURA
        ''' Altrimenti è Editabile
        ''' </summary>
        ''' <param name="ctl">Il controllo da settare</param>
        ''' <param name="flagLettura">Valore boolean</param>
        ''' <remarks></remarks>
        Public Shared Sub PutCtrlBox_RW(ByVal ctl As Control, ByVal flagLettura As Boolean)
            Dim ctr As NumericUpDown = TryCast(ctl, NumericUpDown)
            If ctr IsNot Nothing Then
                ' ReadOnly stops typing in the text part only; the up and down buttons still
                ' change the value.
                ctr.ReadOnly = flagLettura
            ElseIf ctl.Controls.Count > 0 Then
                ' Recursion stops at a NumericUpDown, so its inner parts are not visited.
                For i As Integer = 0 To ctl.Controls.Count - 1
                    PutCtrlBox_RW(ctl.Controls(i), flagLettura)
                Next
            End If
        End Sub
    End Class
End Namespace
