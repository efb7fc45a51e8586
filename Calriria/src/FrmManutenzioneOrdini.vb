' Declares the designer half of a partial form class: the toolbar with its split buttons and menu
' items, two data grids inside a split panel, checkboxes, a combo of order dates, labels, a folder
' dialog and a right-click menu. All of these are WithEvents fields so that Handles clauses
' elsewhere in the class can bind to them. The class also holds per-form state: editor and
' distributor codes, a state key, a selected date, an order table object and the DataTables behind
' the grids. Dispose releases the components container before handing off to the base form.
Imports dbutility
Imports dbutility.CalriRia.Database.Mapping
Imports utility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is what lets event handlers in the other part of this partial class use Handles
    ''' on these controls; replacing a control instance at run time rewires those handlers
    ''' automatically.
    ''' </summary>
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TStampa As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TStampa_RigoSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStampa_TutteLeRighe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TDettaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStampa_SoloDistrib As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStampa_Riepilogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ComboDateOrdini As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblTot As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox_Header As System.Windows.Forms.GroupBox
    Friend WithEvents ExpDettaglio As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents CkOrdiniEvasi As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pChange As System.Windows.Forms.PictureBox
    Friend WithEvents DGVOrdini As System.Windows.Forms.DataGridView
    Friend WithEvents CkIncludi As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DGvOrdiniConEditore As System.Windows.Forms.DataGridView
    Friend WithEvents panelEx_Griglia As DevComponents.DotNetBar.PanelEx
    Friend WithEvents expandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents panelEx_Sinistra As DevComponents.DotNetBar.PanelEx
    Friend WithEvents panelEx_Destra As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FolderBrowserEsporta As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TAnnulla As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents T_Annulla_SoloEditoreSelezionato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Anulla_SoloDistributoreSelezionato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Annulla_TutteLeRighe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_AnnullaSoloIsbnSelezionato As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Annulla_TutteLeRighe_ConDefinitive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_ModificaDaa As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TModifcaDataTutteLerighe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_modificaDataDistrSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_modificaDataEdSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' It starts as Nothing, so any code reading it must cope with no path having been set.
    ''' </summary>
    Private _PathEsportazione As String

    'riscontro visivo della data
    Dim _CodEditore As Integer
    ''' <summary>
    ''' The distributor code is a String while the editor code above is an Integer, so comparisons
    ''' against grid cells or DataRow values need the matching conversion for each.
    ''' </summary>
    Dim _CodDistributore As String
    Dim _Fkstato As Integer
    ''' <summary>
    ''' Because the date is kept as text rather than a Date, any comparison against it is a string
    ''' comparison unless it is parsed first.
    ''' </summary>
    Dim _DataSelezionata As String

    ''' <summary>
    ''' Created by the field initializer, so the object exists as soon as the form is constructed
    ''' and one instance is shared by every method of the form.
    ''' </summary>
    Dim _ObjOrdini As New TBL_ORDINI

    'aggiunto come variabile del form, compilato quando si carica il form stesso
    Dim _DtOrdini As DataTable
    'data table qui poiché settata quando e nella manutenzione ordini compilata col ddl di editori i cui ordini appartengono
    Dim _DtOrdiniPerEditore As DataTable
    'data table per popolare il dgv della parte inferiore
    Dim _DtDettaglio As DataTable
    'data table per popolare il dgv della parte superiore
    Dim _DtOrdiniManutenzione As DataTable

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the components
        ' throws.
        Try
            ' components stays Nothing when the designer added no container-owned components; when
            ' disposing is False (finalizer path), managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base form releases its own handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
