<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UOrario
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
        Me.tbl_Orario = New System.Windows.Forms.TableLayoutPanel
        Me.lblAMPM = New System.Windows.Forms.Label
        Me.TxtMinuti = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1Campo = New System.Windows.Forms.Label
        Me.TxtBoxOra = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.tbl_Orario.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbl_Orario
        '
        Me.tbl_Orario.ColumnCount = 4
        Me.tbl_Orario.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_Orario.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_Orario.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_Orario.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_Orario.Controls.Add(Me.lblAMPM, 3, 0)
        Me.tbl_Orario.Controls.Add(Me.TxtMinuti, 2, 0)
        Me.tbl_Orario.Controls.Add(Me.Label1Campo, 1, 0)
        Me.tbl_Orario.Controls.Add(Me.TxtBoxOra, 0, 0)
        Me.tbl_Orario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_Orario.Location = New System.Drawing.Point(0, 0)
        Me.tbl_Orario.Name = "tbl_Orario"
        Me.tbl_Orario.RowCount = 1
        Me.tbl_Orario.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Orario.Size = New System.Drawing.Size(115, 27)
        Me.tbl_Orario.TabIndex = 0
        '
        'lblAMPM
        '
        Me.lblAMPM.AutoSize = True
        Me.lblAMPM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAMPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMPM.ForeColor = System.Drawing.Color.Navy
        Me.lblAMPM.Location = New System.Drawing.Point(93, 0)
        Me.lblAMPM.Name = "lblAMPM"
        Me.lblAMPM.Size = New System.Drawing.Size(19, 27)
        Me.lblAMPM.TabIndex = 10
        Me.lblAMPM.Text = "--"
        Me.lblAMPM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtMinuti
        '
        '
        '
        '
        Me.TxtMinuti.Border.Class = "TextBoxBorder"
        Me.TxtMinuti.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtMinuti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMinuti.Location = New System.Drawing.Point(58, 3)
        Me.TxtMinuti.MaxLength = 2
        Me.TxtMinuti.Name = "TxtMinuti"
        Me.TxtMinuti.Size = New System.Drawing.Size(29, 20)
        Me.TxtMinuti.TabIndex = 9
        '
        'Label1Campo
        '
        Me.Label1Campo.AutoSize = True
        Me.Label1Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label1Campo.Location = New System.Drawing.Point(38, 0)
        Me.Label1Campo.Name = "Label1Campo"
        Me.Label1Campo.Size = New System.Drawing.Size(14, 27)
        Me.Label1Campo.TabIndex = 7
        Me.Label1Campo.Text = ":"
        Me.Label1Campo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtBoxOra
        '
        '
        '
        '
        Me.TxtBoxOra.Border.Class = "TextBoxBorder"
        Me.TxtBoxOra.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtBoxOra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBoxOra.Location = New System.Drawing.Point(3, 3)
        Me.TxtBoxOra.MaxLength = 2
        Me.TxtBoxOra.Name = "TxtBoxOra"
        Me.TxtBoxOra.Size = New System.Drawing.Size(29, 20)
        Me.TxtBoxOra.TabIndex = 8
        '
        'UOrario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.tbl_Orario)
        Me.Name = "UOrario"
        Me.Size = New System.Drawing.Size(115, 27)
        Me.tbl_Orario.ResumeLayout(False)
        Me.tbl_Orario.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbl_Orario As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1Campo As System.Windows.Forms.Label
    Friend WithEvents TxtMinuti As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtBoxOra As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAMPM As System.Windows.Forms.Label

End Class
