Imports System.Windows.Forms
Namespace GestoreForm.Controlli
    Public Class SinoBox
        ''' <summary>
        ''' Ciclo ricorsivamente su tutti i controlli
        ''' Così da trovare tutte le Checkbox e impostarne
        ''' la Proprietà Enabled/Disable
        ''' </summary>
        ''' <param name="ctl">Control</param>
        ''' <param name="flagLettura">True/False</param>
        ''' <remarks></remarks>
        Public Shared Sub PutcheckBox_RW(ByVal ctl As Control, ByVal flagLettura As Boolean)
            Dim ctr As CheckBox = TryCast(ctl, CheckBox)
            If ctr IsNot Nothing Then
                ' CheckBox has no ReadOnly, so read mode disables it. Checked is kept as it is.
                ctr.Enabled = Not flagLettura
            ElseIf ctl.Controls.Count > 0 Then
                ' Containers are walked recursively; a CheckBox's children are not visited.
                For i As Integer = 0 To ctl.Controls.Count - 1
                    PutcheckBox_RW(ctl.Controls(i), flagLettura)
                Next
            End If
        End Sub
    End Class
End Namespace
