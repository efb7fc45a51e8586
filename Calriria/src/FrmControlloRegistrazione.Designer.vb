<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlloRegistrazione
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblStato = New System.Windows.Forms.Label
        Me.cmdVerifica = New System.Windows.Forms.Button
        Me.cmdAnnulla = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblStato
        '
        Me.LblStato.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStato.Location = New System.Drawing.Point(12, 12)
        Me.LblStato.Name = "LblStato"
        Me.LblStato.Size = New System.Drawing.Size(456, 90)
        Me.LblStato.TabIndex = 0
        Me.LblStato.Text = "Controllo del Vs. Pagamento presso il Server Book.Server.Net" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliccare su AVVIA CONTROLLO per procedere"
        '
        'cmdVerifica
        '
        Me.cmdVerifica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerifica.ForeColor = System.Drawing.Color.Green
        Me.cmdVerifica.Location = New System.Drawing.Point(330, 115)
        Me.cmdVerifica.Name = "cmdVerifica"
        Me.cmdVerifica.Size = New System.Drawing.Size(138, 45)
        Me.cmdVerifica.TabIndex = 1
        Me.cmdVerifica.Text = "AVVIA CONTROLLO"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnnulla.ForeColor = System.Drawing.Color.Red
        Me.cmdAnnulla.Location = New System.Drawing.Point(186, 115)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(138, 45)
        Me.cmdAnnulla.TabIndex = 2
        Me.cmdAnnulla.Text = "ANNULLA"
        '
        'FrmControlloRegistrazione
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(480, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblStato)
        Me.Controls.Add(Me.cmdVerifica)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmControlloRegistrazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrazione Vs. Fattura"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblStato As System.Windows.Forms.Label
    Friend WithEvents cmdVerifica As System.Windows.Forms.Button
    Friend WithEvents cmdAnnulla As System.Windows.Forms.Button
End Class
