Imports System.Windows.Forms
Namespace GestoreForm.Controlli
    Public Class CaselleTesto
        ''' <summary>
        ''' Se il controllo  è ReadOnly - non editabile -
        ''' assume cioè la funzione di controllo di sola lettura
        ''' </summary>
        ''' <param name="ctl"></param>
        ''' <param name="FlagLettura"></param>
        ''' <remarks></remarks>
        Public Shared Sub ClearTextBox(ByVal Ctl As Control, ByVal FlagLettura As Boolean)
            ' Leggiamo ciò che è passato e testiamo che sia una textbox
            Dim ctr As TextBox = TryCast(Ctl, TextBox)
            ' Unlike PutTextBox_RW, the text is always cleared, in read and edit mode alike,
            ' before colours and ReadOnly are set.
            If Not ctr Is Nothing Then
                ' Ok ho trovato una textbox
                ctr.Text = String.Empty
                ' Setto background e forecolor del testo
                If FlagLettura Then
                    ' Se è disabilitata
                    ctr.BackColor = Calriria.Costanti.Colori.TestoDisabilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoDisabilitatoForeColor
                    ctr.ReadOnly = True
                Else
                    ctr.BackColor = Calriria.Costanti.Colori.TestoAbilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoAbilitatoForeColor
                    ctr.ReadOnly = False
                End If
            Else

                ' Se esistono altri controlli dentro il controllo principale
                ' li analizzo chiamandomi ricorsivamente
                If Ctl.Controls.Count > 0 Then
                    ' Loop sui controlli interni
                    For i As Integer = 0 To Ctl.Controls.Count - 1
                        ' Containers are walked recursively; a TextBox's own children are not
                        ' visited.
                        ClearTextBox(Ctl.Controls(i), FlagLettura)
                    Next
                End If

            End If
        End Sub

        ''' <summary>
        ''' Se il controllo  è ReadOnly - non editabile -
        ''' assume cioè la funzione di controllo di sola lettura
        ''' </summary>
        ''' <param name="ctl"></param>
        ''' <param name="flagLettura"></param>
        ''' <remarks></remarks>
        Public Shared Sub PutTextBox_RW(ByRef Ctl As Control, ByVal FlagLettura As Boolean)
            ' Leggiamo ciò che è passato e testiamo che sia una textbox
            Dim ctr As TextBox = TryCast(Ctl, TextBox)
            ' ReadOnly is set here and again inside the branch with the same value, so the result
            ' depends only on FlagLettura. The text is kept.
            If Not ctr Is Nothing Then
                ' Ok ho trovato una textbox
                ctr.ReadOnly = FlagLettura
                ' Setto background e forecolor del testo
                If FlagLettura Then
                    ' Se è disabilitata
                    ctr.BackColor = Calriria.Costanti.Colori.TestoDisabilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoDisabilitatoForeColor
                    ctr.ReadOnly = True
                Else
                    ctr.BackColor = Calriria.Costanti.Colori.TestoAbilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoAbilitatoForeColor
                    ctr.ReadOnly = False
                End If
            Else

                ' Se esistono altri controlli dentro il controllo principale
                ' li analizzo chiamandomi ricorsivamente
                If Ctl.Controls.Count > 0 Then
                    ' Loop sui controlli interni
                    For i As Integer = 0 To Ctl.Controls.Count - 1
                        ' Copied to a local because Ctl is ByRef; the method never reassigns Ctl,
                        ' so the collection is left unchanged.
                        Dim ctrl As Control = Ctl.Controls(i)
                        PutTextBox_RW(ctrl, FlagLettura)
                    Next
                End If

            End If
        End Sub
    End Class
End Namespace
