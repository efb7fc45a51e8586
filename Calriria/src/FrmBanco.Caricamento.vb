' Loading and display half of the bank form: the constructor clears shared state, Load sets the
' city label and picks the form state, and Shown shows a wait panel while the grid is connected
' and the day's takings are loaded. The fill helpers put counts for one book into text boxes
' (bookings, order stages, orders, adoptions) and then add them up with CInt, so every count
' method must return text that converts to an integer or the sum throws. FormClosing turns the
' main window's bank entries back on.
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Rows
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture


Imports DevComponents.DotNetBar.SuperGrid

Imports Calriria.GestoreForm
Imports System.Threading


Partial Public Class FrmBanco
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Starts True and is set False in Shown, after the first wait pause.
    ''' </summary>
    Private _InLoading As Boolean = True

    Private ObjAdozioni As New ANADO0F
    Private ObjMagazzino As New TBL_CARICO
    Private ObjOrdini As New TBL_ORDINI
    Private ObjPrenotazioni As New TBL_PRENOTAZIONI
    Private ObjCassa As New TBL_CASSAGIORNALIERA
    ''' <summary>
    ''' Set False in the constructor; Load reads it to choose between INSERIMENTO and LETTURA state.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False


    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        FlagInserimentoEsterno = False
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim objmag2 As New ANLIB0F
        PublicVariabili._pErrore = ""
        ' Clears any filter left on the shared book view so this form starts from the full list.
        PublicDataTable.pDWlibri.RowFilter = ""
        PublicVariabili.StackChiamateBanco = Nothing

    End Sub

    ''' <summary>
    ''' Turns the main window's bank menu item and shortcut back on whenever this form closes.
    ''' </summary>
    Private Sub frmBanco_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MDIMain.BI_Banco.Enabled = True
        MDIMain.SH_GestioneBanco.Enabled = True
    End Sub

    Private Sub frmBanco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblComune.Text = InfoAzienda._cAppConfig.Citta
        If FlagInserimentoEsterno = True Then
            StatoForm = "INSERIMENTO"
            Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            StatoForm = "LETTURA"

        End If
    End Sub

    Private Sub frmBanco_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        CP_Caricamento.Visible = True
        LabelXWait.Visible = True
        Timer_Avanzamento.Enabled = True

        ' The short sleep and DoEvents let the wait panel paint before ConnettiDataGrid and
        ' AggiornaCassa block the UI thread.
        Threading.Thread.Sleep(100)
        Application.DoEvents()
        _InLoading = False
        Me.TConsegna.Enabled = False

        Application.DoEvents()
        ConnettiDataGrid()


        AggiornaCassa()
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
        LabelXWait.Visible = False
        Application.DoEvents()



        _InLoading = False
    End Sub

    Private Sub AggiornaCassa()
        Dim dblIncasso As Double
        dblIncasso = ObjCassa._GetCassaByGiorno(Now, "")

        ' InvariantCulture always gives a dot separator, so -12.5 shows as "-12.50" in red, while
        ' 0 shows "0.00" in navy.
        lblTotIncassi.Text = dblIncasso.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)

        If dblIncasso >= 0 Then
            lblTotIncassi.ForeColor = Color.Navy
        Else
            lblTotIncassi.ForeColor = Color.Red
        End If
    End Sub

    Private Sub PopolaPrenotazioni(ByVal iCdPar As Integer, ByVal Iisbn As String)
        ObjPrenotazioni.Isbn = Iisbn

        ' The shared error text is cleared before each count call in this method.
        PublicVariabili._pErrore = ""
        TxtInPrenotazione_InCorso.Text = ObjPrenotazioni._GetCountPrenotazioni_asDataTable(ObjPrenotazioni, PublicVariabili._pErrore, False)

        PublicVariabili._pErrore = ""
        TxtOrdinato_incorso.Text = ObjOrdini._GetCountOrdini(Iisbn, 50, ">>", PublicVariabili._pErrore)

        PublicVariabili._pErrore = ""
        txtricevuto_inCorso.Text = ObjOrdini._GetCountOrdini(Iisbn, 600, ">>", PublicVariabili._pErrore)

        PublicVariabili._pErrore = ""
        txtconsegnato_incorso.Text = ObjOrdini._GetCountOrdini(Iisbn, 500, ">>", PublicVariabili._pErrore)
        PublicVariabili._pErrore = ""
        ' Example: counts 2, 1, 0 and 3 give a total of 6.
        TxtPrenotazioni_InCorsoTOT.Text = (CInt(TxtInPrenotazione_InCorso.Text) + CInt(TxtOrdinato_incorso.Text) + CInt(txtricevuto_inCorso.Text) + CInt(txtconsegnato_incorso.Text))
    End Sub

    Private Sub PopolaOrdini(ByVal Iisbn As String)
        ' _pErrore is not cleared between these two calls.
        TxtOrdiniPren_InCorso.Text = ObjOrdini._GetCountOrdini(Iisbn, -1, ">>", PublicVariabili._pErrore)
        TxtOrdiniRiassortimento_InCorso.Text = ObjOrdini._GetCountOrdini(Iisbn, -1, "9999", PublicVariabili._pErrore)
        TxtTOTOrdni_InCorso.Text = (CInt(TxtOrdiniPren_InCorso.Text) + CInt(TxtOrdiniRiassortimento_InCorso.Text))
    End Sub

    Private Sub popolaAdozioni(ByVal iCodiceLibro As Integer)
        TxtComuneInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", iCodiceLibro, InfoAzienda.IdComuniLavoro, "", False, False, PublicVariabili._pErrore)
        TxtProInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", iCodiceLibro, InfoAzienda.IdComuniLavoro, InfoAzienda.IdProvinciaLavoro, True, False, PublicVariabili._pErrore)
        ' Example: 7 for the province and 3 for the municipality leave 4, so the total below comes
        ' back to 7; personal adoptions are not part of the total.
        TxtProInCorso.Text = CInt(TxtProInCorso.Text) - CInt(TxtComuneInCorso.Text)
        TxtPersonaliInCorso.Text = ObjAdozioni.GetCountAdozioni_2("", iCodiceLibro, "", InfoAzienda.IdProvinciaLavoro, False, True, PublicVariabili._pErrore)
        TxtTotaliInCorso.Text = CInt(TxtComuneInCorso.Text) + CInt(TxtProInCorso.Text)

        ' A zero total shows image 1 with an arrow cursor, and any other total shows image 0 with
        ' a hand cursor.
        Select Case TxtTotaliInCorso.Text.Trim.ToUpper
            Case Is = "0"
                lblTotAdozioni.Cursor = Cursors.Arrow
                lblTotAdozioni.Image = ImgLink.Images(1)
            Case Else
                lblTotAdozioni.Cursor = Cursors.Hand
                lblTotAdozioni.Image = ImgLink.Images(0)
        End Select
    End Sub


End Class
