<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSuperUser
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSuperUser))
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.cmdSeleziona = New System.Windows.Forms.Button()
        Me.TxtPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuspendLayout()
        '
        'CmdEsci
        '
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.ForeColor = System.Drawing.Color.Maroon
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEsci.Location = New System.Drawing.Point(3, 65)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(150, 50)
        Me.CmdEsci.TabIndex = 103
        Me.CmdEsci.Text = "Esci"
        Me.CmdEsci.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.BackColor = System.Drawing.Color.Transparent
        Me.cmdSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSeleziona.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSeleziona.Location = New System.Drawing.Point(289, 65)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(150, 50)
        Me.cmdSeleziona.TabIndex = 102
        Me.cmdSeleziona.Text = "Conferma"
        Me.cmdSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSeleziona.UseVisualStyleBackColor = False
        '
        'TxtPassword
        '
        '
        '
        '
        Me.TxtPassword.Border.Class = "TextBoxBorder"
        Me.TxtPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPassword.Location = New System.Drawing.Point(3, 13)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.PreventEnterBeep = True
        Me.TxtPassword.Size = New System.Drawing.Size(436, 20)
        Me.TxtPassword.TabIndex = 104
        '
        'FrmSuperUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSuperUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Super User"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
    Friend WithEvents cmdSeleziona As System.Windows.Forms.Button
    Friend WithEvents TxtPassword As DevComponents.DotNetBar.Controls.TextBoxX
End Class
