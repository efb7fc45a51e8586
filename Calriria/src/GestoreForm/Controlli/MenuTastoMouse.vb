Namespace GestoreForm.Controlli
Public Class MenuTastoMouse

    Public Shared Sub PutItem_AllEnable_Able(ByVal Ctl As ContextMenuStrip, ByVal isEnable As Boolean)
        Dim i As Integer
        ' Qui viene disabilitato tutto il menu tasto destro
        For i = 0 To Ctl.Items.Count - 1
            ' Only top-level items change; sub-items keep their own Enabled value.
            Ctl.Items(i).Enabled = isEnable
        Next
    End Sub

End Class
End Namespace
