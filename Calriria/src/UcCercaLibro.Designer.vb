<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcCercaLibro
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcCercaLibro))
        Me.ComboMaterie = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboEditore = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.TxtISBN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtNovita = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuspendLayout()
        '
        'ComboMaterie
        '
        Me.ComboMaterie.DisplayMember = "Text"
        Me.ComboMaterie.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboMaterie.FocusHighlightEnabled = True
        Me.ComboMaterie.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMaterie.FormattingEnabled = True
        Me.ComboMaterie.ItemHeight = 16
        Me.ComboMaterie.Location = New System.Drawing.Point(112, 146)
        Me.ComboMaterie.Name = "ComboMaterie"
        Me.ComboMaterie.Size = New System.Drawing.Size(371, 22)
        Me.ComboMaterie.TabIndex = 22
        '
        'ComboEditore
        '
        Me.ComboEditore.DisplayMember = "Text"
        Me.ComboEditore.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboEditore.FocusHighlightEnabled = True
        Me.ComboEditore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboEditore.FormattingEnabled = True
        Me.ComboEditore.ItemHeight = 14
        Me.ComboEditore.Location = New System.Drawing.Point(112, 117)
        Me.ComboEditore.Name = "ComboEditore"
        Me.ComboEditore.Size = New System.Drawing.Size(371, 20)
        Me.ComboEditore.TabIndex = 20
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Image = CType(resources.GetObject("LabelX7.Image"), System.Drawing.Image)
        Me.LabelX7.Location = New System.Drawing.Point(3, 145)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(103, 23)
        Me.LabelX7.TabIndex = 25
        Me.LabelX7.Text = "Materia"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Image = CType(resources.GetObject("LabelX4.Image"), System.Drawing.Image)
        Me.LabelX4.Location = New System.Drawing.Point(3, 116)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(103, 23)
        Me.LabelX4.TabIndex = 24
        Me.LabelX4.Text = "Editore"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtTitolo
        '
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.ButtonCustom.Image = CType(resources.GetObject("TxtTitolo.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtTitolo.ButtonCustom.Visible = True
        Me.TxtTitolo.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTitolo.FocusHighlightEnabled = True
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.Location = New System.Drawing.Point(112, 90)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.Size = New System.Drawing.Size(371, 22)
        Me.TxtTitolo.TabIndex = 19
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(3, 87)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(103, 23)
        Me.LabelX3.TabIndex = 23
        Me.LabelX3.Text = "Titolo"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtAutore
        '
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.ButtonCustom.Image = CType(resources.GetObject("TxtAutore.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtAutore.ButtonCustom.Visible = True
        Me.TxtAutore.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAutore.FocusHighlightEnabled = True
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.Location = New System.Drawing.Point(112, 61)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.Size = New System.Drawing.Size(371, 22)
        Me.TxtAutore.TabIndex = 17
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(3, 58)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(103, 23)
        Me.LabelX2.TabIndex = 21
        Me.LabelX2.Text = "Autore"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtISBN
        '
        '
        '
        '
        Me.TxtISBN.Border.Class = "TextBoxBorder"
        Me.TxtISBN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtISBN.ButtonCustom.Image = CType(resources.GetObject("TxtISBN.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtISBN.ButtonCustom.Visible = True
        Me.TxtISBN.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtISBN.FocusHighlightEnabled = True
        Me.TxtISBN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISBN.Location = New System.Drawing.Point(112, 31)
        Me.TxtISBN.Name = "TxtISBN"
        Me.TxtISBN.Size = New System.Drawing.Size(371, 22)
        Me.TxtISBN.TabIndex = 16
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(3, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(103, 19)
        Me.LabelX1.TabIndex = 18
        Me.LabelX1.Text = "Codice ISBN"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.BackColor = System.Drawing.Color.Transparent
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSalvataggio.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(3, -2)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(480, 30)
        Me.LblSalvataggio.TabIndex = 26
        Me.LblSalvataggio.Text = "Inserire i Filtri di ricerca e cliccare su CERCA"
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Image = CType(resources.GetObject("LabelX5.Image"), System.Drawing.Image)
        Me.LabelX5.Location = New System.Drawing.Point(3, 174)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(103, 23)
        Me.LabelX5.TabIndex = 27
        Me.LabelX5.Text = "Anno Edizione"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtNovita
        '
        '
        '
        '
        Me.txtNovita.Border.Class = "TextBoxBorder"
        Me.txtNovita.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNovita.ButtonCustom.Image = CType(resources.GetObject("txtNovita.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtNovita.ButtonCustom.Visible = True
        Me.txtNovita.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNovita.FocusHighlightEnabled = True
        Me.txtNovita.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNovita.Location = New System.Drawing.Point(112, 174)
        Me.txtNovita.MaxLength = 4
        Me.txtNovita.Name = "txtNovita"
        Me.txtNovita.Size = New System.Drawing.Size(99, 22)
        Me.txtNovita.TabIndex = 28
        '
        'UcCercaLibro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.txtNovita)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.LblSalvataggio)
        Me.Controls.Add(Me.ComboMaterie)
        Me.Controls.Add(Me.ComboEditore)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.TxtTitolo)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.TxtAutore)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TxtISBN)
        Me.Controls.Add(Me.LabelX1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UcCercaLibro"
        Me.Size = New System.Drawing.Size(492, 214)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboMaterie As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboEditore As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtISBN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNovita As DevComponents.DotNetBar.Controls.TextBoxX

End Class
