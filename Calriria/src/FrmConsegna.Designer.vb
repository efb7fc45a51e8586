<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConsegna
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConsegna))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextEdt = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextAutore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextIsbn = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtTotCaparra = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtInPrenotazione_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CkQta3 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ckQta2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkQta1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkInCassa = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblInPrenotazione = New System.Windows.Forms.Label
        Me.Dprezzo = New DevComponents.Editors.DoubleInput
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.iQta = New DevComponents.Editors.IntegerInput
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.Label11 = New System.Windows.Forms.Label
        Me.CmdDispone = New DevComponents.DotNetBar.ButtonX
        Me.GrINPrenotazioni = New System.Windows.Forms.GroupBox
        Me.TxtCli = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.IGridPrenotazioni = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY_PLACEHOLDER")
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrINPrenotazioni.SuspendLayout()
        CType(Me.IGridPrenotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TextEdt)
        Me.GroupBox1.Controls.Add(Me.TextAutore)
        Me.GroupBox1.Controls.Add(Me.TextIsbn)
        Me.GroupBox1.Controls.Add(Me.TextTitolo)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.LabelX14)
        Me.GroupBox1.Controls.Add(Me.LabelX15)
        Me.GroupBox1.Controls.Add(Me.LabelX16)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(841, 76)
        Me.GroupBox1.TabIndex = 145
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Del Libro"
        '
        'TextEdt
        '
        Me.TextEdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextEdt.Border.Class = "TextBoxBorder"
        Me.TextEdt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextEdt.ForeColor = System.Drawing.Color.Blue
        Me.TextEdt.Location = New System.Drawing.Point(563, 21)
        Me.TextEdt.MaxLength = 50
        Me.TextEdt.Name = "TextEdt"
        Me.TextEdt.ReadOnly = True
        Me.TextEdt.Size = New System.Drawing.Size(265, 22)
        Me.TextEdt.TabIndex = 24
        Me.TextEdt.TabStop = False
        '
        'TextAutore
        '
        Me.TextAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextAutore.Border.Class = "TextBoxBorder"
        Me.TextAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextAutore.ForeColor = System.Drawing.Color.Blue
        Me.TextAutore.Location = New System.Drawing.Point(275, 20)
        Me.TextAutore.MaxLength = 50
        Me.TextAutore.Name = "TextAutore"
        Me.TextAutore.ReadOnly = True
        Me.TextAutore.Size = New System.Drawing.Size(231, 22)
        Me.TextAutore.TabIndex = 23
        Me.TextAutore.TabStop = False
        '
        'TextIsbn
        '
        Me.TextIsbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextIsbn.Border.Class = "TextBoxBorder"
        Me.TextIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextIsbn.ForeColor = System.Drawing.Color.Blue
        Me.TextIsbn.Location = New System.Drawing.Point(74, 21)
        Me.TextIsbn.MaxLength = 50
        Me.TextIsbn.Name = "TextIsbn"
        Me.TextIsbn.ReadOnly = True
        Me.TextIsbn.Size = New System.Drawing.Size(152, 22)
        Me.TextIsbn.TabIndex = 22
        Me.TextIsbn.TabStop = False
        '
        'TextTitolo
        '
        Me.TextTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextTitolo.Border.Class = "TextBoxBorder"
        Me.TextTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextTitolo.ForeColor = System.Drawing.Color.Blue
        Me.TextTitolo.Location = New System.Drawing.Point(74, 46)
        Me.TextTitolo.MaxLength = 50
        Me.TextTitolo.Name = "TextTitolo"
        Me.TextTitolo.ReadOnly = True
        Me.TextTitolo.Size = New System.Drawing.Size(755, 22)
        Me.TextTitolo.TabIndex = 21
        Me.TextTitolo.TabStop = False
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(515, 23)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(46, 20)
        Me.LabelX1.TabIndex = 19
        Me.LabelX1.Text = "Editore"
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Navy
        Me.LabelX14.Location = New System.Drawing.Point(9, 46)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(37, 20)
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Titolo"
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.Navy
        Me.LabelX15.Location = New System.Drawing.Point(232, 21)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(37, 20)
        Me.LabelX15.TabIndex = 5
        Me.LabelX15.Text = "Autore"
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Navy
        Me.LabelX16.Location = New System.Drawing.Point(9, 21)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(37, 19)
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "ISBN"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TxtTotCaparra)
        Me.GroupBox2.Controls.Add(Me.TxtInPrenotazione_InCorso)
        Me.GroupBox2.Controls.Add(Me.CkQta3)
        Me.GroupBox2.Controls.Add(Me.ckQta2)
        Me.GroupBox2.Controls.Add(Me.CkQta1)
        Me.GroupBox2.Controls.Add(Me.CkInCassa)
        Me.GroupBox2.Controls.Add(Me.lblInPrenotazione)
        Me.GroupBox2.Controls.Add(Me.Dprezzo)
        Me.GroupBox2.Controls.Add(Me.LabelX13)
        Me.GroupBox2.Controls.Add(Me.iQta)
        Me.GroupBox2.Controls.Add(Me.LabelX12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(622, 91)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(227, 189)
        Me.GroupBox2.TabIndex = 146
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati Incasso e Consegna"
        '
        'TxtTotCaparra
        '
        Me.TxtTotCaparra.BackColor = System.Drawing.Color.LightGray
        '
        '
        '
        Me.TxtTotCaparra.Border.Class = "TextBoxBorder"
        Me.TxtTotCaparra.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTotCaparra.Enabled = False
        Me.TxtTotCaparra.FocusHighlightEnabled = True
        Me.TxtTotCaparra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotCaparra.ForeColor = System.Drawing.Color.Navy
        Me.TxtTotCaparra.HideSelection = False
        Me.TxtTotCaparra.Location = New System.Drawing.Point(148, 27)
        Me.TxtTotCaparra.Name = "TxtTotCaparra"
        Me.TxtTotCaparra.ReadOnly = True
        Me.TxtTotCaparra.Size = New System.Drawing.Size(71, 21)
        Me.TxtTotCaparra.TabIndex = 146
        Me.TxtTotCaparra.TabStop = False
        Me.TxtTotCaparra.Text = "0"
        Me.TxtTotCaparra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotCaparra.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTotCaparra.WatermarkText = " "
        '
        'TxtInPrenotazione_InCorso
        '
        Me.TxtInPrenotazione_InCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtInPrenotazione_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtInPrenotazione_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtInPrenotazione_InCorso.FocusHighlightEnabled = True
        Me.TxtInPrenotazione_InCorso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInPrenotazione_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtInPrenotazione_InCorso.HideSelection = False
        Me.TxtInPrenotazione_InCorso.Location = New System.Drawing.Point(177, 69)
        Me.TxtInPrenotazione_InCorso.Name = "TxtInPrenotazione_InCorso"
        Me.TxtInPrenotazione_InCorso.ReadOnly = True
        Me.TxtInPrenotazione_InCorso.Size = New System.Drawing.Size(39, 21)
        Me.TxtInPrenotazione_InCorso.TabIndex = 145
        Me.TxtInPrenotazione_InCorso.TabStop = False
        Me.TxtInPrenotazione_InCorso.Text = "0"
        Me.TxtInPrenotazione_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtInPrenotazione_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtInPrenotazione_InCorso.WatermarkText = " "
        '
        'CkQta3
        '
        '
        '
        '
        Me.CkQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta3.CheckBoxPosition = CType(3, DevComponents.DotNetBar.eCheckBoxPosition)
        Me.CkQta3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.CkQta3.Location = New System.Drawing.Point(74, 130)
        Me.CkQta3.Name = "CkQta3"
        Me.CkQta3.Size = New System.Drawing.Size(27, 23)
        Me.CkQta3.TabIndex = 144
        Me.CkQta3.Text = "3"
        Me.CkQta3.TextColor = System.Drawing.Color.Red
        '
        'ckQta2
        '
        '
        '
        '
        Me.ckQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckQta2.CheckBoxPosition = CType(3, DevComponents.DotNetBar.eCheckBoxPosition)
        Me.ckQta2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ckQta2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckQta2.Location = New System.Drawing.Point(41, 130)
        Me.ckQta2.Name = "ckQta2"
        Me.ckQta2.Size = New System.Drawing.Size(27, 23)
        Me.ckQta2.TabIndex = 143
        Me.ckQta2.Text = "2"
        Me.ckQta2.TextColor = System.Drawing.Color.Red
        '
        'CkQta1
        '
        '
        '
        '
        Me.CkQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta1.CheckBoxPosition = CType(3, DevComponents.DotNetBar.eCheckBoxPosition)
        Me.CkQta1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta1.Checked = True
        Me.CkQta1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkQta1.CheckValue = "Y"
        Me.CkQta1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.CkQta1.Location = New System.Drawing.Point(9, 130)
        Me.CkQta1.Name = "CkQta1"
        Me.CkQta1.Size = New System.Drawing.Size(26, 23)
        Me.CkQta1.TabIndex = 142
        Me.CkQta1.Text = "1"
        Me.CkQta1.TextColor = System.Drawing.Color.Navy
        '
        'CkInCassa
        '
        '
        '
        '
        Me.CkInCassa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkInCassa.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkInCassa.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkInCassa.Location = New System.Drawing.Point(9, 96)
        Me.CkInCassa.Name = "CkInCassa"
        Me.CkInCassa.Size = New System.Drawing.Size(212, 26)
        Me.CkInCassa.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkInCassa.TabIndex = 30
        Me.CkInCassa.Text = "Non incassare (Compreso in Caparra)"
        Me.CkInCassa.TextColor = System.Drawing.Color.Red
        '
        'lblInPrenotazione
        '
        Me.lblInPrenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblInPrenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInPrenotazione.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInPrenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblInPrenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInPrenotazione.Location = New System.Drawing.Point(9, 69)
        Me.lblInPrenotazione.Name = "lblInPrenotazione"
        Me.lblInPrenotazione.Size = New System.Drawing.Size(162, 21)
        Me.lblInPrenotazione.TabIndex = 140
        Me.lblInPrenotazione.Text = "in  Prenotazione o Ordinato"
        Me.lblInPrenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dprezzo
        '
        Me.Dprezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.Increment = 1
        Me.Dprezzo.Location = New System.Drawing.Point(148, 160)
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(71, 22)
        Me.Dprezzo.TabIndex = 2
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX13.ForeColor = System.Drawing.Color.Navy
        Me.LabelX13.Location = New System.Drawing.Point(87, 160)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(57, 20)
        Me.LabelX13.TabIndex = 9
        Me.LabelX13.Text = "P.zzo (€)"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iQta
        '
        Me.iQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iQta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta.Location = New System.Drawing.Point(148, 132)
        Me.iQta.MinValue = 0
        Me.iQta.Name = "iQta"
        Me.iQta.Size = New System.Drawing.Size(70, 22)
        Me.iQta.TabIndex = 1
        '
        'LabelX12
        '
        Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX12.ForeColor = System.Drawing.Color.Navy
        Me.LabelX12.Location = New System.Drawing.Point(115, 134)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(27, 20)
        Me.LabelX12.TabIndex = 11
        Me.LabelX12.Text = "Q.ta"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(9, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 21)
        Me.Label11.TabIndex = 131
        Me.Label11.Text = "Caparra Incassata €"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdDispone
        '
        Me.CmdDispone.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdDispone.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdDispone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDispone.HoverImage = CType(resources.GetObject("CmdDispone.HoverImage"), System.Drawing.Image)
        Me.CmdDispone.Image = CType(resources.GetObject("CmdDispone.Image"), System.Drawing.Image)
        Me.CmdDispone.Location = New System.Drawing.Point(732, 286)
        Me.CmdDispone.Name = "CmdDispone"
        Me.CmdDispone.Size = New System.Drawing.Size(117, 60)
        Me.CmdDispone.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CmdDispone.TabIndex = 147
        Me.CmdDispone.Text = "GESTISCI " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CONSEGNA"
        Me.CmdDispone.TextColor = System.Drawing.Color.Green
        '
        'GrINPrenotazioni
        '
        Me.GrINPrenotazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrINPrenotazioni.BackColor = System.Drawing.Color.Transparent
        Me.GrINPrenotazioni.Controls.Add(Me.TxtCli)
        Me.GrINPrenotazioni.Controls.Add(Me.IGridPrenotazioni)
        Me.GrINPrenotazioni.Controls.Add(Me.LabelX2)
        Me.GrINPrenotazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrINPrenotazioni.ForeColor = System.Drawing.Color.Navy
        Me.GrINPrenotazioni.Location = New System.Drawing.Point(8, 91)
        Me.GrINPrenotazioni.Name = "GrINPrenotazioni"
        Me.GrINPrenotazioni.Size = New System.Drawing.Size(611, 255)
        Me.GrINPrenotazioni.TabIndex = 147
        Me.GrINPrenotazioni.TabStop = False
        Me.GrINPrenotazioni.Text = "Elenco Prenotati"
        '
        'TxtCli
        '
        Me.TxtCli.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCli.Border.Class = "TextBoxBorder"
        Me.TxtCli.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCli.ForeColor = System.Drawing.Color.Black
        Me.TxtCli.Location = New System.Drawing.Point(111, 25)
        Me.TxtCli.MaxLength = 50
        Me.TxtCli.Name = "TxtCli"
        Me.TxtCli.Size = New System.Drawing.Size(494, 22)
        Me.TxtCli.TabIndex = 31
        Me.TxtCli.WatermarkText = "Inserisci il testo del Cliente da ricercare"
        '
        'IGridPrenotazioni
        '
        Me.IGridPrenotazioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridPrenotazioni.Appearance = CType(1, TenTec.Windows.iGridLib.iGControlPaintAppearance)
        Me.IGridPrenotazioni.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.IGridPrenotazioni.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridPrenotazioni.BorderColor = System.Drawing.Color.Gray
        Me.IGridPrenotazioni.BorderStyle = CType(2, TenTec.Windows.iGridLib.iGBorderStyle)
        Me.IGridPrenotazioni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridPrenotazioni.Header.Height = 21
        Me.IGridPrenotazioni.Location = New System.Drawing.Point(6, 51)
        Me.IGridPrenotazioni.Name = "IGridPrenotazioni"
        Me.IGridPrenotazioni.RowMode = True
        Me.IGridPrenotazioni.RowSelectionInCellMode = CType(1, TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes)
        Me.IGridPrenotazioni.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridPrenotazioni.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridPrenotazioni.Size = New System.Drawing.Size(599, 198)
        Me.IGridPrenotazioni.TabIndex = 30
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(9, 25)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(96, 20)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Denominazione"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(618, 286)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(108, 60)
        Me.CmdEsci.Style = CType(2, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CmdEsci.TabIndex = 148
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmConsegna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 354)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CmdDispone)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GrINPrenotazioni)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmConsegna"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consegna"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrINPrenotazioni.ResumeLayout(False)
        CType(Me.IGridPrenotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextEdt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtInPrenotazione_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CkQta3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckQta2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkQta1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkInCassa As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblInPrenotazione As System.Windows.Forms.Label
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GrINPrenotazioni As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCli As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IGridPrenotazioni As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtTotCaparra As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CmdDispone As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
