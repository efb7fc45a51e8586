' Partial form class that loads the customer registry, lets the user filter it and lays out its
' grid. The constructors fill the data through CaricaClienti before the form exists on screen.
' Load then picks insert mode or read-only mode from FlagInserimentoEsterno. Shown binds the grid,
' sizes it and either opens insertion or selects the first customer. EseguiRicerca filters the
' DefaultView of TAnagrafica and rebinds the grid, and ModificaLayoutDataGrid renames, orders,
' formats and hides its columns by header text.
Imports System.Data.OleDb

Partial Public Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Default width of the Exp_DatiIncasso panel; the two fields below hold its position, captured
    ''' in Shown once layout is done.
    ''' </summary>
    Public LarghezzaExp_DatiIncasso As Integer = 429
    Public xExp_DatiIncasso As Integer = 0
    Public yExp_DatiIncasso As Integer = 0
    Private _IdIncasso As Integer = -1
    ''' <summary>
    ''' Stays True until Shown has finished its setup, and is set False on every branch there.
    ''' </summary>
    Private _InLoading As Boolean = True
    Public ObjClienti As New dbutility.CalriRia.Database.Mapping.ANACLI0F
    ''' <summary>
    ''' Chooses between insert mode and read-only browsing in both Load and Shown, so it must be set
    ''' before either event runs.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' Table behind the grid; EseguiRicerca filters its DefaultView instead of querying again.
    ''' </summary>
    Private TAnagrafica As System.Data.DataTable = New System.Data.DataTable("Clienti")
    Public _CodiceInserito As Int32 = -1
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FlagInserimentoEsterno = False
        ' Loads the customers right after the designer controls exist, so Load and Shown already
        ' have data to bind.
        CaricaClienti()

    End Sub
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FlagInserimentoEsterno = IFlagInserimentoEsterno
        CaricaClienti()
    End Sub
    Private Sub FrmAnagraficaCli_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UExtra.SetInterfaccia = "TIPO_CLIENTE"
        If FlagInserimentoEsterno = True Then
            ' This state string is passed on to ModalitaInserisci in Shown.
            StatoForm = "INSERIMENTO"

            GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            'settipooperazione imposta sigla operazione in  table selectedcontrol
            UAnagraficaCli.SetTipoOperazione = "LETTURA"
            ' Every sub-control gets the same "LETTURA" code, so all four start in the same
            ' operation mode.
            UExtra.SetTipoOperazione = "LETTURA"
            UIndirizzo.SetTipoOperazione = "LETTURA"
            UcEnti.SetTipoOperazione = "LETTURA"

            ' Each sub-control is locked for reading with empty extra arguments.
            UAnagraficaCli.MettiInLettura(True, "", "")
            UExtra.MettiInLettura(True, "", "")
            UIndirizzo.MettiInLettura(True, "", "")
            UcEnti.MettiInLettura(True, "", "")


            StatoForm = "LETTURA"

        End If
    End Sub
    Private Sub FrmAnagraficaCli_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The wait label is shown and DoEvents lets it paint before the slower subtotal load and
        ' grid binding.
        lblWait.Visible = True
        System.Windows.Forms.Application.DoEvents()
        CaricaSubTotali()

        ConnettiDataGrid()


        ' Grid heights follow the form height minus fixed margins, so the grids shrink or grow
        ' with the form.
        DgvClienti.Height = Me.Height - 290
        IGridincassi.Height = Me.Height - 325

        xExp_DatiIncasso = Exp_DatiIncasso.Location.X
        yExp_DatiIncasso = Exp_DatiIncasso.Location.Y

        System.Windows.Forms.Application.DoEvents()
        If FlagInserimentoEsterno = True Then
            ModalitaInserisci(StatoForm)
            UAnagraficaCli.SetFocusControl()
            Me.WindowState = FormWindowState.Maximized
            Me.CenterToScreen()
            _InLoading = False
            System.Windows.Forms.Application.DoEvents()
            lblWait.Visible = False
        Else

            ' With no rows the toolbar gets its empty-data layout and the first-row selection
            ' below is skipped, because Rows(0) would not exist.
            Nrecord = DgvClienti.Rows.Count
            If Nrecord = 0 Then
                GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
                LabelXGrid.Text = "Nessuna Anagrafica Cliente Presente : " & DgvClienti.Rows.Count
            Else
                GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
                DgvClienti.Focus()

                DgvClienti.Rows(0).Selected = True
                DgvClienti.PerformAction(CType(6, TenTec.Windows.iGridLib.iGActions))
                DgvClienti.PerformAction(CType(10, TenTec.Windows.iGridLib.iGActions))
                DgvClienti.CurRow = DgvClienti.Rows(0)

                LabelXGrid.Text = "Anagrafica Clienti Presenti : " & DgvClienti.Rows.Count
                ' Cleared before SelezionaRiga(0) runs, so the flag already reads False during
                ' that call.
                _InLoading = False
                SelezionaRiga(0)

            End If
            ' Also clears the flag on the zero-row path, which never reaches the assignment above.
            _InLoading = False
            System.Windows.Forms.Application.DoEvents()
            lblWait.Visible = False

        End If
    End Sub
    Private Sub EseguiRicerca()
        ' Attenzione questa è una ricerca locale quindi non ricarica la tabella
        Dim StringaFiltro As String = ""
        ' The filter goes on the table's DefaultView, so every binding to that view sees the same
        ' filtered rows.
        DataViewAnagrafica_CLI = TAnagrafica.DefaultView
        If TxtNominativo.Text.Trim.Length > 0 Then
            ' Single quotes are doubled and the text goes through EscapeLike before the trailing %
            ' makes it a starts-with match.
            StringaFiltro = StringaFiltro & " NOME LIKE '" & EscapeLike(TxtNominativo.Text.Replace("'", "''").Trim) & "%' AND"
        End If
        If TxtCodFis.Text.Trim.Length > 0 Then
            StringaFiltro = StringaFiltro & " CODFIS LIKE '" & EscapeLike(TxtCodFis.Text.Replace("'", "''").Trim) & "%' AND"
        End If
        ' Every condition ends in " AND", so any non-empty filter has a dangling one to remove.
        ' Example: " NOME LIKE 'Rossi%' AND" has 23 characters, 22 once trimmed. Substring(0, 19)
        ' keeps " NOME LIKE 'Rossi%'". This relies on exactly one leading space.
        If StringaFiltro.Contains("AND") Then
            StringaFiltro = StringaFiltro.Substring(0, StringaFiltro.Trim.Length - 3)
        End If

        ' When both boxes are blank the filter is an empty string, which clears the filter and
        ' shows every row.
        DataViewAnagrafica_CLI.RowFilter = StringaFiltro
        ConnettiDataGrid()
        ' If only one customer matches, it is selected straight away.
        If DgvClienti.Rows.Count = 1 Then
            DgvClienti.Rows(0).Selected = True
            SelezionaRiga(0)
        End If
    End Sub
    ''' <summary>
    ''' Columns are matched on their current header text in upper case, so the headers must still
    ''' hold the source column names when this runs.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        ' Modifica il layout della dbgrid modificando il nome e la caption
        ' e definendo quali campi visualizzare e quali no
        DgvClienti.Rows.AutoHeight()
        For y = 0 To DgvClienti.Cols.Count - 1
            Select Case DgvClienti.Cols(y).Text.ToString.ToUpper
                Case "CODCLI"
                    DgvClienti.Cols(y).Text = "Codice"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    ' Move puts each kept column in a fixed position, from 1 for the code to 12
                    ' for Cedola2.
                    DgvClienti.Cols(y).Move(1)
                Case "NOME"
                    DgvClienti.Cols(y).Text = "Nominativo"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(2)
                Case "TEL"
                    DgvClienti.Cols(y).Text = "Telefono"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(3)
                Case "INDI"
                    DgvClienti.Cols(y).Text = "Indirizzo"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(4)

                Case "PRENOTATI"
                    DgvClienti.Cols(y).Text = "Tot.Pren."
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    ' The four totals share a navy, right-aligned currency style and differ only
                    ' in background colour, which keeps them apart.
                    DgvClienti.Cols(y).CellStyle.ForeColor = Color.Navy
                    DgvClienti.Cols(y).CellStyle.BackColor = Color.LightYellow
                    DgvClienti.Cols(y).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    DgvClienti.Cols(y).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    ' Format with a euro prefix and two decimals; separators follow the current
                    ' culture, so in en-US 1234.5 shows as €1,234.50.
                    DgvClienti.Cols(y).CellStyle.FormatString = "{0:€#,##0.00}"
                    DgvClienti.Cols(y).Move(5)
                Case "ORDINATI"
                    DgvClienti.Cols(y).Text = "Tot.Ord."
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).CellStyle.ForeColor = Color.Navy
                    DgvClienti.Cols(y).CellStyle.BackColor = Color.LightCyan
                    DgvClienti.Cols(y).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    DgvClienti.Cols(y).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    DgvClienti.Cols(y).CellStyle.FormatString = "{0:€#,##0.00}"
                    DgvClienti.Cols(y).Move(6)
                Case "RICEVUTI"
                    DgvClienti.Cols(y).Text = "Tot.Ric."
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).CellStyle.ForeColor = Color.Navy
                    DgvClienti.Cols(y).CellStyle.BackColor = Color.LightBlue
                    DgvClienti.Cols(y).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    DgvClienti.Cols(y).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    DgvClienti.Cols(y).CellStyle.FormatString = "{0:€#,##0.00}"
                    DgvClienti.Cols(y).Move(7)
                Case "CONSEGNATI"
                    DgvClienti.Cols(y).Text = "Tot.Cons."
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).CellStyle.ForeColor = Color.Navy
                    DgvClienti.Cols(y).CellStyle.BackColor = Color.LightGreen
                    DgvClienti.Cols(y).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    DgvClienti.Cols(y).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    DgvClienti.Cols(y).CellStyle.FormatString = "{0:€#,##0.00}"
                    DgvClienti.Cols(y).Move(8)
                Case "COPERTINALIBRI"
                    DgvClienti.Cols(y).Text = "Copertina"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(9)
                Case "CAPARRA"
                    DgvClienti.Cols(y).Text = "Caparra"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).CellStyle.ForeColor = Color.Navy
                    DgvClienti.Cols(y).CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
                    DgvClienti.Cols(y).CellStyle.Font = New Font("Tahoma", 10, FontStyle.Regular)
                    DgvClienti.Cols(y).CellStyle.FormatString = "{0:€#,##0.00}"
                    DgvClienti.Cols(y).Move(10)


                Case "RICEVUTOCEDOLA1"
                    DgvClienti.Cols(y).Text = "Cedola1"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(11)
                Case "RICEVUTOCEDOLA2"
                    DgvClienti.Cols(y).Text = "Cedola2"
                    DgvClienti.Cols(y).Visible = True
                    DgvClienti.Cols(y).AutoWidth(True)
                    DgvClienti.Cols(y).Move(12)
                ' Any column not named above is hidden, so a new field in the data stays invisible
                ' until it gets its own case.
                Case Else
                    DgvClienti.Cols(y).Visible = False
            End Select
        Next

    End Sub

End Class
