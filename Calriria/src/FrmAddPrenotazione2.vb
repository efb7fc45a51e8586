' Part of a Windows form class built on the DevComponents OfficeForm, holding designer-style
' control declarations and the form's private state. Dispose releases the designer's component
' container before handing off to the base form. The WithEvents controls cover a context menu, a
' notes panel, a loading indicator and toolbar buttons. The private fields hold several
' DataTables, an integer id and code, a Hashtable and two typed objects that the rest of the class
' shares.
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Rendering
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping

Imports System.Drawing
Imports System.Drawing.Text

Imports mshtml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call; the container can be
            ' Nothing when no component was ever added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets the class's other methods bind their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents CMenuDataGridIncassi As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_InserisciNuovoServizio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_ModificaAssociazineServizio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CancellaAssociazioneServizio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNote As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblNoteCliente As DevComponents.DotNetBar.LabelX
    Friend WithEvents p_Note As System.Windows.Forms.PictureBox
    Friend WithEvents PanelNOTE As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdEsciNote As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdSalvanote As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtNoteCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TSalva_Esci As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelXWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents TRipara As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_ModificaCodBarra_InCons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dTotInConsegna As DevComponents.Editors.DoubleInput

#Region "CAMPI PRIVATI"
    ''' <summary>
    ''' These fields are set nowhere in this declaration, so until other members assign them the
    ''' integers hold 0 and the DataTables and typed objects hold Nothing.
    ''' </summary>
    Private _idIncasso As Integer
    Private _Dtprenotazioni As DataTable
    Private _DtPrenotazioniFrontEnd As DataTable
    Private _DtNuovePrenotazioniDaSalvare As DataTable
    Private _DtPrenotazioniDaAggionare As DataTable
    Private _cPrenotazioni As TBL_PRENOTAZIONI
    Private _CodCli As Integer
    ''' <summary>
    ''' Created with the form, so this Hashtable is never Nothing unless it is reassigned.
    ''' </summary>
    Private _HashIdLibri As New Hashtable


#End Region
#Region "ANACLI"
    Private _DtAutocompletamento As DataTable
    Private CAnagrafica As ANACLI0F
    ''' <summary>
    ''' Starts as False and stays False until code elsewhere in the class sets it.
    ''' </summary>
    Private FlagSalvataggioEffettuato As Boolean 'true --> tutto andato a buon fine
#End Region

End Class
