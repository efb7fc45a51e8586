<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAggiornaWeb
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAggiornaWeb))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.CmdScuole = New DevComponents.DotNetBar.ButtonX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.CmdArchivioLibri = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.Label_Messaggistica = New DevComponents.DotNetBar.LabelX()
        Me.CmdArchivioGruppiEditoriali = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.imgallarme = New System.Windows.Forms.PictureBox()
        Me.ProgressBar_Caricamento = New DevComponents.DotNetBar.Controls.ProgressBarX()
        CType(Me.imgallarme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(12, 48)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(422, 46)
        Me.LabelX1.TabIndex = 88
        Me.LabelX1.Text = "Importa L'archivio Scuole Aggiornato <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>N.B :</b> <font color=""#C0504D"">L'archiv" & _
            "io Scuole Attuale verrà Cancellato !!!!</font> "
        '
        'CmdScuole
        '
        Me.CmdScuole.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdScuole.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdScuole.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdScuole.HoverImage = CType(resources.GetObject("CmdScuole.HoverImage"), System.Drawing.Image)
        Me.CmdScuole.Image = CType(resources.GetObject("CmdScuole.Image"), System.Drawing.Image)
        Me.CmdScuole.Location = New System.Drawing.Point(445, 48)
        Me.CmdScuole.Name = "CmdScuole"
        Me.CmdScuole.Size = New System.Drawing.Size(125, 46)
        Me.CmdScuole.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdScuole.TabIndex = 89
        Me.CmdScuole.Text = "Archivio<br/> Scuole"
        Me.CmdScuole.TextColor = System.Drawing.Color.Navy
        Me.CmdScuole.Tooltip = "Clicca per Scaricare L'archivio Scuole"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(10, 100)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(563, 5)
        Me.Line1.TabIndex = 90
        Me.Line1.Text = "Line1"
        '
        'CmdArchivioLibri
        '
        Me.CmdArchivioLibri.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdArchivioLibri.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdArchivioLibri.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdArchivioLibri.HoverImage = CType(resources.GetObject("CmdArchivioLibri.HoverImage"), System.Drawing.Image)
        Me.CmdArchivioLibri.Image = CType(resources.GetObject("CmdArchivioLibri.Image"), System.Drawing.Image)
        Me.CmdArchivioLibri.Location = New System.Drawing.Point(445, 111)
        Me.CmdArchivioLibri.Name = "CmdArchivioLibri"
        Me.CmdArchivioLibri.Size = New System.Drawing.Size(125, 46)
        Me.CmdArchivioLibri.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdArchivioLibri.TabIndex = 92
        Me.CmdArchivioLibri.Text = "Archivio<br/> Libri"
        Me.CmdArchivioLibri.TextColor = System.Drawing.Color.Navy
        Me.CmdArchivioLibri.Tooltip = "Clicca per Scaricare L'archivio Scuole"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(10, 111)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(422, 46)
        Me.LabelX2.TabIndex = 91
        Me.LabelX2.Text = "Importa L'archivio Libri <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>N.B :</b> <font color=""#C0504D"">L'operazione potre" & _
            "bbe richiedere diversi minuti</font> "
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(445, 353)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(125, 46)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdEsci.TabIndex = 93
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'lblTitolo
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(1, 7)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(569, 26)
        Me.lblTitolo.TabIndex = 94
        Me.lblTitolo.Text = "Selezionare l'operazione desiderata"
        Me.lblTitolo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Timer_Avanzamento
        '
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(7, 269)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(563, 8)
        Me.Line2.TabIndex = 96
        Me.Line2.Text = "Line2"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(7, 163)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(563, 100)
        Me.LabelX3.TabIndex = 97
        Me.LabelX3.Text = resources.GetString("LabelX3.Text")
        '
        'Label_Messaggistica
        '
        Me.Label_Messaggistica.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Messaggistica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Messaggistica.Location = New System.Drawing.Point(33, 356)
        Me.Label_Messaggistica.Name = "Label_Messaggistica"
        Me.Label_Messaggistica.Size = New System.Drawing.Size(288, 43)
        Me.Label_Messaggistica.TabIndex = 100
        Me.Label_Messaggistica.Text = "Importa L'archivio Libri <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>N.B :</b> <font color=""#C0504D"">L'operazione potre" & _
            "bbe richiedere diversi minuti</font> "
        Me.Label_Messaggistica.Visible = False
        Me.Label_Messaggistica.WordWrap = True
        '
        'CmdArchivioGruppiEditoriali
        '
        Me.CmdArchivioGruppiEditoriali.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdArchivioGruppiEditoriali.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdArchivioGruppiEditoriali.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdArchivioGruppiEditoriali.HoverImage = CType(resources.GetObject("CmdArchivioGruppiEditoriali.HoverImage"), System.Drawing.Image)
        Me.CmdArchivioGruppiEditoriali.Image = CType(resources.GetObject("CmdArchivioGruppiEditoriali.Image"), System.Drawing.Image)
        Me.CmdArchivioGruppiEditoriali.Location = New System.Drawing.Point(445, 283)
        Me.CmdArchivioGruppiEditoriali.Name = "CmdArchivioGruppiEditoriali"
        Me.CmdArchivioGruppiEditoriali.Size = New System.Drawing.Size(125, 46)
        Me.CmdArchivioGruppiEditoriali.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdArchivioGruppiEditoriali.TabIndex = 101
        Me.CmdArchivioGruppiEditoriali.Text = " Gruppi Editoriali"
        Me.CmdArchivioGruppiEditoriali.TextColor = System.Drawing.Color.Navy
        Me.CmdArchivioGruppiEditoriali.Tooltip = "Clicca per Scaricare L'archivio Scuole"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Image = CType(resources.GetObject("LabelX4.Image"), System.Drawing.Image)
        Me.LabelX4.Location = New System.Drawing.Point(10, 283)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(419, 46)
        Me.LabelX4.TabIndex = 102
        Me.LabelX4.Text = "Importa L'archivio Gruppi Editoriali<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>N.B :</b> <font color=""#C0504D"">L'operazion" & _
            "e richiederà pochi secondi</font> "
        '
        'imgallarme
        '
        Me.imgallarme.Image = CType(resources.GetObject("imgallarme.Image"), System.Drawing.Image)
        Me.imgallarme.Location = New System.Drawing.Point(1, 356)
        Me.imgallarme.Name = "imgallarme"
        Me.imgallarme.Size = New System.Drawing.Size(26, 25)
        Me.imgallarme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgallarme.TabIndex = 151
        Me.imgallarme.TabStop = False
        Me.imgallarme.Visible = False
        '
        'ProgressBar_Caricamento
        '
        Me.ProgressBar_Caricamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar_Caricamento.BackColor = System.Drawing.Color.White
        Me.ProgressBar_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBar_Caricamento.ChunkColor = System.Drawing.Color.Green
        Me.ProgressBar_Caricamento.ChunkColor2 = System.Drawing.Color.Green
        Me.ProgressBar_Caricamento.Font = New System.Drawing.Font("Times New Roman", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar_Caricamento.ForeColor = System.Drawing.Color.Navy
        Me.ProgressBar_Caricamento.Location = New System.Drawing.Point(327, 353)
        Me.ProgressBar_Caricamento.Name = "ProgressBar_Caricamento"
        Me.ProgressBar_Caricamento.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Me.ProgressBar_Caricamento.Size = New System.Drawing.Size(113, 46)
        Me.ProgressBar_Caricamento.Step = 20
        Me.ProgressBar_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ProgressBar_Caricamento.TabIndex = 243
        Me.ProgressBar_Caricamento.Text = "Caricamento in corso ... "
        Me.ProgressBar_Caricamento.TextVisible = True
        Me.ProgressBar_Caricamento.Value = 50
        Me.ProgressBar_Caricamento.Visible = False
        '
        'FrmAggiornaWeb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBar_Caricamento)
        Me.Controls.Add(Me.imgallarme)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.CmdArchivioGruppiEditoriali)
        Me.Controls.Add(Me.Label_Messaggistica)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.CmdArchivioLibri)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.CmdScuole)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAggiornaWeb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aggiorna Archivi"
        CType(Me.imgallarme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdScuole As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CmdArchivioLibri As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Messaggistica As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdArchivioGruppiEditoriali As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents imgallarme As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar_Caricamento As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
