<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalvaAdozioni
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalvaAdozioni))
        Me.LblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.imgAttendi = New System.Windows.Forms.PictureBox
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.Tstart = New System.Windows.Forms.Timer(Me.components)
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblMessaggio
        '
        Me.LblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LblMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessaggio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMessaggio.Location = New System.Drawing.Point(12, 196)
        Me.LblMessaggio.Name = "LblMessaggio"
        Me.LblMessaggio.Size = New System.Drawing.Size(527, 54)
        Me.LblMessaggio.TabIndex = 9
        Me.LblMessaggio.Text = "PREPARAZIONE SALVATAGGIO IN CORSO ATTENDERE ...."
        Me.LblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LblMessaggio.WordWrap = True
        '
        'imgAttendi
        '
        Me.imgAttendi.Image = CType(resources.GetObject("imgAttendi.Image"), System.Drawing.Image)
        Me.imgAttendi.Location = New System.Drawing.Point(224, 94)
        Me.imgAttendi.Name = "imgAttendi"
        Me.imgAttendi.Size = New System.Drawing.Size(100, 79)
        Me.imgAttendi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgAttendi.TabIndex = 8
        Me.imgAttendi.TabStop = False
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LblSalvataggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(33, 29)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(474, 38)
        Me.LblSalvataggio.TabIndex = 7
        Me.LblSalvataggio.Text = "SALVATAGGIO IN CORSO ATTENDERE PREGO "
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Tstart
        '
        Me.Tstart.Interval = 1500
        '
        'FrmSalvaAdozioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(551, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblMessaggio)
        Me.Controls.Add(Me.imgAttendi)
        Me.Controls.Add(Me.LblSalvataggio)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSalvaAdozioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salvataggio adozioni"
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents imgAttendi As System.Windows.Forms.PictureBox
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents Tstart As System.Windows.Forms.Timer
End Class
