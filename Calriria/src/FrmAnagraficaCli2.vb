' Holds the control declarations, private state fields and disposal logic for a form derived from
' DevComponents' OfficeForm, marked with the DesignerGenerated attribute. The class is Partial, so
' its declarations merge with any other Partial FrmAnagraficaCli2 blocks into one class at compile
' time.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Calriria.Strutture
Imports System.ComponentModel
Imports TenTec.Windows.iGridLib
Imports dbutility.CalriRia
Imports MCS = dbutility.CalriRia.Database.Mapping


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, methods in the class can handle their events
    ''' with Handles clauses, and those bindings follow whichever control instance the field
    ''' currently holds.
    ''' </summary>
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_ModificaAssociazineServizio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_CancellaAssociazioneServizio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_OperazioniINSMOD As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Titolo_Incassi As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Dins_Incasso As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dDataIncasso_Ins As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Button_Positivo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button_Negativo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblPren As DevComponents.DotNetBar.LabelX
    Friend WithEvents Ck_AgganciaPrenotazioni As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Exp_DatiIncasso As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents lblTotIncassi As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdCancellaIncasso As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdModIncasso As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdAddIncasso As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BalloonTip1 As DevComponents.DotNetBar.BalloonTip
    Friend WithEvents txtNoteIncasso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line5 As DevComponents.DotNetBar.Controls.Line

    ''' <summary>
    ''' Defaults to False until it is assigned.
    ''' </summary>
    Private FlagControlloScroll As Boolean

    ''I valori iniziali degli expander 
    Private Const AltezzaDEttaglio As Integer = 230

    ''Effetto dell'Expander

    ''pk tabella incassi
    Private Nrecord As Integer
    Private StatoForm As String

    ''' <summary>
    ''' Holds Nothing until a DataView is assigned, so any use before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Private DataViewAnagrafica_CLI As DataView

#Region "DataMembers"
#End Region


#Region "Eventi"

    ''' <summary>
    ''' Only code inside this class can raise the event, with RaiseEvent. Listeners subscribe with
    ''' AddHandler or WithEvents, and their handlers must match ExecutionStoppedEventHandler.
    ''' </summary>
    Public Event ExecutionStopped As ExecutionStoppedEventHandler

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False (the finalizer path), the container is left alone. The
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
