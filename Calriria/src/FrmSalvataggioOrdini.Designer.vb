<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalvataggioOrdini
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSalvataggioOrdini))
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.imgAttendi = New System.Windows.Forms.PictureBox
        Me.Tstart = New System.Windows.Forms.Timer(Me.components)
        Me.LblMessaggio = New DevComponents.DotNetBar.LabelX
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LblSalvataggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(48, 12)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(474, 38)
        Me.LblSalvataggio.TabIndex = 5
        Me.LblSalvataggio.Text = "SALVATAGGIO IN CORSO ATTENDERE PREGO "
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'imgAttendi
        '
        Me.imgAttendi.BackColor = System.Drawing.Color.White
        Me.imgAttendi.Image = CType(resources.GetObject("imgAttendi.Image"), System.Drawing.Image)
        Me.imgAttendi.Location = New System.Drawing.Point(234, 74)
        Me.imgAttendi.Name = "imgAttendi"
        Me.imgAttendi.Size = New System.Drawing.Size(100, 79)
        Me.imgAttendi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgAttendi.TabIndex = 6
        Me.imgAttendi.TabStop = False
        '
        'Tstart
        '
        Me.Tstart.Interval = 1500
        '
        'LblMessaggio
        '
        Me.LblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LblMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessaggio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMessaggio.Location = New System.Drawing.Point(12, 205)
        Me.LblMessaggio.Name = "LblMessaggio"
        Me.LblMessaggio.Size = New System.Drawing.Size(531, 45)
        Me.LblMessaggio.TabIndex = 7
        Me.LblMessaggio.Text = "PREPARAZIONE SALVATAGGIO IN CORSO ATTENDERE ...."
        Me.LblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LblMessaggio.WordWrap = True
        '
        'FrmSalvataggioOrdini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BottomLeftCornerSize = 8
        Me.BottomRightCornerSize = 8
        Me.ClientSize = New System.Drawing.Size(555, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblMessaggio)
        Me.Controls.Add(Me.imgAttendi)
        Me.Controls.Add(Me.LblSalvataggio)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSalvataggioOrdini"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "S A L V A T A G G I O    I N  C O R S O"
        Me.TopLeftCornerSize = 8
        Me.TopRightCornerSize = 8
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents imgAttendi As System.Windows.Forms.PictureBox
    Friend WithEvents Tstart As System.Windows.Forms.Timer
    Friend WithEvents LblMessaggio As DevComponents.DotNetBar.LabelX
End Class
