<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSchedaRegistrazione
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtRagSoc As TextBox
    Friend WithEvents TxtIndirizzo As TextBox
    Friend WithEvents TxtCap As TextBox
    Friend WithEvents TxtCitta As TextBox
    Friend WithEvents TxtProvincia As TextBox
    Friend WithEvents TxtPartIva As TextBox
    Friend WithEvents TxtTelUff1 As TextBox
    Friend WithEvents TxtTelUff2 As TextBox
    Friend WithEvents TxtTelFax As TextBox
    Friend WithEvents TxtEmail As TextBox
    Friend WithEvents TxtSito As TextBox
    Friend WithEvents TxtComuneLavoro As TextBox
    Friend WithEvents CmdAggiungiComune As Button
    Friend WithEvents CmdRimuoviComune As Button
    Friend WithEvents LstComuniLavoro As ListBox
    Friend WithEvents CmdSalva As Button
    Friend WithEvents CmdEsci As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtRagSoc = New TextBox
        Me.TxtIndirizzo = New TextBox
        Me.TxtCap = New TextBox
        Me.TxtCitta = New TextBox
        Me.TxtProvincia = New TextBox
        Me.TxtPartIva = New TextBox
        Me.TxtTelUff1 = New TextBox
        Me.TxtTelUff2 = New TextBox
        Me.TxtTelFax = New TextBox
        Me.TxtEmail = New TextBox
        Me.TxtSito = New TextBox
        Me.TxtComuneLavoro = New TextBox
        Me.CmdAggiungiComune = New Button
        Me.CmdRimuoviComune = New Button
        Me.LstComuniLavoro = New ListBox
        Me.CmdSalva = New Button
        Me.CmdEsci = New Button
        Me.SuspendLayout()
        '
        'Dati dell'azienda: un'etichetta e una casella per riga
        '
        Dim campi As TextBox() = {TxtRagSoc, TxtIndirizzo, TxtCap, TxtCitta, TxtProvincia, TxtPartIva, TxtTelUff1, TxtTelUff2, TxtTelFax, TxtEmail, TxtSito}
        Dim nomi As String() = {"TxtRagSoc", "TxtIndirizzo", "TxtCap", "TxtCitta", "TxtProvincia", "TxtPartIva", "TxtTelUff1", "TxtTelUff2", "TxtTelFax", "TxtEmail", "TxtSito"}
        Dim etichette As String() = {"Ragione Sociale", "Indirizzo", "Cap", "Comune", "Provincia", "Partita Iva", "Telefono 1", "Telefono 2", "Fax", "E-mail", "Sito"}
        For i As Integer = 0 To campi.Length - 1
            Dim lbl As New Label
            lbl.Text = etichette(i)
            lbl.Location = New System.Drawing.Point(12, 15 + i * 27)
            lbl.Size = New System.Drawing.Size(110, 20)
            Me.Controls.Add(lbl)
            campi(i).Name = nomi(i)
            campi(i).Location = New System.Drawing.Point(125, 12 + i * 27)
            campi(i).Size = New System.Drawing.Size(260, 20)
            Me.Controls.Add(campi(i))
        Next
        '
        'Comuni di lavoro
        '
        Dim lblComuni As New Label
        lblComuni.Text = "Comuni di lavoro"
        lblComuni.Location = New System.Drawing.Point(405, 15)
        lblComuni.Size = New System.Drawing.Size(200, 20)
        Me.Controls.Add(lblComuni)
        Me.TxtComuneLavoro.Location = New System.Drawing.Point(405, 39)
        Me.TxtComuneLavoro.Size = New System.Drawing.Size(200, 20)
        Me.TxtComuneLavoro.Name = "TxtComuneLavoro"
        Me.CmdAggiungiComune.Location = New System.Drawing.Point(612, 37)
        Me.CmdAggiungiComune.Size = New System.Drawing.Size(80, 24)
        Me.CmdAggiungiComune.Name = "CmdAggiungiComune"
        Me.CmdAggiungiComune.Text = "Aggiungi"
        Me.LstComuniLavoro.Location = New System.Drawing.Point(405, 66)
        Me.LstComuniLavoro.Size = New System.Drawing.Size(200, 212)
        Me.LstComuniLavoro.Name = "LstComuniLavoro"
        Me.CmdRimuoviComune.Location = New System.Drawing.Point(612, 66)
        Me.CmdRimuoviComune.Size = New System.Drawing.Size(80, 24)
        Me.CmdRimuoviComune.Name = "CmdRimuoviComune"
        Me.CmdRimuoviComune.Text = "Rimuovi"
        Me.CmdSalva.Location = New System.Drawing.Point(512, 312)
        Me.CmdSalva.Size = New System.Drawing.Size(85, 28)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Text = "Salva"
        Me.CmdEsci.Location = New System.Drawing.Point(607, 312)
        Me.CmdEsci.Size = New System.Drawing.Size(85, 28)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Text = "Esci"
        Me.Controls.Add(Me.TxtComuneLavoro)
        Me.Controls.Add(Me.CmdAggiungiComune)
        Me.Controls.Add(Me.LstComuniLavoro)
        Me.Controls.Add(Me.CmdRimuoviComune)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.CmdEsci)
        '
        'FrmSchedaRegistrazione
        '
        Me.AcceptButton = Me.CmdSalva
        Me.CancelButton = Me.CmdEsci
        Me.ClientSize = New System.Drawing.Size(704, 352)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSchedaRegistrazione"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Scheda Registrazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
