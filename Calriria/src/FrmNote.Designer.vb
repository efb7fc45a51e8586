<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNote
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.LblDescrizione = New System.Windows.Forms.Label()
        Me.TxtMemo = New System.Windows.Forms.TextBox()
        Me.CmdSalva = New System.Windows.Forms.Button()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblDescrizione
        '
        Me.LblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblDescrizione.ForeColor = System.Drawing.Color.Navy
        Me.LblDescrizione.Location = New System.Drawing.Point(12, 9)
        Me.LblDescrizione.Name = "LblDescrizione"
        Me.LblDescrizione.Size = New System.Drawing.Size(460, 20)
        '
        'TxtMemo
        '
        Me.TxtMemo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMemo.Location = New System.Drawing.Point(12, 35)
        Me.TxtMemo.Multiline = True
        Me.TxtMemo.Name = "TxtMemo"
        Me.TxtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMemo.Size = New System.Drawing.Size(460, 200)
        Me.TxtMemo.TabIndex = 0
        '
        'CmdSalva
        '
        Me.CmdSalva.Location = New System.Drawing.Point(292, 245)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(85, 28)
        Me.CmdSalva.TabIndex = 1
        Me.CmdSalva.Text = "Salva"
        '
        'CmdEsci
        '
        Me.CmdEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdEsci.Location = New System.Drawing.Point(387, 245)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(85, 28)
        Me.CmdEsci.TabIndex = 2
        Me.CmdEsci.Text = "Esci"
        '
        'FrmNote
        '
        Me.CancelButton = Me.CmdEsci
        Me.ClientSize = New System.Drawing.Size(484, 285)
        Me.Controls.Add(Me.LblDescrizione)
        Me.Controls.Add(Me.TxtMemo)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.CmdEsci)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNote"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Note"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LblDescrizione As System.Windows.Forms.Label
    Friend WithEvents TxtMemo As System.Windows.Forms.TextBox
    Friend WithEvents CmdSalva As System.Windows.Forms.Button
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
End Class
