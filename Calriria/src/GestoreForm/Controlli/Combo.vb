Namespace GestoreForm.Controlli
    Public Class Combo

        ''' <summary>
        ''' You pass a control and if this control 
        ''' is a combo box we remove items else
        ''' loop on control to find a combo 
        ''' and remove these items
        ''' </summary>
        ''' <param name="Ctl">Control</param>
        ''' <remarks></remarks>
        Public Shared Sub ClearComboBox(ByVal Ctl As System.Windows.Forms.Control, ByVal FlagLettura As Boolean)

            Dim ctr As System.Windows.Forms.ComboBox
            ctr = TryCast(Ctl, System.Windows.Forms.ComboBox)

            ' Per assicurarsi che sia una combo valida
            If Not ctr Is Nothing Then
                ' Items.Clear throws when the combo is bound through DataSource, so only combos
                ' filled through Items may reach here.
                ctr.Items.Clear()
                If FlagLettura = True Then
                    ctr.BackColor = Calriria.Costanti.Colori.TestoDisabilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoDisabilitatoForeColor
                    ' ComboBox has no ReadOnly, so read mode disables it.
                    ctr.Enabled = False
                Else
                    ' The edit branch does not set Enabled. A combo disabled earlier stays
                    ' disabled until PutComboBox_RW is called with False.
                    ctr.BackColor = Calriria.Costanti.Colori.TestoAbilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoAbilitatoForeColor
                End If
            Else
                ' Se esistono altri controlli dentro il controllo principale
                ' li analizzo chiamandomi ricorsivamente
                If Ctl.Controls.Count > 0 Then
                    ' Loop sui controlli interni
                    For i As Integer = 0 To Ctl.Controls.Count - 1
                        ' Recursion stops at a ComboBox; only containers are walked.
                        ClearComboBox(Ctl.Controls(i), FlagLettura)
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
        Public Shared Sub PutComboBox_RW(ByRef Ctl As Control, ByVal FlagLettura As Boolean)
            ' Leggiamo ciò che è passato e testiamo che sia una textbox
            Dim ctr As ComboBox = TryCast(Ctl, ComboBox)
            If Not ctr Is Nothing Then
                ' Ok ho trovato una textbox
                ctr.Enabled = Not FlagLettura
                ' Setto background e forecolor del testo
                If FlagLettura Then
                    ' Se è disabilitata
                    ctr.BackColor = Calriria.Costanti.Colori.TestoDisabilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoDisabilitatoForeColor
                Else
                    ctr.BackColor = Calriria.Costanti.Colori.TestoAbilitatoBackColor
                    ctr.ForeColor = Calriria.Costanti.Colori.TestoAbilitatoForeColor
                End If
            Else

                ' Se esistono altri controlli dentro il controllo principale
                ' li analizzo chiamandomi ricorsivamente
                If Ctl.Controls.Count > 0 Then
                    ' Loop sui controlli interni
                    For i As Integer = 0 To Ctl.Controls.Count - 1
                        Dim ctrl As Control = Ctl.Controls(i)
                        ' Copied to a local because Ctl is ByRef; Ctl is never reassigned.
                        PutComboBox_RW(ctrl, FlagLettura)
                    Next
                End If

            End If
        End Sub


    End Class
End Namespace
