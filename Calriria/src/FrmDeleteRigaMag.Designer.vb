<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeleteRigaMag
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDeleteRigaMag))
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.iQta1 = New DevComponents.Editors.IntegerInput
        Me.iQta2 = New DevComponents.Editors.IntegerInput
        Me.iQta3 = New DevComponents.Editors.IntegerInput
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtISBN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GrCarico = New System.Windows.Forms.GroupBox
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.cmdSeleziona = New DevComponents.DotNetBar.ButtonX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrCarico.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Location = New System.Drawing.Point(12, 11)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(37, 19)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "ISBN"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(235, 11)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(37, 20)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "Autore"
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Location = New System.Drawing.Point(12, 40)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(37, 20)
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "Titolo"
        '
        'LabelX7
        '
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Location = New System.Drawing.Point(254, 66)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(40, 20)
        Me.LabelX7.TabIndex = 11
        Me.LabelX7.Text = "Q.ta 1"
        '
        'iQta1
        '
        '
        '
        '
        Me.iQta1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta1.Location = New System.Drawing.Point(300, 66)
        Me.iQta1.MinValue = 0
        Me.iQta1.Name = "iQta1"
        Me.iQta1.Size = New System.Drawing.Size(40, 20)
        Me.iQta1.TabIndex = 3
        '
        'iQta2
        '
        '
        '
        '
        Me.iQta2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta2.Location = New System.Drawing.Point(389, 66)
        Me.iQta2.MinValue = 0
        Me.iQta2.Name = "iQta2"
        Me.iQta2.Size = New System.Drawing.Size(40, 20)
        Me.iQta2.TabIndex = 4
        '
        'iQta3
        '
        '
        '
        '
        Me.iQta3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta3.Location = New System.Drawing.Point(476, 66)
        Me.iQta3.MinValue = 0
        Me.iQta3.Name = "iQta3"
        Me.iQta3.Size = New System.Drawing.Size(40, 20)
        Me.iQta3.TabIndex = 5
        '
        'LabelX8
        '
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Navy
        Me.LabelX8.Location = New System.Drawing.Point(346, 66)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(37, 20)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "Q.ta 2"
        '
        'LabelX9
        '
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Navy
        Me.LabelX9.Location = New System.Drawing.Point(435, 66)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(35, 20)
        Me.LabelX9.TabIndex = 16
        Me.LabelX9.Text = "Q.ta 3"
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtAutore.ForeColor = System.Drawing.Color.Black
        Me.TxtAutore.Location = New System.Drawing.Point(278, 13)
        Me.TxtAutore.MaxLength = 50
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(238, 20)
        Me.TxtAutore.TabIndex = 17
        '
        'txtISBN
        '
        Me.txtISBN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txtISBN.Border.Class = "TextBoxBorder"
        Me.txtISBN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtISBN.DisabledBackColor = System.Drawing.Color.White
        Me.txtISBN.ForeColor = System.Drawing.Color.Black
        Me.txtISBN.Location = New System.Drawing.Point(72, 13)
        Me.txtISBN.MaxLength = 50
        Me.txtISBN.Name = "txtISBN"
        Me.txtISBN.ReadOnly = True
        Me.txtISBN.Size = New System.Drawing.Size(155, 20)
        Me.txtISBN.TabIndex = 1
        '
        'LabelX10
        '
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Navy
        Me.LabelX10.Location = New System.Drawing.Point(12, 66)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(46, 20)
        Me.LabelX10.TabIndex = 19
        Me.LabelX10.Text = "Editore"
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtEditore.ForeColor = System.Drawing.Color.Black
        Me.TxtEditore.Location = New System.Drawing.Point(72, 66)
        Me.TxtEditore.MaxLength = 50
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(176, 20)
        Me.TxtEditore.TabIndex = 20
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Black
        Me.TxtTitolo.Location = New System.Drawing.Point(72, 40)
        Me.TxtTitolo.MaxLength = 50
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(444, 20)
        Me.TxtTitolo.TabIndex = 21
        '
        'GrCarico
        '
        Me.GrCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrCarico.Controls.Add(Me.TxtTitolo)
        Me.GrCarico.Controls.Add(Me.TxtEditore)
        Me.GrCarico.Controls.Add(Me.LabelX10)
        Me.GrCarico.Controls.Add(Me.txtISBN)
        Me.GrCarico.Controls.Add(Me.TxtAutore)
        Me.GrCarico.Controls.Add(Me.LabelX9)
        Me.GrCarico.Controls.Add(Me.LabelX8)
        Me.GrCarico.Controls.Add(Me.iQta3)
        Me.GrCarico.Controls.Add(Me.iQta2)
        Me.GrCarico.Controls.Add(Me.iQta1)
        Me.GrCarico.Controls.Add(Me.LabelX7)
        Me.GrCarico.Controls.Add(Me.LabelX5)
        Me.GrCarico.Controls.Add(Me.LabelX3)
        Me.GrCarico.Controls.Add(Me.LabelX4)
        Me.GrCarico.Enabled = False
        Me.GrCarico.Location = New System.Drawing.Point(1, 61)
        Me.GrCarico.Name = "GrCarico"
        Me.GrCarico.Size = New System.Drawing.Size(526, 97)
        Me.GrCarico.TabIndex = 29
        Me.GrCarico.TabStop = False
        '
        'LblSalvataggio
        '
        '
        '
        '
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSalvataggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.Navy
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(1, 1)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(526, 54)
        Me.LblSalvataggio.TabIndex = 32
        Me.LblSalvataggio.Text = "DEFINIRE LE QUANTITA DA CANCELLARE "
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeleziona.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.HoverImage = CType(resources.GetObject("cmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.Location = New System.Drawing.Point(410, 164)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(117, 60)
        Me.cmdSeleziona.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSeleziona.TabIndex = 159
        Me.cmdSeleziona.Text = "CONFERMA"
        Me.cmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(1, 164)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(117, 60)
        Me.CmdEsci.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CmdEsci.TabIndex = 160
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmDeleteRigaMag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 226)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.LblSalvataggio)
        Me.Controls.Add(Me.GrCarico)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDeleteRigaMag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancella Riga Magazzino "
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrCarico.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta1 As DevComponents.Editors.IntegerInput
    Friend WithEvents iQta2 As DevComponents.Editors.IntegerInput
    Friend WithEvents iQta3 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtISBN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GrCarico As System.Windows.Forms.GroupBox
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSeleziona As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
