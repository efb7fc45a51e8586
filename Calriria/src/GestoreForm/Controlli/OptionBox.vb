Imports System.Windows.Forms

Namespace GestoreForm.Controlli
    Public Class OptionBox
        ''' <summary>
        ''' Cycle all controls recurrently
        ''' to find all option box and
        ''' set radio button readonly/notReadOnly
        ''' </summary>
        ''' <param name="ctl">Control</param>
        ''' <param name="flagLettura">True/False</param>
        ''' <remarks></remarks>
        Public Shared Sub PutOptionBox_RW(ByVal ctl As Control, ByVal flagLettura As Boolean)
            Dim ctr As RadioButton = TryCast(ctl, RadioButton)
            If ctr IsNot Nothing Then
                ' RadioButton has no ReadOnly, so read mode disables it. The Checked value is
                ' kept.
                ctr.Enabled = Not flagLettura
            ElseIf ctl.Controls.Count > 0 Then
                ' Walks containers recursively, so radio buttons inside group boxes and panels are
                ' reached.
                For i As Integer = 0 To ctl.Controls.Count - 1
                    PutOptionBox_RW(ctl.Controls(i), flagLettura)
                Next
            End If
        End Sub
    End Class
End Namespace
