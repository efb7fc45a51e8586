<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModAnagrafica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModAnagrafica))
        Me.UIndirizzo = New Calriria.UcIndirizzo
        Me.UAnagraficaCli = New Calriria.ucAnagraficaCli()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'UIndirizzo
        '
        Me.UIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.UIndirizzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UIndirizzo.GetCodComune = ""
        Me.UIndirizzo.GetCodProvincia = "-1"
        Me.UIndirizzo.GetComune = ""
        Me.UIndirizzo.GetProvincia = ""
        Me.UIndirizzo.Location = New System.Drawing.Point(1, 103)
        Me.UIndirizzo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UIndirizzo.Name = "UIndirizzo"
        Me.UIndirizzo.SetTipoOperazione = ""
        Me.UIndirizzo.SetTitoloUC = "Indirizzo"
        Me.UIndirizzo.Size = New System.Drawing.Size(704, 139)
        Me.UIndirizzo.TabIndex = 0
        '
        'UAnagraficaCli
        '
        Me.UAnagraficaCli.BackColor = System.Drawing.Color.Transparent
        Me.UAnagraficaCli.Location = New System.Drawing.Point(1, 1)
        Me.UAnagraficaCli.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UAnagraficaCli.Name = "UAnagraficaCli"
        Me.UAnagraficaCli.SetExecRaiseEvent = False
        Me.UAnagraficaCli.SetTipoOperazione = ""
        Me.UAnagraficaCli.Size = New System.Drawing.Size(704, 97)
        Me.UAnagraficaCli.TabIndex = 1
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(1, 272)
        Me.cmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(126, 74)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdEsci.TabIndex = 151
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CmdSalva
        '
        Me.CmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.HoverImage = CType(resources.GetObject("CmdSalva.HoverImage"), System.Drawing.Image)
        Me.CmdSalva.Image = CType(resources.GetObject("CmdSalva.Image"), System.Drawing.Image)
        Me.CmdSalva.Location = New System.Drawing.Point(568, 272)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(136, 74)
        Me.CmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmdSalva.TabIndex = 150
        Me.CmdSalva.Text = "SALVA"
        Me.CmdSalva.TextColor = System.Drawing.Color.Green
        '
        'FrmModAnagrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.UAnagraficaCli)
        Me.Controls.Add(Me.UIndirizzo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmModAnagrafica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifica Dati Anagrafici"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UIndirizzo As Calriria.UcIndirizzo
    Friend WithEvents UAnagraficaCli As Calriria.ucAnagraficaCli
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdSalva As DevComponents.DotNetBar.ButtonX
End Class
