' Declares the controls of a WinForms sales-entry form built on the DevComponents DotNetBar
' Office2007Form, and releases them when the form is disposed. The fields cover a search area
' (text boxes, a search button and an iGrid for results), a document area with a date and number
' input, integer and double editors for quantity, price and discount values, three stock integer
' inputs with their labels, and action buttons. Each control is a Friend WithEvents field, so
' other parts of the partial class can reach it and handle its events. Dispose must release the
' components container before the base form.
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture
Imports System.Data.SqlClient
Imports System
Imports dbutility.CalriRia.Database.DBTable

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Container for non-visual components owned by the form; Dispose releases it only when it has
    ''' been assigned, so it may stay Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the partial class bind to these controls;
    ''' assigning a new instance to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' TenTec iGrid used as the results grid, separate from the standard WinForms controls around
    ''' it.
    ''' </summary>
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents GrDocCarico As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dDataCarico As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtNumDoc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbSconti As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CkQta3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckQta2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkQta1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents iQta As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iOrdinato As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iGiacenza1 As DevComponents.Editors.IntegerInput
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents CmdSchedaLibro As System.Windows.Forms.Button
    Friend WithEvents CmdPulisci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents imgallarme As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAlarm As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkInserissciSottoScorta As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents cmdCancella As System.Windows.Forms.Button
    Friend WithEvents cmdVendiEStampa As System.Windows.Forms.Button
    Friend WithEvents iGiacenza3 As DevComponents.Editors.IntegerInput
    Friend WithEvents iGiacenza2 As DevComponents.Editors.IntegerInput
    Friend WithEvents lblGiag3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGiac2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGiag1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSconto As System.Windows.Forms.Button
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dSconto As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, where managed objects must
            ' not be touched, so only the True path releases the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form still frees its window and child controls even if
            ' releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
