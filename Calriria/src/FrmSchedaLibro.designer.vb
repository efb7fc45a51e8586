Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HighlighterFocus = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtMateria = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.iEdizione = New DevComponents.Editors.IntegerInput()
        Me.IPg1 = New DevComponents.Editors.IntegerInput()
        Me.iPg2 = New DevComponents.Editors.IntegerInput()
        Me.txtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTipoScuola = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtCollana = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ITotaleGiacenza = New DevComponents.Editors.IntegerInput()
        Me.TxtOrdiniPren_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtOrdiniRiassortimento_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTOTOrdni_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtPrenotazioni_InCorsoTOT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtOrdinato_incorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtInPrenotazione_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtricevuto_inCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtconsegnato_incorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtListCatal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTotaliInCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtPersonaliInCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtProInCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtComuneInCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTotaliInCorso_Prec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtPersonaliInCorso_AnnoPrec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtProInCorso_AnnoPrec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtComuneInCorso_annoPrec = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX15 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX26 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX27 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX31 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX33 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX37 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX17 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX23 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX30 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX35 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX36 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX16 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GI_incorso_Usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GI_incorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GI_incorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GI_incorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Carico_InCorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Carico_InCorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Carico_InCorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Carico_InCorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Mag_Reso_InCorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Mag_Reso_InCorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Mag_Reso_InCorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Mag_Reso_InCorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Venduto_Tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Venduto_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Venduto_usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_Venduto_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX46 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX47 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX48 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX49 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX50 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX51 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX52 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX53 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX54 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX55 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX56 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX57 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX58 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX59 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX60 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX61 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX62 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX63 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX64 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX65 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX66 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX67 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX68 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX69 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX70 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX71 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX72 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX73 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX74 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX75 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX76 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX77 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX78 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX79 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX80 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX81 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX82 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX83 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX84 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX85 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtEsaurito = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.DPrezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Cl5 = New System.Windows.Forms.CheckBox()
        Me.Cl4 = New System.Windows.Forms.CheckBox()
        Me.Cl3 = New System.Windows.Forms.CheckBox()
        Me.Cl2 = New System.Windows.Forms.CheckBox()
        Me.Cl1 = New System.Windows.Forms.CheckBox()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblDataDDT = New DevComponents.DotNetBar.LabelX()
        Me.lblNDDT = New DevComponents.DotNetBar.LabelX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblRiassortimento = New System.Windows.Forms.Label()
        Me.lblOrdiniDaPren = New System.Windows.Forms.Label()
        Me.LblConsegnato_Prenotazione = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblRicevuto_Prenotazione = New System.Windows.Forms.Label()
        Me.lblPrenotazione_Ordinato = New System.Windows.Forms.Label()
        Me.lblInPrenotazione = New System.Windows.Forms.Label()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.lblPersonali = New System.Windows.Forms.Label()
        Me.LblProvincia = New System.Windows.Forms.Label()
        Me.lblComune = New System.Windows.Forms.Label()
        Me.lblAnnoInCorso = New System.Windows.Forms.Label()
        Me.AnnoPrePRe1 = New System.Windows.Forms.Label()
        Me.AnnoPre1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AnnoPre2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblReso = New System.Windows.Forms.Label()
        Me.lblGiacenzaIniziale = New System.Windows.Forms.Label()
        Me.lblCarico = New System.Windows.Forms.Label()
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.ImgLink = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.iEdizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iPg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'HighlighterFocus
        '
        Me.HighlighterFocus.LicenseKey = "YOUR-LICENSE-KEY"
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.White
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.FocusHighlightEnabled = True
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.ForeColor = System.Drawing.Color.Navy
        Me.TxtAutore.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtAutore, True)
        Me.TxtAutore.Location = New System.Drawing.Point(98, 9)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(193, 22)
        Me.TxtAutore.TabIndex = 0
        Me.TxtAutore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtAutore.WatermarkText = " "
        '
        'TxtMateria
        '
        Me.TxtMateria.BackColor = System.Drawing.Color.White
        Me.TxtMateria.Border.Class = "TextBoxBorder"
        Me.TxtMateria.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtMateria.FocusHighlightEnabled = True
        Me.TxtMateria.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMateria.ForeColor = System.Drawing.Color.Navy
        Me.TxtMateria.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtMateria, True)
        Me.TxtMateria.Location = New System.Drawing.Point(98, 38)
        Me.TxtMateria.Name = "TxtMateria"
        Me.TxtMateria.ReadOnly = True
        Me.TxtMateria.Size = New System.Drawing.Size(193, 22)
        Me.TxtMateria.TabIndex = 8
        Me.TxtMateria.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtMateria.WatermarkText = " "
        '
        'iEdizione
        '
        Me.iEdizione.BackColor = System.Drawing.Color.White
        Me.iEdizione.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iEdizione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iEdizione.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iEdizione.DisabledBackColor = System.Drawing.Color.White
        Me.iEdizione.DisabledForeColor = System.Drawing.Color.Navy
        Me.iEdizione.Enabled = False
        Me.iEdizione.FocusHighlightEnabled = True
        Me.iEdizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iEdizione.ForeColor = System.Drawing.Color.Navy
        Me.HighlighterFocus.SetHighlightOnFocus(Me.iEdizione, True)
        Me.iEdizione.Location = New System.Drawing.Point(653, 38)
        Me.iEdizione.Name = "iEdizione"
        Me.iEdizione.Size = New System.Drawing.Size(45, 22)
        Me.iEdizione.TabIndex = 12
        Me.iEdizione.WatermarkText = " "
        '
        'IPg1
        '
        Me.IPg1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.IPg1.BackColor = System.Drawing.Color.White
        Me.IPg1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IPg1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.IPg1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IPg1.DisabledBackColor = System.Drawing.Color.White
        Me.IPg1.DisabledForeColor = System.Drawing.Color.Navy
        Me.IPg1.Enabled = False
        Me.IPg1.FocusHighlightEnabled = True
        Me.IPg1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPg1.ForeColor = System.Drawing.Color.Navy
        Me.HighlighterFocus.SetHighlightOnFocus(Me.IPg1, True)
        Me.IPg1.Location = New System.Drawing.Point(754, 39)
        Me.IPg1.Name = "IPg1"
        Me.IPg1.Size = New System.Drawing.Size(38, 22)
        Me.IPg1.TabIndex = 14
        Me.IPg1.WatermarkText = " "
        '
        'iPg2
        '
        Me.iPg2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.iPg2.BackColor = System.Drawing.Color.White
        Me.iPg2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iPg2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iPg2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iPg2.DisabledBackColor = System.Drawing.Color.White
        Me.iPg2.DisabledForeColor = System.Drawing.Color.Navy
        Me.iPg2.Enabled = False
        Me.iPg2.FocusHighlightEnabled = True
        Me.iPg2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iPg2.ForeColor = System.Drawing.Color.Navy
        Me.HighlighterFocus.SetHighlightOnFocus(Me.iPg2, True)
        Me.iPg2.Location = New System.Drawing.Point(797, 39)
        Me.iPg2.Name = "iPg2"
        Me.iPg2.Size = New System.Drawing.Size(37, 22)
        Me.iPg2.TabIndex = 15
        Me.iPg2.WatermarkText = " "
        '
        'txtIsbn
        '
        Me.txtIsbn.BackColor = System.Drawing.Color.White
        Me.txtIsbn.Border.Class = "TextBoxBorder"
        Me.txtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIsbn.FocusHighlightEnabled = True
        Me.txtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsbn.ForeColor = System.Drawing.Color.Navy
        Me.txtIsbn.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.txtIsbn, True)
        Me.txtIsbn.Location = New System.Drawing.Point(98, 75)
        Me.txtIsbn.Name = "txtIsbn"
        Me.txtIsbn.ReadOnly = True
        Me.txtIsbn.Size = New System.Drawing.Size(193, 22)
        Me.txtIsbn.TabIndex = 17
        Me.txtIsbn.WatermarkColor = System.Drawing.Color.Gray
        Me.txtIsbn.WatermarkText = " "
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.White
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.FocusHighlightEnabled = True
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Navy
        Me.TxtTitolo.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtTitolo, True)
        Me.TxtTitolo.Location = New System.Drawing.Point(347, 10)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(251, 22)
        Me.TxtTitolo.TabIndex = 25
        Me.TxtTitolo.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTitolo.WatermarkText = " "
        '
        'TxtTipoScuola
        '
        Me.TxtTipoScuola.BackColor = System.Drawing.Color.White
        Me.TxtTipoScuola.Border.Class = "TextBoxBorder"
        Me.TxtTipoScuola.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTipoScuola.FocusHighlightEnabled = True
        Me.TxtTipoScuola.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipoScuola.ForeColor = System.Drawing.Color.Navy
        Me.TxtTipoScuola.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtTipoScuola, True)
        Me.TxtTipoScuola.Location = New System.Drawing.Point(368, 75)
        Me.TxtTipoScuola.Name = "TxtTipoScuola"
        Me.TxtTipoScuola.ReadOnly = True
        Me.TxtTipoScuola.Size = New System.Drawing.Size(121, 22)
        Me.TxtTipoScuola.TabIndex = 26
        Me.TxtTipoScuola.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTipoScuola.WatermarkText = " "
        '
        'TxtCollana
        '
        Me.TxtCollana.BackColor = System.Drawing.Color.White
        Me.TxtCollana.Border.Class = "TextBoxBorder"
        Me.TxtCollana.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCollana.FocusHighlightEnabled = True
        Me.TxtCollana.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCollana.ForeColor = System.Drawing.Color.Navy
        Me.TxtCollana.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtCollana, True)
        Me.TxtCollana.Location = New System.Drawing.Point(347, 40)
        Me.TxtCollana.Name = "TxtCollana"
        Me.TxtCollana.ReadOnly = True
        Me.TxtCollana.Size = New System.Drawing.Size(251, 22)
        Me.TxtCollana.TabIndex = 27
        Me.TxtCollana.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtCollana.WatermarkText = " "
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.White
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.FocusHighlightEnabled = True
        Me.TxtEditore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEditore.ForeColor = System.Drawing.Color.Navy
        Me.TxtEditore.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtEditore, True)
        Me.TxtEditore.Location = New System.Drawing.Point(652, 10)
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(182, 22)
        Me.TxtEditore.TabIndex = 28
        Me.TxtEditore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtEditore.WatermarkText = " "
        '
        'ITotaleGiacenza
        '
        Me.ITotaleGiacenza.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ITotaleGiacenza.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.ITotaleGiacenza.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ITotaleGiacenza.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ITotaleGiacenza.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ITotaleGiacenza.DisabledBackColor = System.Drawing.Color.White
        Me.ITotaleGiacenza.DisabledForeColor = System.Drawing.Color.Navy
        Me.ITotaleGiacenza.Enabled = False
        Me.ITotaleGiacenza.FocusHighlightEnabled = True
        Me.ITotaleGiacenza.ForeColor = System.Drawing.Color.Navy
        Me.HighlighterFocus.SetHighlightOnFocus(Me.ITotaleGiacenza, True)
        Me.ITotaleGiacenza.Location = New System.Drawing.Point(754, 103)
        Me.ITotaleGiacenza.Name = "ITotaleGiacenza"
        Me.ITotaleGiacenza.Size = New System.Drawing.Size(80, 22)
        Me.ITotaleGiacenza.TabIndex = 32
        Me.ITotaleGiacenza.WatermarkText = " "
        '
        'TxtOrdiniPren_InCorso
        '
        Me.TxtOrdiniPren_InCorso.BackColor = System.Drawing.Color.White
        Me.TxtOrdiniPren_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdiniPren_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdiniPren_InCorso.FocusHighlightEnabled = True
        Me.TxtOrdiniPren_InCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdiniPren_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdiniPren_InCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtOrdiniPren_InCorso, True)
        Me.TxtOrdiniPren_InCorso.Location = New System.Drawing.Point(189, 58)
        Me.TxtOrdiniPren_InCorso.Name = "TxtOrdiniPren_InCorso"
        Me.TxtOrdiniPren_InCorso.ReadOnly = True
        Me.TxtOrdiniPren_InCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtOrdiniPren_InCorso.TabIndex = 49
        Me.TxtOrdiniPren_InCorso.Text = "0"
        Me.TxtOrdiniPren_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdiniPren_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdiniPren_InCorso.WatermarkText = " "
        '
        'TxtOrdiniRiassortimento_InCorso
        '
        Me.TxtOrdiniRiassortimento_InCorso.BackColor = System.Drawing.Color.White
        Me.TxtOrdiniRiassortimento_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdiniRiassortimento_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdiniRiassortimento_InCorso.FocusHighlightEnabled = True
        Me.TxtOrdiniRiassortimento_InCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdiniRiassortimento_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdiniRiassortimento_InCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtOrdiniRiassortimento_InCorso, True)
        Me.TxtOrdiniRiassortimento_InCorso.Location = New System.Drawing.Point(189, 82)
        Me.TxtOrdiniRiassortimento_InCorso.Name = "TxtOrdiniRiassortimento_InCorso"
        Me.TxtOrdiniRiassortimento_InCorso.ReadOnly = True
        Me.TxtOrdiniRiassortimento_InCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtOrdiniRiassortimento_InCorso.TabIndex = 55
        Me.TxtOrdiniRiassortimento_InCorso.Text = "0"
        Me.TxtOrdiniRiassortimento_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdiniRiassortimento_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdiniRiassortimento_InCorso.WatermarkText = " "
        '
        'TxtTOTOrdni_InCorso
        '
        Me.TxtTOTOrdni_InCorso.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TxtTOTOrdni_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtTOTOrdni_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTOTOrdni_InCorso.FocusHighlightEnabled = True
        Me.TxtTOTOrdni_InCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTOrdni_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtTOTOrdni_InCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtTOTOrdni_InCorso, True)
        Me.TxtTOTOrdni_InCorso.Location = New System.Drawing.Point(189, 132)
        Me.TxtTOTOrdni_InCorso.Name = "TxtTOTOrdni_InCorso"
        Me.TxtTOTOrdni_InCorso.ReadOnly = True
        Me.TxtTOTOrdni_InCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtTOTOrdni_InCorso.TabIndex = 59
        Me.TxtTOTOrdni_InCorso.Text = "0"
        Me.TxtTOTOrdni_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTOTOrdni_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTOTOrdni_InCorso.WatermarkText = " "
        '
        'TxtPrenotazioni_InCorsoTOT
        '
        Me.TxtPrenotazioni_InCorsoTOT.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TxtPrenotazioni_InCorsoTOT.Border.Class = "TextBoxBorder"
        Me.TxtPrenotazioni_InCorsoTOT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPrenotazioni_InCorsoTOT.FocusHighlightEnabled = True
        Me.TxtPrenotazioni_InCorsoTOT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrenotazioni_InCorsoTOT.ForeColor = System.Drawing.Color.Navy
        Me.TxtPrenotazioni_InCorsoTOT.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtPrenotazioni_InCorsoTOT, True)
        Me.TxtPrenotazioni_InCorsoTOT.Location = New System.Drawing.Point(153, 158)
        Me.TxtPrenotazioni_InCorsoTOT.Name = "TxtPrenotazioni_InCorsoTOT"
        Me.TxtPrenotazioni_InCorsoTOT.ReadOnly = True
        Me.TxtPrenotazioni_InCorsoTOT.Size = New System.Drawing.Size(73, 22)
        Me.TxtPrenotazioni_InCorsoTOT.TabIndex = 74
        Me.TxtPrenotazioni_InCorsoTOT.Text = "0"
        Me.TxtPrenotazioni_InCorsoTOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPrenotazioni_InCorsoTOT.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtPrenotazioni_InCorsoTOT.WatermarkText = " "
        '
        'TxtOrdinato_incorso
        '
        Me.TxtOrdinato_incorso.BackColor = System.Drawing.Color.White
        Me.TxtOrdinato_incorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdinato_incorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdinato_incorso.FocusHighlightEnabled = True
        Me.TxtOrdinato_incorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdinato_incorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdinato_incorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtOrdinato_incorso, True)
        Me.TxtOrdinato_incorso.Location = New System.Drawing.Point(153, 82)
        Me.TxtOrdinato_incorso.Name = "TxtOrdinato_incorso"
        Me.TxtOrdinato_incorso.ReadOnly = True
        Me.TxtOrdinato_incorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtOrdinato_incorso.TabIndex = 70
        Me.TxtOrdinato_incorso.Text = "0"
        Me.TxtOrdinato_incorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdinato_incorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdinato_incorso.WatermarkText = " "
        '
        'TxtInPrenotazione_InCorso
        '
        Me.TxtInPrenotazione_InCorso.BackColor = System.Drawing.Color.White
        Me.TxtInPrenotazione_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtInPrenotazione_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtInPrenotazione_InCorso.FocusHighlightEnabled = True
        Me.TxtInPrenotazione_InCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInPrenotazione_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtInPrenotazione_InCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtInPrenotazione_InCorso, True)
        Me.TxtInPrenotazione_InCorso.Location = New System.Drawing.Point(153, 58)
        Me.TxtInPrenotazione_InCorso.Name = "TxtInPrenotazione_InCorso"
        Me.TxtInPrenotazione_InCorso.ReadOnly = True
        Me.TxtInPrenotazione_InCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtInPrenotazione_InCorso.TabIndex = 64
        Me.TxtInPrenotazione_InCorso.Text = "0"
        Me.TxtInPrenotazione_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtInPrenotazione_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtInPrenotazione_InCorso.WatermarkText = " "
        '
        'txtricevuto_inCorso
        '
        Me.txtricevuto_inCorso.BackColor = System.Drawing.Color.White
        Me.txtricevuto_inCorso.Border.Class = "TextBoxBorder"
        Me.txtricevuto_inCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtricevuto_inCorso.FocusHighlightEnabled = True
        Me.txtricevuto_inCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtricevuto_inCorso.ForeColor = System.Drawing.Color.Navy
        Me.txtricevuto_inCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.txtricevuto_inCorso, True)
        Me.txtricevuto_inCorso.Location = New System.Drawing.Point(153, 108)
        Me.txtricevuto_inCorso.Name = "txtricevuto_inCorso"
        Me.txtricevuto_inCorso.ReadOnly = True
        Me.txtricevuto_inCorso.Size = New System.Drawing.Size(73, 22)
        Me.txtricevuto_inCorso.TabIndex = 78
        Me.txtricevuto_inCorso.Text = "0"
        Me.txtricevuto_inCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtricevuto_inCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.txtricevuto_inCorso.WatermarkText = " "
        '
        'txtconsegnato_incorso
        '
        Me.txtconsegnato_incorso.BackColor = System.Drawing.Color.White
        Me.txtconsegnato_incorso.Border.Class = "TextBoxBorder"
        Me.txtconsegnato_incorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtconsegnato_incorso.FocusHighlightEnabled = True
        Me.txtconsegnato_incorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconsegnato_incorso.ForeColor = System.Drawing.Color.Navy
        Me.txtconsegnato_incorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.txtconsegnato_incorso, True)
        Me.txtconsegnato_incorso.Location = New System.Drawing.Point(153, 132)
        Me.txtconsegnato_incorso.Name = "txtconsegnato_incorso"
        Me.txtconsegnato_incorso.ReadOnly = True
        Me.txtconsegnato_incorso.Size = New System.Drawing.Size(73, 22)
        Me.txtconsegnato_incorso.TabIndex = 85
        Me.txtconsegnato_incorso.Text = "0"
        Me.txtconsegnato_incorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtconsegnato_incorso.WatermarkColor = System.Drawing.Color.Gray
        Me.txtconsegnato_incorso.WatermarkText = " "
        '
        'TxtListCatal
        '
        Me.TxtListCatal.BackColor = System.Drawing.Color.White
        Me.TxtListCatal.Border.Class = "TextBoxBorder"
        Me.TxtListCatal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtListCatal.FocusHighlightEnabled = True
        Me.TxtListCatal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtListCatal.ForeColor = System.Drawing.Color.Navy
        Me.TxtListCatal.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtListCatal, True)
        Me.TxtListCatal.Location = New System.Drawing.Point(368, 104)
        Me.TxtListCatal.Name = "TxtListCatal"
        Me.TxtListCatal.ReadOnly = True
        Me.TxtListCatal.Size = New System.Drawing.Size(121, 22)
        Me.TxtListCatal.TabIndex = 36
        Me.TxtListCatal.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtListCatal.WatermarkText = " "
        '
        'TextBoxX8
        '
        Me.TextBoxX8.BackColor = System.Drawing.Color.White
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX8.FocusHighlightEnabled = True
        Me.TextBoxX8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX8.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX8.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX8, True)
        Me.TextBoxX8.Location = New System.Drawing.Point(322, 58)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX8.TabIndex = 69
        Me.TextBoxX8.Text = "0"
        Me.TextBoxX8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX8.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX8.WatermarkText = " "
        '
        'TxtTotaliInCorso
        '
        Me.TxtTotaliInCorso.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TxtTotaliInCorso.Border.Class = "TextBoxBorder"
        Me.TxtTotaliInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTotaliInCorso.FocusHighlightEnabled = True
        Me.TxtTotaliInCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotaliInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtTotaliInCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtTotaliInCorso, True)
        Me.TxtTotaliInCorso.Location = New System.Drawing.Point(154, 132)
        Me.TxtTotaliInCorso.Name = "TxtTotaliInCorso"
        Me.TxtTotaliInCorso.ReadOnly = True
        Me.TxtTotaliInCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtTotaliInCorso.TabIndex = 73
        Me.TxtTotaliInCorso.Text = "0"
        Me.TxtTotaliInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTotaliInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTotaliInCorso.WatermarkText = " "
        '
        'TextBoxX7
        '
        Me.TextBoxX7.BackColor = System.Drawing.Color.White
        Me.TextBoxX7.Border.Class = "TextBoxBorder"
        Me.TextBoxX7.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX7.FocusHighlightEnabled = True
        Me.TextBoxX7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX7.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX7.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX7, True)
        Me.TextBoxX7.Location = New System.Drawing.Point(322, 82)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.ReadOnly = True
        Me.TextBoxX7.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX7.TabIndex = 68
        Me.TextBoxX7.Text = "0"
        Me.TextBoxX7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX7.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX7.WatermarkText = " "
        '
        'TxtPersonaliInCorso
        '
        Me.TxtPersonaliInCorso.BackColor = System.Drawing.Color.White
        Me.TxtPersonaliInCorso.Border.Class = "TextBoxBorder"
        Me.TxtPersonaliInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPersonaliInCorso.FocusHighlightEnabled = True
        Me.TxtPersonaliInCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPersonaliInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtPersonaliInCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtPersonaliInCorso, True)
        Me.TxtPersonaliInCorso.Location = New System.Drawing.Point(154, 107)
        Me.TxtPersonaliInCorso.Name = "TxtPersonaliInCorso"
        Me.TxtPersonaliInCorso.ReadOnly = True
        Me.TxtPersonaliInCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtPersonaliInCorso.TabIndex = 72
        Me.TxtPersonaliInCorso.Text = "0"
        Me.TxtPersonaliInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPersonaliInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtPersonaliInCorso.WatermarkText = " "
        '
        'TextBoxX6
        '
        Me.TextBoxX6.BackColor = System.Drawing.Color.White
        Me.TextBoxX6.Border.Class = "TextBoxBorder"
        Me.TextBoxX6.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX6.FocusHighlightEnabled = True
        Me.TextBoxX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX6.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX6.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX6, True)
        Me.TextBoxX6.Location = New System.Drawing.Point(322, 107)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.ReadOnly = True
        Me.TextBoxX6.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX6.TabIndex = 67
        Me.TextBoxX6.Text = "0"
        Me.TextBoxX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX6.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX6.WatermarkText = " "
        '
        'TxtProInCorso
        '
        Me.TxtProInCorso.BackColor = System.Drawing.Color.White
        Me.TxtProInCorso.Border.Class = "TextBoxBorder"
        Me.TxtProInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtProInCorso.FocusHighlightEnabled = True
        Me.TxtProInCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtProInCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtProInCorso, True)
        Me.TxtProInCorso.Location = New System.Drawing.Point(154, 82)
        Me.TxtProInCorso.Name = "TxtProInCorso"
        Me.TxtProInCorso.ReadOnly = True
        Me.TxtProInCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtProInCorso.TabIndex = 71
        Me.TxtProInCorso.Text = "0"
        Me.TxtProInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtProInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtProInCorso.WatermarkText = " "
        '
        'TextBoxX5
        '
        Me.TextBoxX5.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TextBoxX5.Border.Class = "TextBoxBorder"
        Me.TextBoxX5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX5.FocusHighlightEnabled = True
        Me.TextBoxX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX5.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX5.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX5, True)
        Me.TextBoxX5.Location = New System.Drawing.Point(322, 132)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.ReadOnly = True
        Me.TextBoxX5.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX5.TabIndex = 66
        Me.TextBoxX5.Text = "0"
        Me.TextBoxX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX5.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX5.WatermarkText = " "
        '
        'TxtComuneInCorso
        '
        Me.TxtComuneInCorso.BackColor = System.Drawing.Color.White
        Me.TxtComuneInCorso.Border.Class = "TextBoxBorder"
        Me.TxtComuneInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtComuneInCorso.FocusHighlightEnabled = True
        Me.TxtComuneInCorso.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComuneInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtComuneInCorso.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtComuneInCorso, True)
        Me.TxtComuneInCorso.Location = New System.Drawing.Point(154, 57)
        Me.TxtComuneInCorso.Name = "TxtComuneInCorso"
        Me.TxtComuneInCorso.ReadOnly = True
        Me.TxtComuneInCorso.Size = New System.Drawing.Size(73, 22)
        Me.TxtComuneInCorso.TabIndex = 70
        Me.TxtComuneInCorso.Text = "0"
        Me.TxtComuneInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtComuneInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtComuneInCorso.WatermarkText = " "
        '
        'TxtTotaliInCorso_Prec
        '
        Me.TxtTotaliInCorso_Prec.BackColor = System.Drawing.Color.FromArgb(192, 255, 192)
        Me.TxtTotaliInCorso_Prec.Border.Class = "TextBoxBorder"
        Me.TxtTotaliInCorso_Prec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTotaliInCorso_Prec.FocusHighlightEnabled = True
        Me.TxtTotaliInCorso_Prec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotaliInCorso_Prec.ForeColor = System.Drawing.Color.Navy
        Me.TxtTotaliInCorso_Prec.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtTotaliInCorso_Prec, True)
        Me.TxtTotaliInCorso_Prec.Location = New System.Drawing.Point(236, 132)
        Me.TxtTotaliInCorso_Prec.Name = "TxtTotaliInCorso_Prec"
        Me.TxtTotaliInCorso_Prec.ReadOnly = True
        Me.TxtTotaliInCorso_Prec.Size = New System.Drawing.Size(73, 22)
        Me.TxtTotaliInCorso_Prec.TabIndex = 65
        Me.TxtTotaliInCorso_Prec.Text = "0"
        Me.TxtTotaliInCorso_Prec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTotaliInCorso_Prec.WatermarkColor = System.Drawing.Color.Gray
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    Friend WithEvents ImgLink As System.Windows.Forms.ImageList
    Friend WithEvents HighlighterFocus As DevComponents.DotNetBar.Validator.Highlighter
    Private WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtMateria As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents iEdizione As DevComponents.Editors.IntegerInput
    Friend WithEvents IPg1 As DevComponents.Editors.IntegerInput
    Friend WithEvents iPg2 As DevComponents.Editors.IntegerInput
    Private WithEvents txtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtTipoScuola As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtCollana As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ITotaleGiacenza As DevComponents.Editors.IntegerInput
    Private WithEvents TxtOrdiniPren_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtOrdiniRiassortimento_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtTOTOrdni_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtPrenotazioni_InCorsoTOT As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtOrdinato_incorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtInPrenotazione_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txtricevuto_inCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txtconsegnato_incorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtListCatal As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtTotaliInCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtPersonaliInCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX6 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtProInCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtComuneInCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtTotaliInCorso_Prec As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtPersonaliInCorso_AnnoPrec As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtProInCorso_AnnoPrec As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtComuneInCorso_annoPrec As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX15 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX26 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX27 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX31 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX33 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX37 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX9 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX13 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX14 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX17 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX23 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX30 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX35 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX36 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX10 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX16 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GI_incorso_Usato As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GI_incorso_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GI_incorso_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GI_incorso_tot As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Carico_InCorso_tot As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Carico_InCorso_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Carico_InCorso_usato As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Carico_InCorso_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Mag_Reso_InCorso_tot As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Mag_Reso_InCorso_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Mag_Reso_InCorso_usato As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents txt_Mag_Reso_InCorso_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Venduto_Tot As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Venduto_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Venduto_usato As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_Venduto_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GF_Incorso_tot As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GF_Incorso_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GF_Incorso_usato As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents Txt_Mag_GF_Incorso_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX46 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX47 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX48 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX49 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX50 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX51 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX52 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX53 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX54 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX55 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX56 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX57 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX58 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX59 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX60 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX61 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX62 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX63 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX64 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX65 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX66 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX67 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX68 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX69 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX70 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX71 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX72 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX73 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX74 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX75 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX76 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX77 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX78 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX79 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX80 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX81 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX82 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX83 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX84 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TextBoxX85 As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents TxtEsaurito As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Private WithEvents DPrezzo As DevComponents.Editors.DoubleInput
    Private WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Private WithEvents Cl5 As System.Windows.Forms.CheckBox
    Private WithEvents Cl4 As System.Windows.Forms.CheckBox
    Private WithEvents Cl3 As System.Windows.Forms.CheckBox
    Private WithEvents Cl2 As System.Windows.Forms.CheckBox
    Private WithEvents Cl1 As System.Windows.Forms.CheckBox
    Private WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Private WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDataDDT As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNDDT As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblRiassortimento As System.Windows.Forms.Label
    Friend WithEvents lblOrdiniDaPren As System.Windows.Forms.Label
    Friend WithEvents LblConsegnato_Prenotazione As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblRicevuto_Prenotazione As System.Windows.Forms.Label
    Friend WithEvents lblPrenotazione_Ordinato As System.Windows.Forms.Label
    Friend WithEvents lblInPrenotazione As System.Windows.Forms.Label
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents lblPersonali As System.Windows.Forms.Label
    Friend WithEvents LblProvincia As System.Windows.Forms.Label
    Friend WithEvents lblComune As System.Windows.Forms.Label
    Friend WithEvents lblAnnoInCorso As System.Windows.Forms.Label
    Friend WithEvents AnnoPrePRe1 As System.Windows.Forms.Label
    Friend WithEvents AnnoPre1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AnnoPre2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblReso As System.Windows.Forms.Label
    Friend WithEvents lblGiacenzaIniziale As System.Windows.Forms.Label
    Friend WithEvents lblCarico As System.Windows.Forms.Label
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Private WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
End Class
