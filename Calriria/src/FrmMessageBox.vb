' A modal message dialog whose look and result depend on a type string passed to the constructor.
' The constructor picks the button labels, an icon from ImgListMSGBOX and a coloured font wrapper
' for the text for each of three types, then stores the type. When the positive button is clicked,
' the stored type decides whether the dialog returns OK or Yes. The negative button always returns
' No.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class FrmMessageBox

    Private _TipoMessaggio As String = ""

    Sub New(ByVal sTitolo As String, ByVal sMessaggio As String, ByVal sTipoMessaggio As String, Optional ByVal TestoButtonNo As String = "", Optional ByVal TestoButtonYes As String = "")

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Only the three exact strings below change the controls; any other value leaves the
        ' designer defaults as they are.
        Select Case sTipoMessaggio

            Case "ALERT_BOX"

                Button_Positivo.Text = "OK"

                Button_Negativo.Visible = False

                RImage.Image = ImgListMSGBOX.Images(2)

                lblTesto.Text = "<font color='DARKRED'>" & sMessaggio & "</font>"

            Case "INFORMATION_BOX"

                Button_Positivo.Text = "OK"

                Button_Negativo.Visible = False

                RImage.Image = ImgListMSGBOX.Images(0)

                lblTesto.Text = "<font color='NAVY'>" & sMessaggio & "</font>"

            Case "QUESTION_BOX_YESNO"

                ' If the custom text is empty or only spaces, the default is used; otherwise the
                ' text is trimmed, so " Salva " becomes "Salva".
                If TestoButtonYes.Trim.Length = 0 Then
                    Button_Positivo.Text = "SI"
                Else
                    Button_Positivo.Text = TestoButtonYes.Trim
                End If

                If TestoButtonNo.Trim.Length = 0 Then
                    Button_Negativo.Text = "NO"
                Else
                    Button_Negativo.Text = TestoButtonNo.Trim
                End If

                RImage.Image = ImgListMSGBOX.Images(1)

                lblTesto.Text = "<font color='GREEN'>" & sMessaggio & "</font>"

        End Select

        ' Stored so that Button_Positivo_Click can tell the OK-style boxes apart from the Yes/No
        ' box.
        _TipoMessaggio = sTipoMessaggio

        Me.Text = sTitolo

    End Sub


    Private Sub FrmMessageBox_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Button_Positivo.Focus()

    End Sub

    Private Sub Button_Positivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Positivo.Click

        ' Callers read DialogResult: the alert and information boxes give OK, and the question box
        ' gives Yes.
        Select Case _TipoMessaggio

            Case "ALERT_BOX", "INFORMATION_BOX"

                Me.DialogResult = Windows.Forms.DialogResult.OK

            Case "QUESTION_BOX_YESNO"

                Me.DialogResult = Windows.Forms.DialogResult.Yes

        End Select

        Me.Close()

    End Sub

    Private Sub Button_Negativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Negativo.Click

        ' This button is hidden for alert and information boxes, so No can only come back from a
        ' question box.
        Me.DialogResult = Windows.Forms.DialogResult.No

        Me.Close()

    End Sub

End Class
