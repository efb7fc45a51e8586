' Stand-in for DevComponents DotNetBar: the form base classes, plain Windows Forms with the designers' extra settings.
Namespace DevComponents.DotNetBar
    ''' <summary>A control whose items or buttons have keyboard shortcuts.</summary>
    Friend Interface IShortcutHost
        Function ProcessShortcut(ByVal keyData As Keys) As Boolean
    End Interface

    Friend Module ShortcutDispatch
        ''' <summary>Offers the key to every shortcut host inside root, not entering child or MDI forms.</summary>
        Function Dispatch(ByVal root As Control, ByVal keyData As Keys) As Boolean
            For Each c As Control In root.Controls
                If TypeOf c Is Form OrElse TypeOf c Is MdiClient Then Continue For
                If Not c.Visible AndAlso Not TypeOf c Is RibbonPanel Then Continue For
                Dim h = TryCast(c, IShortcutHost)
                If h IsNot Nothing AndAlso h.ProcessShortcut(keyData) Then Return True
                If Dispatch(c, keyData) Then Return True
            Next
            Return False
        End Function
    End Module

    Public Class Office2007Form
        Inherits Form
        Public Property EnableGlass As Boolean
        Public Property TopLeftCornerSize As Integer
        Public Property TopRightCornerSize As Integer
        Public Property BottomLeftCornerSize As Integer
        Public Property BottomRightCornerSize As Integer
        Public Property BackgroundImageUnderCaption As Boolean
        Public Property FlattenMDIBorder As Boolean
        ' An MDI child sizes with its parent: Mono's MDI repaints an auto-sized one's frame without end.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If IsMdiChild Then AutoSize = False
            MyBase.OnLoad(e)
        End Sub
        ' A dialog that disposes itself ends ShowDialog, which returns as on .NET: Mono's modal loop would wait
        ' for ever on a disposed dialog (or ShowDialog throw, when disposed in Load), so the dialog is hidden and
        ' disposed once ShowDialog has returned.
        Private _disposeAfterDialog As Boolean, _showing As Boolean
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Modal Then
                _disposeAfterDialog = True
                If Not _showing Then Visible = False
                Return
            End If
            MyBase.Dispose(disposing)
        End Sub
        ' ShowDialog, once its loop has ended, destroys the dialog's window.
        Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
            MyBase.OnHandleDestroyed(e)
            If _disposeAfterDialog AndAlso Not Modal Then _disposeAfterDialog = False : Dispose()
        End Sub
        ' A dialog that hides itself ends ShowDialog; Mono then leaves the forms it disabled disabled.
        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            Dim endsDialog = Not value AndAlso Modal
            _showing = value
            MyBase.SetVisibleCore(value)
            _showing = False
            ' Disposed while being shown (in Load): hidden once shown, ending the dialog at its first message.
            If value AndAlso _disposeAfterDialog Then Visible = False : BeginInvoke(New MethodInvoker(AddressOf Hide))
            If Not endsDialog Then Return
            ' Over another dialog, the dialog beneath (the last one opened) gets its input back.
            Dim beneath = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot Me AndAlso f.Modal AndAlso f.Visible)
            If beneath IsNot Nothing Then
                beneath.Enabled = True
                Return
            End If
            For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                If f IsNot Me AndAlso Not f.Enabled Then f.Enabled = True
            Next
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If ShortcutDispatch.Dispatch(Me, keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public Class OfficeForm
        Inherits Office2007Form
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Metro
    Public Class MetroForm
        Inherits Office2007Form
    End Class
End Namespace
