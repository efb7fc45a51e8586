Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Management
Imports System.Data.SqlClient
Imports dbutility

Imports System.Threading

Imports book.Strutture

Imports SupportManage.SupportManage

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each ribbon command below is a DotNetBar ButtonItem, not a Control: it appears only after it
    ''' is added to a container's Items collection, and any method declared with Handles on its
    ''' Click event runs when the user activates it.
    ''' </summary>
    Friend WithEvents BI_GruppiEditoriali As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Editori As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_DistributoriGrossisti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_RaggruppaPerEditore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ListPerRegione As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_GruppiMaterie As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Materie As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' RibbonBar is a Control that hosts ButtonItem and LabelItem entries in its Items collection;
    ''' a disabled bar receives no input, so none of its items can be clicked, whatever their own
    ''' Enabled values are.
    ''' </summary>
    Friend WithEvents RB_Magazzino As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RB_Strumenti As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RB_Annuale As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RB_Adozioni As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RB_Ordini As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RB_Prenotazioni As DevComponents.DotNetBar.RibbonBar
    ''' <summary>
    ''' Because these fields are declared WithEvents, assigning a different ButtonItem to one of
    ''' them detaches every Handles-bound handler from the old item and attaches it to the new one;
    ''' assigning Nothing leaves those handlers bound to no item.
    ''' </summary>
    Friend WithEvents BI_GestioneCarico As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_GestioneVendite As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_TabellaSconti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_VendutoBancoSottoscorta As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_LibriMovimentati As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_GestioneScortaLibri As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ManutenzioneVenduto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Prenotazioni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ListePrenotazioniDaIncassare As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ListaCaparreNoteElementari As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ArchivioFatture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ModificaRistampaFattura As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ManutenzioneFinitoBanco As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ManutenzioneOrdini As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_StampaOrdiniInevasiGrossista As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Riassortimento As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Ricevuto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_InserimentoClassi As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_MappaScuole As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ImportaOdizioni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_RipristinoSaldiAdozioni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Giacenze As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ManutenzioneGiacenze As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ListaGiacenze As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ManutenzioneSaldiAnniPrec As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Friend access lets any class in the same assembly read or change these items, for example
    ''' their Visible or Enabled state, so the code that changes them may lie outside this form.
    ''' </summary>
    Friend WithEvents BI_AnaUtenti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_CompattaArchivi As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_SchedaRegistrazione As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_AttribDistributoriEditori As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_IntegraCat2011 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_AggiornaWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_AnagraficheDistrib As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The SH_ and Sh_ fields are ordinary ButtonItems like the BI_ ones; a handler bound to one of
    ''' them does not run for a BI_ item with a similar name unless code calls it.
    ''' </summary>
    Friend WithEvents SH_BancoSottoscorta As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SH_AggiornaWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Visualizza As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ViewTools As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_ViewStatusbar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Help As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' ToolStripStatusLabel derives from ToolStripItem, not Control, so it has no Invoke of its
    ''' own; code on a worker thread that updates its Text must marshal the call through the form or
    ''' the owning strip.
    ''' </summary>
    Friend WithEvents TIntestazione As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BI_ATTENZIONE As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A single BalloonTip instance is shared, so showing a new balloon replaces the one already
    ''' open.
    ''' </summary>
    Friend WithEvents balloonTipFocus As DevComponents.DotNetBar.BalloonTip
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Its handler can therefore update
    ''' controls directly without Invoke, but a slow handler freezes the whole window while it runs.
    ''' </summary>
    Friend WithEvents TInterfaccia As System.Windows.Forms.Timer
    Friend WithEvents BI_FiltriComuni As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents T_Anno As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' LabelItem shows static text inside a DotNetBar container and is not used as a command like
    ''' ButtonItem; the numbered names give no clue to each label's role, which shows only in the
    ''' properties set on it.
    ''' </summary>
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BI_Banco As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem4 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents SH_ArchiviBase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Sh_AnagraficaScuole As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Sh_Scuole As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Sh_TipoIstituti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Sh_AnagraficaLibri As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bi_ListaMovimenti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem5 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem6 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents BI_GenerazioneOrdiniPrenotazione As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lbl_Demo As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Bi_CodiceMAcchina As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' ReflectionLabel, Line and ReflectionImage are Controls, so they belong to a Controls
    ''' collection, not to a ribbon Items collection; ReflectionLabel and ReflectionImage draw their
    ''' text or image with a mirrored copy beneath it.
    ''' </summary>
    Friend WithEvents RServiziEditoriali As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents LineServiziEditoriali As DevComponents.DotNetBar.Controls.Line
    ''' <summary>
    ''' These two ReflectionImage fields are separate instances, so whether one, both or neither is
    ''' shown depends only on code that sets each one's Visible property.
    ''' </summary>
    Friend WithEvents Rlogo As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents RlogoCollapsed As DevComponents.DotNetBar.Controls.ReflectionImage
    ''' <summary>
    ''' This context menu is a separate component from the ribbon. Its items have their own Click
    ''' events and do not follow the state of the ribbon buttons unless code sets them.
    ''' </summary>
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The context menu's ToolStripMenuItem entries raise their own Click events, so a handler with
    ''' Handles T_Nascondi.Click runs only for that menu item, even when a ribbon button offers a
    ''' similar command.
    ''' </summary>
    Friend WithEvents T_Nascondi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Visualizza As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bi_ADministrator As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BI_Mail_Ricevuto As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Labels in a status strip are laid out in the order of the strip's Items collection, not the
    ''' order of these declarations, so moving a field here does not move its label.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents T_Cassa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Btn_ResoCliente As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Brn_resoaFornitore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem7 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem8 As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' CmdLogOut and BntAssistenza are plain ButtonItems despite their different prefixes; Handles
    ''' clauses and other references must use each field name exactly as declared, because the
    ''' compiler resolves these names at build time.
    ''' </summary>
    Friend WithEvents CmdLogOut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BntAssistenza As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem9 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TComuneLaovoro As System.Windows.Forms.ToolStripStatusLabel

End Class
