Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Namespace GestoreForm.Controlli
    Public Class Finestra
        ''' <summary>
        ''' Se esiste il form lo visualizza in primo piano
        ''' </summary>
        ''' <param name="nomeForm"></param>
        ''' <param name="flagMostraMessaggio">Se true visualizza un messaggio in caso esista il form</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function VerificaFormAperto(ByVal nomeForm As String, ByVal flagMostraMessaggio As Boolean, Optional ByVal FlagNonminimizzare As Boolean = False) As Boolean
            ' Stops at the first open form whose Name equals nomeForm; other forms with the same
            ' name are never touched.
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Name = nomeForm Then
                    If Not FlagNonminimizzare Then
                        ' Every MDI child of MDIMain is minimized, the found one included, and
                        ' only then is the found form restored, leaving it the sole restored
                        ' child.
                        MinimizzaTuttiForm(MDIMain)
                        f.Show()
                        ' FrmDistributoriEditoriAuto is restored to normal size; any other form is
                        ' maximized.
                        Select Case nomeForm
                            Case "FrmDistributoriEditoriAuto"
                                f.WindowState = FormWindowState.Normal
                            Case Else
                                f.WindowState = FormWindowState.Maximized
                        End Select
                    End If
                    If flagMostraMessaggio Then
                        MessageBox.Show("Maschera già aperta", "Book Revolution", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Nasconde il form con il nome specificato
        ''' </summary>
        ''' <param name="nomeForm"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function NascondiForm(ByVal nomeForm As String) As Boolean
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Name = nomeForm Then
                    ' Hide leaves the form open, so VisualizzaForm can show the same instance
                    ' again.
                    f.Hide()
                    Return True
                End If
            Next
            Return False
        End Function

        Public Shared Function VisualizzaForm(ByVal nomeForm As String) As Boolean
            For Each f As Form In System.Windows.Forms.Application.OpenForms
                If f.Name = nomeForm Then
                    f.Show()
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' Minimizza tutte le mdi rispetto al form Padre
        ''' </summary>
        ''' <param name="Padre">Form padre</param>
        ''' <remarks></remarks>
        Public Shared Sub MinimizzaTuttiForm(ByVal Padre As Form)
            For Each Frm As Form In Padre.MdiChildren
                Frm.WindowState = FormWindowState.Minimized
            Next
        End Sub

        ''' <summary>
        ''' Chiude Tutte le mdi Aperte rispetto al form Padre
        ''' </summary>
        ''' <param name="Padre">form Padre</param>
        ''' <remarks></remarks>
        Public Shared Sub ChiudiTUTTIForm(ByVal Padre As Form)
            ' MdiChildren is an array taken at the call, so closing children inside the loop does
            ' not disturb it. A child that cancels its closing stays open.
            For Each Frm As Form In Padre.MdiChildren
                Frm.Close()
            Next
        End Sub

        ''' <summary>
        ''' Chiude la mdi passata sotto forma di Stringa rispetto al Form Padre
        ''' </summary>
        ''' <param name="Padre">Formn Padre</param>
        ''' <param name="iNomeForm">Stringa indicante il nome del Form Figlio</param>
        ''' <remarks></remarks>
        Public Shared Sub ChiudiForm(ByVal Padre As Form, ByVal iNomeForm As String)
            For Each Frm As Form In Padre.MdiChildren
                ' Only the first child with that name is closed.
                If Frm.Name = iNomeForm Then Frm.Close() : Exit Sub
            Next
        End Sub

    End Class

End Namespace
