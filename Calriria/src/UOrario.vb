''' <summary>
''' Time-of-day entry built from an hour box and a minute box, each taking up to two digits through
''' its own KeyPress handler, plus a label that shows AM, PM or -- based on the hour. Valore reads
''' and writes the pair as hour:minute text. On write it wraps hours modulo 24 and minutes modulo
''' 60, then reuses the hour box's LostFocus handler to refresh the label. Both boxes share the
''' read-only state set through MettiInLettura or PulisciControllo.
''' </summary>
Public Class UOrario

    ''' <summary>
    ''' Clearing does not touch lblAMPM, so the label keeps its last AM/PM text until the hour box
    ''' loses focus or Valore is set.
    ''' </summary>
    Public WriteOnly Property PulisciControllo() As Boolean
        Set(ByVal value As Boolean)
            TxtBoxOra.Text = ""
            TxtMinuti.Text = ""
            MettiInLettura = value
        End Set
    End Property

    Public Property MettiInLettura() As Boolean
        Get
            ' Only the hour box is read here; the setter keeps both boxes in step.
            Return TxtBoxOra.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            TxtBoxOra.ReadOnly = value
            TxtMinuti.ReadOnly = value
        End Set
    End Property

    Public Property Valore() As String
        Get
            ' Reading fills empty boxes with "0" and "00" as a side effect, so reading an
            ' untouched control leaves "0:00" visible in it.
            If TxtBoxOra.Text.Length = 0 Then TxtBoxOra.Text = "0"
            If TxtMinuti.Text.Length = 0 Then TxtMinuti.Text = "00"

            Return TxtBoxOra.Text & ":" & TxtMinuti.Text

        End Get
        Set(ByVal value As String)
            ' Text without a colon is ignored and leaves the boxes unchanged; when there are extra
            ' colons, only the first two parts are used.
            If value.Contains(":") Then
                Dim parti() = value.Split(":")
                If parti(0).Trim.Length = 0 Then parti(0) = "0"
                If parti(1).Trim.Length = 0 Then parti(1) = "00"

                ' Values wrap rather than fail: "25:75" becomes hour "1" and minute "15". Minutes
                ' are not padded, so "9:5" shows minute "5".
                TxtBoxOra.Text = (CInt(parti(0).ToString) Mod 24).ToString
                TxtMinuti.Text = (CInt(parti(1).ToString) Mod 60).ToString
                ' Called directly to update lblAMPM, since setting the text does not raise
                ' LostFocus.
                TxtBoxOra_LostFocus(TxtBoxOra, EventArgs.Empty)
            End If
        End Set
    End Property


    Private Sub TxtBoxOra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBoxOra.KeyPress

        ' Digits are appended at the end of the text whatever the caret position. Handled = True
        ' stops the box from inserting the key itself.
        If e.KeyChar >= "0" And e.KeyChar <= "9" Then
            ' verifico che il carattere premuto sia un numero
            e.Handled = True ' se il carattere premuto sia un numero
            ' lo scrivo nella textbox
            Try
                TxtBoxOra.Text += e.KeyChar
                ' A third digit is dropped: "12" plus "3" stays "12".
                If TxtBoxOra.Text.Length > 2 Then
                    TxtBoxOra.Text = TxtBoxOra.Text.Substring(0, 2)
                    Exit Sub
                End If


                Dim val = CInt(TxtBoxOra.Text)
                ' Only a two-digit value can exceed 23: "2" then "5" gives "25", which is cut back
                ' to "2" with the caret after it.
                If val > 23 Then
                    Select Case TxtBoxOra.Text.Length
                        Case 1
                            TxtBoxOra.Text = ""
                            TxtBoxOra.Focus()
                        Case 2
                            TxtBoxOra.Text = TxtBoxOra.Text.Substring(0, 1)
                            TxtBoxOra.Select(1, 0)
                    End Select
                End If

            Catch ex As Exception

            End Try
        Else ' se non è un numero non lo scrivo
            ' ma devo gestire l'evento personalmente ......
            Select Case TxtBoxOra.Text.Length
                ' Any non-digit key, Backspace included, removes the last character, so this
                ' branch acts as the box's delete.
                Case 1
                    TxtBoxOra.Text = ""
                    TxtBoxOra.Focus()
                Case 2
                    TxtBoxOra.Text = TxtBoxOra.Text.Substring(0, 1)
                    TxtBoxOra.Select(1, 0)
            End Select
            e.Handled = True
        End If

    End Sub
    Private Sub TxtBoxOra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBoxOra.LostFocus
        If TxtBoxOra.Text.Trim.Length = 0 Then
            lblAMPM.Text = "--"
            Exit Sub
        End If

        Dim ora As Integer
        If Not Integer.TryParse(TxtBoxOra.Text, ora) Then
            lblAMPM.Text = "--"
            Exit Sub
        End If

        ' Hours 0 to 12 show AM and 13 and above show PM, so 12 reads AM.
        If ora < 13 Then
            lblAMPM.Text = "AM"
        ElseIf ora > 12 Then
            lblAMPM.Text = "PM"
        End If


    End Sub

    Private Sub TxtMinuti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMinuti.KeyPress
        If e.KeyChar >= "0" And e.KeyChar <= "9" Then
            ' verifico che il carattere premuto sia un numero
            e.Handled = True ' se il carattere premuto sia un numero
            ' lo scrivo nella textbox
            Try
                TxtMinuti.Text += e.KeyChar
                If TxtMinuti.Text.Length > 2 Then
                    TxtMinuti.Text = TxtMinuti.Text.Substring(0, 2)
                    Exit Sub
                End If


                Dim val = CInt(TxtMinuti.Text)
                ' Same trimming as the hour box with 59 as the limit: "7" then "5" gives "75",
                ' which is cut back to "7".
                If val > 59 Then
                    Select Case TxtMinuti.Text.Length
                        Case 1
                            TxtMinuti.Text = ""
                            TxtMinuti.Focus()
                        Case 2
                            TxtMinuti.Text = TxtMinuti.Text.Substring(0, 1)
                            TxtMinuti.Select(1, 0)
                    End Select
                End If

            Catch ex As Exception

            End Try
        Else ' se non è un numero non lo scrivo
            ' ma devo gestire l'evento personalmente ......
            Select Case TxtMinuti.Text.Length
                ' As in the hour box, non-digit keys delete the last character.
                Case 1
                    TxtMinuti.Text = ""
                    TxtMinuti.Focus()
                Case 2
                    TxtMinuti.Text = TxtMinuti.Text.Substring(0, 1)
                    TxtMinuti.Select(1, 0)
            End Select
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the hour box, an empty minute box is filled with "00" on leaving it rather than left
    ''' blank.
    ''' </summary>
    Private Sub TxtMinuti_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMinuti.LostFocus
        If TxtMinuti.Text.Length = 0 Then
            TxtMinuti.Text = "00"
        End If

    End Sub
End Class
