<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAllineaDB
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
        Me.LblStato = New System.Windows.Forms.Label()
        Me.CmdAllinea = New System.Windows.Forms.Button()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblStato
        '
        Me.LblStato.ForeColor = System.Drawing.Color.Navy
        Me.LblStato.Location = New System.Drawing.Point(12, 15)
        Me.LblStato.Name = "LblStato"
        Me.LblStato.Size = New System.Drawing.Size(380, 40)
        Me.LblStato.Text = "Allineamento archivio libri (codici CD PAR)"
        '
        'CmdAllinea
        '
        Me.CmdAllinea.Location = New System.Drawing.Point(212, 65)
        Me.CmdAllinea.Name = "CmdAllinea"
        Me.CmdAllinea.Size = New System.Drawing.Size(85, 28)
        Me.CmdAllinea.TabIndex = 0
        Me.CmdAllinea.Text = "Allinea"
        '
        'CmdEsci
        '
        Me.CmdEsci.Location = New System.Drawing.Point(307, 65)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(85, 28)
        Me.CmdEsci.TabIndex = 1
        Me.CmdEsci.Text = "Esci"
        '
        'FrmAllineaDB
        '
        Me.ClientSize = New System.Drawing.Size(404, 105)
        Me.Controls.Add(Me.LblStato)
        Me.Controls.Add(Me.CmdAllinea)
        Me.Controls.Add(Me.CmdEsci)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAllineaDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Allinea Database"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents LblStato As System.Windows.Forms.Label
    Friend WithEvents CmdAllinea As System.Windows.Forms.Button
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
End Class
