<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcExtra
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcExtra))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.RM_Operazioni = New DevComponents.DotNetBar.RadialMenu
        Me.RadialMODIFICA = New DevComponents.DotNetBar.RadialMenuItem
        Me.RadialREDO = New DevComponents.DotNetBar.RadialMenuItem
        Me.RadialSAVE = New DevComponents.DotNetBar.RadialMenuItem
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.TXTEMAIL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TXTSITOINTERNET = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtFax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtCel = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtTelefono = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.lblInternet = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.RM_Operazioni)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.TXTEMAIL)
        Me.GrBox.Controls.Add(Me.TXTSITOINTERNET)
        Me.GrBox.Controls.Add(Me.TxtFax)
        Me.GrBox.Controls.Add(Me.TxtCel)
        Me.GrBox.Controls.Add(Me.TxtTelefono)
        Me.GrBox.Controls.Add(Me.LabelX5)
        Me.GrBox.Controls.Add(Me.lblInternet)
        Me.GrBox.Controls.Add(Me.LabelX3)
        Me.GrBox.Controls.Add(Me.LabelX2)
        Me.GrBox.Controls.Add(Me.LabelX1)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(556, 132)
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
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.GrBox.TabIndex = 132
        '
        'RM_Operazioni
        '
        Me.RM_Operazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RM_Operazioni.Diameter = 200
        Me.RM_Operazioni.Image = CType(resources.GetObject("RM_Operazioni.Image"), System.Drawing.Image)
        Me.RM_Operazioni.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RadialMODIFICA, Me.RadialREDO, Me.RadialSAVE})
        Me.RM_Operazioni.Location = New System.Drawing.Point(512, 0)
        Me.RM_Operazioni.Margin = New System.Windows.Forms.Padding(4)
        Me.RM_Operazioni.Name = "RM_Operazioni"
        Me.RM_Operazioni.Size = New System.Drawing.Size(37, 34)
        Me.RM_Operazioni.TabIndex = 190
        Me.RM_Operazioni.Visible = False
        '
        'RadialMODIFICA
        '
        Me.RadialMODIFICA.CircularBackColor = System.Drawing.Color.SteelBlue
        Me.RadialMODIFICA.CircularBorderColor = System.Drawing.Color.Navy
        Me.RadialMODIFICA.CircularForeColor = System.Drawing.Color.White
        Me.RadialMODIFICA.CircularMenuDiameter = 21
        Me.RadialMODIFICA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadialMODIFICA.Image = CType(resources.GetObject("RadialMODIFICA.Image"), System.Drawing.Image)
        Me.RadialMODIFICA.Name = "RadialMODIFICA"
        Me.RadialMODIFICA.SymbolSize = 16.0!
        Me.RadialMODIFICA.Tag = "MOD"
        Me.RadialMODIFICA.Text = "modifica"
        Me.RadialMODIFICA.Tooltip = "Clicca per modificare"
        '
        'RadialREDO
        '
        Me.RadialREDO.CircularBackColor = System.Drawing.Color.Red
        Me.RadialREDO.CircularBorderColor = System.Drawing.Color.Maroon
        Me.RadialREDO.CircularForeColor = System.Drawing.Color.White
        Me.RadialREDO.CircularMenuDiameter = 21
        Me.RadialREDO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadialREDO.Image = CType(resources.GetObject("RadialREDO.Image"), System.Drawing.Image)
        Me.RadialREDO.Name = "RadialREDO"
        Me.RadialREDO.SymbolSize = 16.0!
        Me.RadialREDO.Tag = "REDO"
        Me.RadialREDO.Text = "Annulla"
        Me.RadialREDO.Tooltip = "Clicca Per Annullare"
        '
        'RadialSAVE
        '
        Me.RadialSAVE.CircularBackColor = System.Drawing.Color.Green
        Me.RadialSAVE.CircularBorderColor = System.Drawing.Color.DarkGreen
        Me.RadialSAVE.CircularForeColor = System.Drawing.Color.White
        Me.RadialSAVE.CircularMenuDiameter = 21
        Me.RadialSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadialSAVE.Image = CType(resources.GetObject("RadialSAVE.Image"), System.Drawing.Image)
        Me.RadialSAVE.Name = "RadialSAVE"
        Me.RadialSAVE.SymbolSize = 16.0!
        Me.RadialSAVE.Tag = "SAVE"
        Me.RadialSAVE.Text = "Salva"
        Me.RadialSAVE.Tooltip = "Clicca per Salvare"
        Me.RadialSAVE.Visible = False
        '
        'lblTitolo
        '
        Me.lblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(5, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(505, 31)
        Me.lblTitolo.TabIndex = 187
        Me.lblTitolo.Text = "Contatti Telefonici ed Email"
        '
        'TXTEMAIL
        '
        Me.TXTEMAIL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTEMAIL.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TXTEMAIL.Border.Class = "TextBoxBorder"
        Me.TXTEMAIL.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TXTEMAIL.DisabledBackColor = System.Drawing.Color.Silver
        Me.TXTEMAIL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTEMAIL.Location = New System.Drawing.Point(64, 100)
        Me.TXTEMAIL.MaxLength = 50
        Me.TXTEMAIL.Name = "TXTEMAIL"
        Me.TXTEMAIL.PreventEnterBeep = True
        Me.TXTEMAIL.ReadOnly = True
        Me.TXTEMAIL.Size = New System.Drawing.Size(485, 22)
        Me.TXTEMAIL.TabIndex = 186
        '
        'TXTSITOINTERNET
        '
        Me.TXTSITOINTERNET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTSITOINTERNET.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TXTSITOINTERNET.Border.Class = "TextBoxBorder"
        Me.TXTSITOINTERNET.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TXTSITOINTERNET.DisabledBackColor = System.Drawing.Color.Silver
        Me.TXTSITOINTERNET.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTSITOINTERNET.Location = New System.Drawing.Point(64, 69)
        Me.TXTSITOINTERNET.MaxLength = 50
        Me.TXTSITOINTERNET.Name = "TXTSITOINTERNET"
        Me.TXTSITOINTERNET.PreventEnterBeep = True
        Me.TXTSITOINTERNET.ReadOnly = True
        Me.TXTSITOINTERNET.Size = New System.Drawing.Size(485, 22)
        Me.TXTSITOINTERNET.TabIndex = 185
        '
        'TxtFax
        '
        Me.TxtFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFax.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtFax.Border.Class = "TextBoxBorder"
        Me.TxtFax.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtFax.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtFax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.Location = New System.Drawing.Point(391, 39)
        Me.TxtFax.MaxLength = 50
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.PreventEnterBeep = True
        Me.TxtFax.ReadOnly = True
        Me.TxtFax.Size = New System.Drawing.Size(157, 22)
        Me.TxtFax.TabIndex = 184
        '
        'TxtCel
        '
        Me.TxtCel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCel.Border.Class = "TextBoxBorder"
        Me.TxtCel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCel.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtCel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCel.Location = New System.Drawing.Point(236, 39)
        Me.TxtCel.MaxLength = 50
        Me.TxtCel.Name = "TxtCel"
        Me.TxtCel.PreventEnterBeep = True
        Me.TxtCel.ReadOnly = True
        Me.TxtCel.Size = New System.Drawing.Size(117, 22)
        Me.TxtCel.TabIndex = 183
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtTelefono.Border.Class = "TextBoxBorder"
        Me.TxtTelefono.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTelefono.ButtonCustom.Image = CType(resources.GetObject("TxtTelefono.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtTelefono.ButtonCustom2.Image = CType(resources.GetObject("TxtTelefono.ButtonCustom2.Image"), System.Drawing.Image)
        Me.TxtTelefono.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtTelefono.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.Location = New System.Drawing.Point(64, 39)
        Me.TxtTelefono.MaxLength = 50
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.PreventEnterBeep = True
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.Size = New System.Drawing.Size(129, 22)
        Me.TxtTelefono.TabIndex = 182
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(2, 100)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(56, 22)
        Me.LabelX5.TabIndex = 178
        Me.LabelX5.Text = "E Mail"
        '
        'lblInternet
        '
        '
        '
        '
        Me.lblInternet.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInternet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInternet.Location = New System.Drawing.Point(2, 69)
        Me.lblInternet.Name = "lblInternet"
        Me.lblInternet.Size = New System.Drawing.Size(56, 22)
        Me.lblInternet.TabIndex = 177
        Me.lblInternet.Text = "Sito"
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(363, 40)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(22, 22)
        Me.LabelX3.TabIndex = 176
        Me.LabelX3.Text = "Fax"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(203, 41)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(27, 20)
        Me.LabelX2.TabIndex = 175
        Me.LabelX2.Text = "Cell."
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 40)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(55, 21)
        Me.LabelX1.TabIndex = 133
        Me.LabelX1.Text = "Telefono"
        '
        'UcExtra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UcExtra"
        Me.Size = New System.Drawing.Size(556, 132)
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblInternet As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TXTSITOINTERNET As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtFax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtCel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTelefono As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TXTEMAIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents RadialMODIFICA As DevComponents.DotNetBar.RadialMenuItem
    Friend WithEvents RadialREDO As DevComponents.DotNetBar.RadialMenuItem
    Friend WithEvents RadialSAVE As DevComponents.DotNetBar.RadialMenuItem
    Friend WithEvents RM_Operazioni As DevComponents.DotNetBar.RadialMenu

End Class
