<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSceltaTabellaPassaggioAnno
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSceltaTabellaPassaggioAnno))
        Me.Label_INFO = New DevComponents.DotNetBar.LabelX()
        Me.Ck_Clienti = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Ck_Enti = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Panel_Avanti = New System.Windows.Forms.Panel()
        Me.cmdAnnulla = New DevComponents.DotNetBar.ButtonX()
        Me.R_Question = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LBL_scelta = New DevComponents.DotNetBar.LabelX()
        Me.cmdConferma = New DevComponents.DotNetBar.ButtonX()
        Me.Line3 = New DevComponents.DotNetBar.Controls.Line()
        Me.Panel_Check = New System.Windows.Forms.Panel()
        Me.Ck_Adozioni = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmdAvanti = New DevComponents.DotNetBar.ButtonX()
        Me.Ck_SConto = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.RFL_PassaggioAnnoNuovo = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.Line4 = New DevComponents.DotNetBar.Controls.Line()
        Me.ReflectionImage3 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Line5 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblISBN = New DevComponents.DotNetBar.LabelX()
        Me.lblTot = New DevComponents.DotNetBar.LabelX()
        Me.lblArchiaviati = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.GrBox.SuspendLayout()
        Me.Panel_Avanti.SuspendLayout()
        Me.Panel_Check.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_INFO
        '
        Me.Label_INFO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_INFO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_INFO.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_INFO.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Label_INFO.Location = New System.Drawing.Point(342, 131)
        Me.Label_INFO.Name = "Label_INFO"
        Me.Label_INFO.Size = New System.Drawing.Size(448, 175)
        Me.Label_INFO.TabIndex = 0
        Me.Label_INFO.Text = resources.GetString("Label_INFO.Text")
        Me.Label_INFO.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'Ck_Clienti
        '
        Me.Ck_Clienti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Clienti.Checked = True
        Me.Ck_Clienti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_Clienti.CheckValue = "Y"
        Me.Ck_Clienti.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Clienti.Location = New System.Drawing.Point(3, 3)
        Me.Ck_Clienti.Name = "Ck_Clienti"
        Me.Ck_Clienti.Size = New System.Drawing.Size(223, 23)
        Me.Ck_Clienti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_Clienti.TabIndex = 1
        Me.Ck_Clienti.Tag = "ANACLI0F"
        Me.Ck_Clienti.Text = "ARCHIVIO CLIENTI"
        Me.Ck_Clienti.TextColor = System.Drawing.Color.Green
        '
        'Ck_Enti
        '
        Me.Ck_Enti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Enti.Checked = True
        Me.Ck_Enti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_Enti.CheckValue = "Y"
        Me.Ck_Enti.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Enti.Location = New System.Drawing.Point(3, 32)
        Me.Ck_Enti.Name = "Ck_Enti"
        Me.Ck_Enti.Size = New System.Drawing.Size(223, 23)
        Me.Ck_Enti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_Enti.TabIndex = 2
        Me.Ck_Enti.Tag = "ANAENT0F"
        Me.Ck_Enti.Text = "ARCHIVIO ENTI"
        Me.Ck_Enti.TextColor = System.Drawing.Color.Green
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.Panel_Avanti)
        Me.GrBox.Controls.Add(Me.Line3)
        Me.GrBox.Controls.Add(Me.Panel_Check)
        Me.GrBox.Controls.Add(Me.Line2)
        Me.GrBox.Controls.Add(Me.ReflectionImage1)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.RFL_PassaggioAnnoNuovo)
        Me.GrBox.Controls.Add(Me.ReflectionImage2)
        Me.GrBox.Controls.Add(Me.Label_INFO)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(805, 389)
        '
        '
        '
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrBox.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderLeftWidth = 1
        Me.GrBox.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderRightWidth = 1
        Me.GrBox.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderTopWidth = 1
        Me.GrBox.Style.CornerDiameter = 4
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 136
        '
        'Panel_Avanti
        '
        Me.Panel_Avanti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Avanti.Controls.Add(Me.cmdAnnulla)
        Me.Panel_Avanti.Controls.Add(Me.R_Question)
        Me.Panel_Avanti.Controls.Add(Me.LBL_scelta)
        Me.Panel_Avanti.Controls.Add(Me.cmdConferma)
        Me.Panel_Avanti.Location = New System.Drawing.Point(3, 317)
        Me.Panel_Avanti.Name = "Panel_Avanti"
        Me.Panel_Avanti.Size = New System.Drawing.Size(789, 65)
        Me.Panel_Avanti.TabIndex = 144
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAnnulla.BackColor = System.Drawing.Color.Transparent
        Me.cmdAnnulla.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAnnulla.Enabled = False
        Me.cmdAnnulla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnnulla.HoverImage = CType(resources.GetObject("cmdAnnulla.HoverImage"), System.Drawing.Image)
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageTextSpacing = 5
        Me.cmdAnnulla.Location = New System.Drawing.Point(508, 4)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdAnnulla.Size = New System.Drawing.Size(135, 53)
        Me.cmdAnnulla.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdAnnulla.TabIndex = 142
        Me.cmdAnnulla.Text = "ANNULLA"
        Me.cmdAnnulla.TextColor = System.Drawing.Color.Red
        Me.cmdAnnulla.Tooltip = "Annulla la selezione"
        '
        'R_Question
        '
        Me.R_Question.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.R_Question.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.R_Question.Image = CType(resources.GetObject("R_Question.Image"), System.Drawing.Image)
        Me.R_Question.Location = New System.Drawing.Point(3, 3)
        Me.R_Question.Name = "R_Question"
        Me.R_Question.Size = New System.Drawing.Size(74, 57)
        Me.R_Question.TabIndex = 141
        Me.R_Question.Visible = False
        '
        'LBL_scelta
        '
        Me.LBL_scelta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LBL_scelta.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_scelta.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LBL_scelta.Location = New System.Drawing.Point(77, 3)
        Me.LBL_scelta.Name = "LBL_scelta"
        Me.LBL_scelta.Size = New System.Drawing.Size(425, 54)
        Me.LBL_scelta.TabIndex = 87
        Me.LBL_scelta.Text = "Si è Scelto di <b>Conservare</b> gli archivi Selezionati"
        Me.LBL_scelta.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LBL_scelta.Visible = False
        '
        'cmdConferma
        '
        Me.cmdConferma.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdConferma.BackColor = System.Drawing.Color.Transparent
        Me.cmdConferma.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdConferma.Enabled = False
        Me.cmdConferma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConferma.HoverImage = CType(resources.GetObject("cmdConferma.HoverImage"), System.Drawing.Image)
        Me.cmdConferma.Image = CType(resources.GetObject("cmdConferma.Image"), System.Drawing.Image)
        Me.cmdConferma.ImageTextSpacing = 5
        Me.cmdConferma.Location = New System.Drawing.Point(649, 5)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdConferma.Size = New System.Drawing.Size(135, 53)
        Me.cmdConferma.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdConferma.TabIndex = 86
        Me.cmdConferma.Text = "CONFERMA"
        Me.cmdConferma.TextColor = System.Drawing.Color.Green
        Me.cmdConferma.Tooltip = "Conferma la selezione"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.ForeColor = System.Drawing.Color.Navy
        Me.Line3.Location = New System.Drawing.Point(6, 309)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(786, 2)
        Me.Line3.TabIndex = 143
        Me.Line3.Text = "Line3"
        '
        'Panel_Check
        '
        Me.Panel_Check.Controls.Add(Me.Ck_Clienti)
        Me.Panel_Check.Controls.Add(Me.Ck_Enti)
        Me.Panel_Check.Controls.Add(Me.Ck_Adozioni)
        Me.Panel_Check.Controls.Add(Me.cmdAvanti)
        Me.Panel_Check.Controls.Add(Me.Ck_SConto)
        Me.Panel_Check.Location = New System.Drawing.Point(1, 131)
        Me.Panel_Check.Name = "Panel_Check"
        Me.Panel_Check.Size = New System.Drawing.Size(234, 175)
        Me.Panel_Check.TabIndex = 142
        '
        'Ck_Adozioni
        '
        Me.Ck_Adozioni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Adozioni.Enabled = False
        Me.Ck_Adozioni.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Adozioni.Location = New System.Drawing.Point(3, 61)
        Me.Ck_Adozioni.Name = "Ck_Adozioni"
        Me.Ck_Adozioni.Size = New System.Drawing.Size(223, 23)
        Me.Ck_Adozioni.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_Adozioni.TabIndex = 3
        Me.Ck_Adozioni.Tag = "ANADO0F"
        Me.Ck_Adozioni.Text = "ARCHIVIO ADOZIONI"
        Me.Ck_Adozioni.TextColor = System.Drawing.Color.Gray
        '
        'cmdAvanti
        '
        Me.cmdAvanti.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAvanti.BackColor = System.Drawing.Color.Transparent
        Me.cmdAvanti.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAvanti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAvanti.Image = CType(resources.GetObject("cmdAvanti.Image"), System.Drawing.Image)
        Me.cmdAvanti.ImageTextSpacing = 10
        Me.cmdAvanti.Location = New System.Drawing.Point(3, 119)
        Me.cmdAvanti.Name = "cmdAvanti"
        Me.cmdAvanti.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdAvanti.Size = New System.Drawing.Size(223, 53)
        Me.cmdAvanti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdAvanti.TabIndex = 86
        Me.cmdAvanti.Text = "AVANTI"
        Me.cmdAvanti.TextColor = System.Drawing.Color.Navy
        Me.cmdAvanti.Tooltip = "Conferma la selezione"
        '
        'Ck_SConto
        '
        Me.Ck_SConto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_SConto.Checked = True
        Me.Ck_SConto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_SConto.CheckValue = "Y"
        Me.Ck_SConto.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_SConto.Location = New System.Drawing.Point(3, 90)
        Me.Ck_SConto.Name = "Ck_SConto"
        Me.Ck_SConto.Size = New System.Drawing.Size(223, 23)
        Me.Ck_SConto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_SConto.TabIndex = 87
        Me.Ck_SConto.Tag = "TABSCO0F"
        Me.Ck_SConto.Text = "ARCHIVIO SCONTI"
        Me.Ck_SConto.TextColor = System.Drawing.Color.Green
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(241, 131)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(3, 175)
        Me.Line2.TabIndex = 141
        Me.Line2.Text = "Line2"
        Me.Line2.VerticalLine = True
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(251, 131)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(90, 175)
        Me.ReflectionImage1.TabIndex = 140
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(9, 123)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(786, 2)
        Me.Line1.TabIndex = 139
        Me.Line1.Text = "Line1"
        '
        'RFL_PassaggioAnnoNuovo
        '
        Me.RFL_PassaggioAnnoNuovo.BackColor = System.Drawing.Color.Transparent
        Me.RFL_PassaggioAnnoNuovo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RFL_PassaggioAnnoNuovo.Location = New System.Drawing.Point(448, 3)
        Me.RFL_PassaggioAnnoNuovo.Name = "RFL_PassaggioAnnoNuovo"
        Me.RFL_PassaggioAnnoNuovo.Size = New System.Drawing.Size(348, 115)
        Me.RFL_PassaggioAnnoNuovo.TabIndex = 138
        Me.RFL_PassaggioAnnoNuovo.Text = "<b><font size=""+6""><i>Passaggio al nuovo Anno Scolastico</i><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<font color=""#B02B2C"">" & _
            " 2015/2016 </font></font></b>"
        '
        'ReflectionImage2
        '
        Me.ReflectionImage2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage2.Image = CType(resources.GetObject("ReflectionImage2.Image"), System.Drawing.Image)
        Me.ReflectionImage2.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage2.Name = "ReflectionImage2"
        Me.ReflectionImage2.Size = New System.Drawing.Size(439, 117)
        Me.ReflectionImage2.TabIndex = 137
        '
        'Line4
        '
        Me.Line4.ForeColor = System.Drawing.Color.Green
        Me.Line4.Location = New System.Drawing.Point(4, 395)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(795, 3)
        Me.Line4.TabIndex = 137
        Me.Line4.Text = "Line4"
        '
        'ReflectionImage3
        '
        Me.ReflectionImage3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage3.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage3.Image = CType(resources.GetObject("ReflectionImage3.Image"), System.Drawing.Image)
        Me.ReflectionImage3.Location = New System.Drawing.Point(6, 404)
        Me.ReflectionImage3.Name = "ReflectionImage3"
        Me.ReflectionImage3.Size = New System.Drawing.Size(90, 117)
        Me.ReflectionImage3.TabIndex = 141
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX2.Location = New System.Drawing.Point(102, 404)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(326, 117)
        Me.LabelX2.TabIndex = 142
        Me.LabelX2.Text = "Archiviazione <b>SALDI IN CORSO</b> <br/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L'operazione richiede d" & _
            "iversi minuti .... Si Prega di Attendere .... "
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX2.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'Line5
        '
        Me.Line5.ForeColor = System.Drawing.Color.Green
        Me.Line5.Location = New System.Drawing.Point(434, 465)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(363, 7)
        Me.Line5.TabIndex = 143
        Me.Line5.Text = "Line5"
        '
        'lblISBN
        '
        Me.lblISBN.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblISBN.BackgroundStyle.BorderBottomWidth = 1
        Me.lblISBN.BackgroundStyle.BorderColor = System.Drawing.Color.Green
        Me.lblISBN.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblISBN.BackgroundStyle.BorderLeftWidth = 1
        Me.lblISBN.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblISBN.BackgroundStyle.BorderRightWidth = 1
        Me.lblISBN.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblISBN.BackgroundStyle.BorderTopWidth = 1
        Me.lblISBN.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblISBN.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISBN.Image = CType(resources.GetObject("lblISBN.Image"), System.Drawing.Image)
        Me.lblISBN.Location = New System.Drawing.Point(434, 474)
        Me.lblISBN.Name = "lblISBN"
        Me.lblISBN.Size = New System.Drawing.Size(362, 47)
        Me.lblISBN.TabIndex = 144
        Me.lblISBN.Text = "-----" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblISBN.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblTot
        '
        Me.lblTot.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblTot.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTot.BackgroundStyle.BorderColor = System.Drawing.Color.DarkOrange
        Me.lblTot.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblTot.BackgroundStyle.BorderLeftWidth = 1
        Me.lblTot.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblTot.BackgroundStyle.BorderRightWidth = 1
        Me.lblTot.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblTot.BackgroundStyle.BorderTopWidth = 1
        Me.lblTot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTot.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.ForeColor = System.Drawing.Color.Red
        Me.lblTot.Image = CType(resources.GetObject("lblTot.Image"), System.Drawing.Image)
        Me.lblTot.Location = New System.Drawing.Point(434, 438)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(178, 21)
        Me.lblTot.TabIndex = 145
        Me.lblTot.Text = "-----" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblTot.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblArchiaviati
        '
        Me.lblArchiaviati.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblArchiaviati.BackgroundStyle.BorderBottomWidth = 1
        Me.lblArchiaviati.BackgroundStyle.BorderColor = System.Drawing.Color.Blue
        Me.lblArchiaviati.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblArchiaviati.BackgroundStyle.BorderLeftWidth = 1
        Me.lblArchiaviati.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblArchiaviati.BackgroundStyle.BorderRightWidth = 1
        Me.lblArchiaviati.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.lblArchiaviati.BackgroundStyle.BorderTopWidth = 1
        Me.lblArchiaviati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblArchiaviati.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchiaviati.ForeColor = System.Drawing.Color.Blue
        Me.lblArchiaviati.Image = CType(resources.GetObject("lblArchiaviati.Image"), System.Drawing.Image)
        Me.lblArchiaviati.Location = New System.Drawing.Point(618, 438)
        Me.lblArchiaviati.Name = "lblArchiaviati"
        Me.lblArchiaviati.Size = New System.Drawing.Size(178, 21)
        Me.lblArchiaviati.TabIndex = 146
        Me.lblArchiaviati.Text = "-----" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblArchiaviati.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.DarkOrange
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Red
        Me.LabelX5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX5.Location = New System.Drawing.Point(434, 399)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(178, 25)
        Me.LabelX5.TabIndex = 147
        Me.LabelX5.Text = " N° ISBN DA ARCHIVIARE"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor = System.Drawing.Color.Blue
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX6.Location = New System.Drawing.Point(618, 399)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(178, 25)
        Me.LabelX6.TabIndex = 148
        Me.LabelX6.Text = "N° ISBN ARCHIVIATI"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'FrmSceltaTabellaPassaggioAnno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(805, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.lblArchiaviati)
        Me.Controls.Add(Me.lblTot)
        Me.Controls.Add(Me.lblISBN)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.ReflectionImage3)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.GrBox)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmSceltaTabellaPassaggioAnno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Passaggio Nuovo Anno "
        Me.GrBox.ResumeLayout(False)
        Me.Panel_Avanti.ResumeLayout(False)
        Me.Panel_Check.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_INFO As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ck_Clienti As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ck_Enti As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Ck_Adozioni As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmdAvanti As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Ck_SConto As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ReflectionImage2 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents RFL_PassaggioAnnoNuovo As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Panel_Check As System.Windows.Forms.Panel
    Friend WithEvents Panel_Avanti As System.Windows.Forms.Panel
    Friend WithEvents LBL_scelta As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdConferma As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Line3 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents R_Question As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents cmdAnnulla As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Line4 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents ReflectionImage3 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line5 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lblISBN As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTot As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblArchiaviati As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
End Class
