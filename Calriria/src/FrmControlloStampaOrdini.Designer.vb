<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmControlloStampaOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmControlloStampaOrdini))
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.Gr_OpzStampa = New System.Windows.Forms.GroupBox()
        Me.CKNo_OpzStampa = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkSi_OpzStampa = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GrEsportazioneFile = New System.Windows.Forms.GroupBox()
        Me.Ckno_OpzEsportaFile = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkSI_OpzEsportaFile = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelTuttiIRighi = New DevComponents.DotNetBar.LabelX()
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.Gr_OpzStampa.SuspendLayout()
        Me.GrEsportazioneFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(12, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(284, 41)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "LabelX1"
        Me.lblTitolo.WordWrap = True
        '
        'Gr_OpzStampa
        '
        Me.Gr_OpzStampa.Controls.Add(Me.CKNo_OpzStampa)
        Me.Gr_OpzStampa.Controls.Add(Me.CkSi_OpzStampa)
        Me.Gr_OpzStampa.Controls.Add(Me.LabelX1)
        Me.Gr_OpzStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gr_OpzStampa.ForeColor = System.Drawing.Color.Navy
        Me.Gr_OpzStampa.Location = New System.Drawing.Point(7, 56)
        Me.Gr_OpzStampa.Name = "Gr_OpzStampa"
        Me.Gr_OpzStampa.Size = New System.Drawing.Size(289, 77)
        Me.Gr_OpzStampa.TabIndex = 2
        Me.Gr_OpzStampa.TabStop = False
        Me.Gr_OpzStampa.Text = "Opzione di Stampa"
        '
        'CKNo_OpzStampa
        '
        '
        '
        '
        Me.CKNo_OpzStampa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CKNo_OpzStampa.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CKNo_OpzStampa.Checked = True
        Me.CKNo_OpzStampa.CheckSignSize = New System.Drawing.Size(16, 16)
        Me.CKNo_OpzStampa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CKNo_OpzStampa.CheckValue = "Y"
        Me.CKNo_OpzStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CKNo_OpzStampa.Location = New System.Drawing.Point(179, 48)
        Me.CKNo_OpzStampa.Name = "CKNo_OpzStampa"
        Me.CKNo_OpzStampa.Size = New System.Drawing.Size(86, 23)
        Me.CKNo_OpzStampa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CKNo_OpzStampa.TabIndex = 3
        Me.CKNo_OpzStampa.Text = "NO"
        Me.CKNo_OpzStampa.TextColor = System.Drawing.Color.Red
        '
        'CkSi_OpzStampa
        '
        '
        '
        '
        Me.CkSi_OpzStampa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSi_OpzStampa.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSi_OpzStampa.CheckSignSize = New System.Drawing.Size(16, 16)
        Me.CkSi_OpzStampa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSi_OpzStampa.Location = New System.Drawing.Point(27, 48)
        Me.CkSi_OpzStampa.Name = "CkSi_OpzStampa"
        Me.CkSi_OpzStampa.Size = New System.Drawing.Size(84, 23)
        Me.CkSi_OpzStampa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkSi_OpzStampa.TabIndex = 2
        Me.CkSi_OpzStampa.Text = "SI"
        Me.CkSi_OpzStampa.TextColor = System.Drawing.Color.DarkGreen
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX1.Location = New System.Drawing.Point(6, 21)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(277, 21)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Si intende Effettuare una stampa Definitiva "
        Me.LabelX1.WordWrap = True
        '
        'GrEsportazioneFile
        '
        Me.GrEsportazioneFile.Controls.Add(Me.Ckno_OpzEsportaFile)
        Me.GrEsportazioneFile.Controls.Add(Me.CkSI_OpzEsportaFile)
        Me.GrEsportazioneFile.Controls.Add(Me.LabelX2)
        Me.GrEsportazioneFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrEsportazioneFile.ForeColor = System.Drawing.Color.Navy
        Me.GrEsportazioneFile.Location = New System.Drawing.Point(7, 133)
        Me.GrEsportazioneFile.Name = "GrEsportazioneFile"
        Me.GrEsportazioneFile.Size = New System.Drawing.Size(289, 83)
        Me.GrEsportazioneFile.TabIndex = 3
        Me.GrEsportazioneFile.TabStop = False
        Me.GrEsportazioneFile.Text = "Opzione Esportazioni File"
        '
        'Ckno_OpzEsportaFile
        '
        '
        '
        '
        Me.Ckno_OpzEsportaFile.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ckno_OpzEsportaFile.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ckno_OpzEsportaFile.Checked = True
        Me.Ckno_OpzEsportaFile.CheckSignSize = New System.Drawing.Size(16, 16)
        Me.Ckno_OpzEsportaFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ckno_OpzEsportaFile.CheckValue = "Y"
        Me.Ckno_OpzEsportaFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ckno_OpzEsportaFile.Location = New System.Drawing.Point(179, 54)
        Me.Ckno_OpzEsportaFile.Name = "Ckno_OpzEsportaFile"
        Me.Ckno_OpzEsportaFile.Size = New System.Drawing.Size(86, 23)
        Me.Ckno_OpzEsportaFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ckno_OpzEsportaFile.TabIndex = 3
        Me.Ckno_OpzEsportaFile.Text = "NO"
        Me.Ckno_OpzEsportaFile.TextColor = System.Drawing.Color.Red
        '
        'CkSI_OpzEsportaFile
        '
        '
        '
        '
        Me.CkSI_OpzEsportaFile.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSI_OpzEsportaFile.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSI_OpzEsportaFile.CheckSignSize = New System.Drawing.Size(16, 16)
        Me.CkSI_OpzEsportaFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSI_OpzEsportaFile.Location = New System.Drawing.Point(27, 54)
        Me.CkSI_OpzEsportaFile.Name = "CkSI_OpzEsportaFile"
        Me.CkSI_OpzEsportaFile.Size = New System.Drawing.Size(84, 23)
        Me.CkSI_OpzEsportaFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkSI_OpzEsportaFile.TabIndex = 2
        Me.CkSI_OpzEsportaFile.Text = "SI"
        Me.CkSI_OpzEsportaFile.TextColor = System.Drawing.Color.DarkGreen
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(6, 21)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(277, 28)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "Si intende procedere all'esportazione del file oridini"
        Me.LabelX2.WordWrap = True
        '
        'LabelTuttiIRighi
        '
        '
        '
        '
        Me.LabelTuttiIRighi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelTuttiIRighi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTuttiIRighi.ForeColor = System.Drawing.Color.Red
        Me.LabelTuttiIRighi.Image = CType(resources.GetObject("LabelTuttiIRighi.Image"), System.Drawing.Image)
        Me.LabelTuttiIRighi.Location = New System.Drawing.Point(9, 222)
        Me.LabelTuttiIRighi.Name = "LabelTuttiIRighi"
        Me.LabelTuttiIRighi.Size = New System.Drawing.Size(286, 45)
        Me.LabelTuttiIRighi.TabIndex = 150
        Me.LabelTuttiIRighi.Text = "<b>Attenzione:</b>  Se si Seleziona SI, si tentera di effettuare l'esporatazione l" & _
            "addove è possibile"
        Me.LabelTuttiIRighi.Visible = False
        Me.LabelTuttiIRighi.WordWrap = True
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageTextSpacing = 5
        Me.cmdSalva.Location = New System.Drawing.Point(185, 273)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(110, 56)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdSalva.TabIndex = 151
        Me.cmdSalva.Text = "OK"
        Me.cmdSalva.TextColor = System.Drawing.Color.DarkGreen
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageTextSpacing = 5
        Me.CmdEsci.Location = New System.Drawing.Point(8, 273)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(110, 56)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 152
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.DarkRed
        '
        'FrmControlloStampaOrdini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.GrEsportazioneFile)
        Me.Controls.Add(Me.LabelTuttiIRighi)
        Me.Controls.Add(Me.Gr_OpzStampa)
        Me.Controls.Add(Me.lblTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmControlloStampaOrdini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opzioni Stampa"
        Me.Gr_OpzStampa.ResumeLayout(False)
        Me.GrEsportazioneFile.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Gr_OpzStampa As System.Windows.Forms.GroupBox
    Friend WithEvents CkSi_OpzStampa As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CKNo_OpzStampa As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ckno_OpzEsportaFile As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GrEsportazioneFile As System.Windows.Forms.GroupBox
    Friend WithEvents CkSI_OpzEsportaFile As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelTuttiIRighi As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
