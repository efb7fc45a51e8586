' Holds the designer-side declarations of the FrmBanco window, which is a DevComponents DotNetBar
' Office2007Form, together with a few private fields for the form's state. Every control is a
' Friend WithEvents field, so it can be reached from anywhere in the assembly and its events can
' be bound with Handles clauses. The Imports bring the database, SqlClient and DotNetBar
' namespaces into scope for the whole class.
Imports dbutility.calriria.Database.Implementation
Imports dbutility.calriria.Database
Imports dbutility.calriria.Database.Mapping
Imports dbutility
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBanco
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control instance to one of them
    ''' automatically detaches the Handles-bound event handlers from the old instance and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents TxtOrdinato_incorso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblInPrenotazione As System.Windows.Forms.Label
    Friend WithEvents lblPrenotazione_Ordinato As System.Windows.Forms.Label
    Friend WithEvents TxtInPrenotazione_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TVenditaAdozioni As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel_Riassuntivo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TVenditaMultipla As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrElencoArticoli As System.Windows.Forms.GroupBox
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents DgvLibri As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents RElencoArticoli As DevComponents.DotNetBar.Controls.ReflectionLabel
    ''' <summary>
    ''' As a WithEvents field, this timer's Tick event can be handled through a Handles clause and
    ''' fires only while the timer is enabled.
    ''' </summary>
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents ReflectionLabel2 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents TCarico As System.Windows.Forms.ToolStripButton
    Friend WithEvents TResoFornitore As System.Windows.Forms.ToolStripButton
    Friend WithEvents TResoCliente As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImgLink As System.Windows.Forms.ImageList
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnResettaFiltri As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelXWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdDetail As DevComponents.DotNetBar.ButtonX

#Region " Variabili Private "
    ''' <summary>
    ''' Both DataTables stay Nothing until they are assigned, so reading them before then throws a
    ''' NullReferenceException. Nrecord starts at 0 and StatoForm starts as Nothing.
    ''' </summary>
    Private DtMagazzino As DataTable
    Private DtMagazzinoVenduto As DataTable
    Private Nrecord As Integer
    Private StatoForm As String
#End Region

End Class
