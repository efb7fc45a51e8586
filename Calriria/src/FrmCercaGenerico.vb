' Generic lookup dialog: the caller passes a table kind and an initial search text, the form
' queries the matching data class whenever the search box changes, and shows the result in the
' grid with a column layout for that kind. On selection it copies the chosen row's key and
' descriptions into the public fields for the caller to read. The constructor builds the DataTable
' schema, Load fills the search box and runs the first query through Filter, and ConnettiGriglia
' fills the grid before applying the layout. A confirmed selection closes and disposes the form,
' while cancel and cell double-click only hide it.
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.Types
Imports dbutility.CalriRia.Database
Imports Calriria.PublicVariabili
Public Class FrmCercaGenerico
    Private _CampoRicerca As String = ""
    ''' <summary>
    ''' Kind key compared in every Select Case of the form ("TIPO_EDITORE", "TIPO_CLIENTE",
    ''' "TIPO_COMUNE", "TIPO_COMUNE_ACCESS", "PROVINCE_AUTORE_DISTRIB"); any other value gets the
    ''' Case Else branches.
    ''' </summary>
    Private _TipoTabella As String = ""
    ''' <summary>
    ''' Table bound to the grid; for every kind except TIPO_CLIENTE each query replaces it with the
    ''' table returned by the data class.
    ''' </summary>
    Private _DtGenerico As DataTable
    Private _SubTitolo As String
    '''''''''''''''''''''''''''''''''
    'VALORI stuttura
    Public _id As Integer = -1
    Public _Codicestr As String = ""
    Public _Descrizione1 As String = ""
    Public _Descrizione2 As String = ""
    Public _Descrizione3 As String = ""
    Public _Descrizione4 As String = ""
    Public _Selezionato As Boolean = False
    Public _ErroreSearch As String = ""

    ''' <summary>
    ''' CostruisciDT runs after _TipoTabella is set because it picks the schema from that value.
    ''' </summary>
    Public Sub New(ByVal iTitolo As String, ByVal iSubTitolo As String, ByVal iCampoRicerca As String, ByVal iTipoTabella As String)
        InitializeComponent()
        Me.Text = iTitolo
        Me._SubTitolo = iSubTitolo
        Me._CampoRicerca = iCampoRicerca
        Me._TipoTabella = iTipoTabella
        Me.CostruisciDT()
    End Sub

    ''' <summary>
    ''' Assigning the search box raises TextChanged, and so Filter, only when the text actually
    ''' changes; the explicit Filter call makes sure the first query also runs when the initial text
    ''' equals the box's current text.
    ''' </summary>
    Private Sub FrmCercaGenerico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblTitolo.Text = Me._SubTitolo
        Me.fTextBoxSearch.Text = Me._CampoRicerca
        Me.Filter()
    End Sub
    ''' <summary>
    ''' Focus is set in Shown rather than Load because the form is not yet visible during Load.
    ''' </summary>
    Private Sub FrmCercaGenerico_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        Me.fTextBoxSearch.Focus()
    End Sub
    Private Sub ConnettiGriglia()

        ' For TIPO_CLIENTE this empties the prebuilt table before it is refilled; for the other
        ' kinds the table is replaced right after anyway.
        Me._DtGenerico.Rows.Clear()
        Select Case Me._TipoTabella

            Case "TIPO_EDITORE"
                Dim myAnagrafica As New ANEDI0F
                myAnagrafica.EDITORE = Me.fTextBoxSearch.Text
                ' Replacing the table drops the schema from CostruisciDT, so the grid's columns
                ' are those returned by the data class; query errors go to
                ' PublicVariabili._pErrore.
                Me._DtGenerico = myAnagrafica.GetRecord_AsDataTable(myAnagrafica, PublicVariabili._pErrore, True)

            ' Only kind that keeps the prebuilt Codice/Descrizione table: a source row with CODCLI
            ' 42 and NOME "ALFA   " becomes Codice "42", Descrizione "ALFA".
            Case "TIPO_CLIENTE"
                Dim myAnagrafica As New ANACLI0F
                myAnagrafica.NOME = Me.fTextBoxSearch.Text
                Dim miodtClienti As DataTable = myAnagrafica.GetRecord_AsDataTable(myAnagrafica, PublicVariabili._pErrore, True)
                Dim riga As Integer = 0
                For riga = 0 To miodtClienti.Rows.Count - 1
                    Dim miaRigaClienti As DataRow
                    miaRigaClienti = Me._DtGenerico.NewRow
                    miaRigaClienti("Codice") = miodtClienti.Rows(riga)("CODCLI").ToString()
                    ' "descrizione" resolves to the "Descrizione" column because DataTable column
                    ' lookup ignores case when the name is unique.
                    miaRigaClienti("descrizione") = miodtClienti.Rows(riga)("NOME").ToString().Trim()
                    Me._DtGenerico.Rows.Add(miaRigaClienti)
                Next
                ' Marks the copied rows as unchanged, so the table carries no pending additions.
                Me._DtGenerico.AcceptChanges()

            Case "TIPO_COMUNE"
                Dim myTable As New TBL_COMUNI
                myTable.Citta = Me.fTextBoxSearch.Text
                Me._DtGenerico = myTable._GetElencoCitta_asDataTable(myTable, PublicVariabili._pErrore, True)


            Case "TIPO_COMUNE_ACCESS"
                Dim myTable As New COMUNI
                myTable.COMUNE = Me.fTextBoxSearch.Text
                Me._DtGenerico = myTable.GetRecord_AsDataTable(myTable, PublicVariabili._pErrore, True)


            Case "PROVINCE_AUTORE_DISTRIB"
                Dim myTable As New PROVINCIA
                myTable.NOMEPROVINCIA = Me.fTextBoxSearch.Text
                Me._DtGenerico = myTable.GetRecord_AsDataTable(myTable, PublicVariabili._pErrore, True)

        End Select

        ' The grid is filled before the layout step because the layout methods address the columns
        ' that FillWithData creates.
        Me.fGrid.FillWithData(Me._DtGenerico)
        'formatto la griglia
        Select Case Me._TipoTabella
            Case "TIPO_EDITORE"
                Me.LayOutGridEditore()
            Case "TIPO_CLIENTE"
                Me.LayOutGrid()
            Case "TIPO_COMUNE"
                Me.LayOutComune()
            Case "TIPO_COMUNE_ACCESS"
                Me.LayOutComuneAccess()
            Case "PROVINCE_AUTORE_DISTRIB"
                Me.LayOutProvince()
        End Select
    End Sub
    ''' <summary>
    ''' Matches on the uppercased header text, so only EDITORE, COMUNE and INDI stay visible,
    ''' renamed and read-only; every other column, including CodEd, is hidden, yet hidden cells
    ''' still give their values when a selection is confirmed.
    ''' </summary>
    Private Sub LayOutGridEditore()
        Dim Colonna As Integer = 0
        For Colonna = 0 To fGrid.Cols.Count - 1
            Select Case fGrid.Cols(Colonna).Text.ToString().ToUpper
                Case "EDITORE"
                    fGrid.Cols(Colonna).Text = "Editore"
                    fGrid.Cols(Colonna).Visible = True
                    fGrid.Cols(Colonna).AutoWidth(True)
                    fGrid.Cols(Colonna).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                Case "COMUNE"
                    fGrid.Cols(Colonna).Text = "Comune"
                    fGrid.Cols(Colonna).Visible = True
                    fGrid.Cols(Colonna).AutoWidth(True)
                    fGrid.Cols(Colonna).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True
                Case "INDI"
                    fGrid.Cols(Colonna).Text = "Indirizzo"
                    fGrid.Cols(Colonna).Visible = True
                    fGrid.Cols(Colonna).AutoWidth(True)
                    fGrid.Cols(Colonna).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True

                Case Else
                    fGrid.Cols(Colonna).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Both client columns stay visible; only Descrizione is widened, and BeginUpdate/EndUpdate
    ''' batch the redraw.
    ''' </summary>
    Private Sub LayOutGrid()
        'formatto la colonna Descrizione 
        fGrid.BeginUpdate()
        fGrid.Cols("Descrizione").AutoWidth()
        fGrid.EndUpdate()
    End Sub
    ''' <summary>
    ''' Column keys must match those returned by _GetElencoCitta_asDataTable; Cod is hidden here but
    ''' still read when a selection is confirmed.
    ''' </summary>
    Private Sub LayOutComune()
        fGrid.BeginUpdate()
        fGrid.Cols("Id").Visible = False
        fGrid.Cols("Cod").Visible = False
        fGrid.Cols("Prov").Visible = True
        fGrid.Cols("Citta").Visible = True
        fGrid.Cols("Citta").AutoWidth(True)
        fGrid.Cols("cap").Visible = True
        fGrid.Cols("REgione").Visible = False
        fGrid.Cols("Prefisso").Visible = False
        fGrid.EndUpdate()
    End Sub
    ''' <summary>
    ''' IDComune and IdProvincia are hidden but still read by the selection handlers.
    ''' </summary>
    Private Sub LayOutComuneAccess()
        fGrid.Cols("IDComune").Visible = False
        fGrid.Cols("IDProvincia").Visible = False
        fGrid.Cols("Comune").Visible = True
        fGrid.Cols("Comune").AutoWidth(True)
        fGrid.Cols("CodiceComuneDiNascita").Visible = False
        fGrid.Cols("cap").Visible = True
    End Sub
    ''' <summary>
    ''' Keeps only the province code and the relabelled name visible; IdProvincia is what a
    ''' confirmed selection reads.
    ''' </summary>
    Private Sub LayOutProvince()
        fGrid.Cols("IdProvincia").Visible = False
        fGrid.Cols("idRegione").Visible = False
        fGrid.Cols("PROVINCIA").Visible = True
        fGrid.Cols("CapoluogoProvincia").Visible = False
        fGrid.Cols("nomeprovincia").Visible = True
        fGrid.Cols("nomeprovincia").Text = "Nome Provincia"
        fGrid.Cols("nomeprovincia").AutoWidth(True)

    End Sub


    ''' <summary>
    ''' Only the TIPO_CLIENTE schema survives a query; for the other kinds ConnettiGriglia replaces
    ''' this table. Case Else also covers TIPO_EDITORE and PROVINCE_AUTORE_DISTRIB.
    ''' </summary>
    Private Sub CostruisciDT()
        Me._DtGenerico = New DataTable("Generico")
        Select Case Me._TipoTabella
            Case "TIPO_CLIENTE"
                Me._DtGenerico.Columns.Add("Codice")
                Me._DtGenerico.Columns.Add("Descrizione")

            Case "TIPO_COMUNE"
                Me._DtGenerico.Columns.Add("Codice")
                Me._DtGenerico.Columns.Add("Comune")
                Me._DtGenerico.Columns.Add("Provincia")
                Me._DtGenerico.Columns.Add("Cap")

            Case "TIPO_COMUNE_ACCESS"
                Me._DtGenerico.Columns.Add("idComune")
                Me._DtGenerico.Columns.Add("Comune")

            Case Else
                Me._DtGenerico.Columns.Add("Codice")
                Me._DtGenerico.Columns.Add("Descrizione")

        End Select
    End Sub
    ''' <summary>
    ''' The grid's search-as-type text is uppercased while the query uses the raw box text: typing
    ''' "mil" sets "MIL" on the grid and queries with "mil".
    ''' </summary>
    Private Sub Filter()
        Dim SearchStr As String
        SearchStr = fTextBoxSearch.Text.ToUpper()
        fGrid.SearchAsType.SearchText = SearchStr
        Me.ConnettiGriglia()
    End Sub
    ''' <summary>
    ''' Handles both the button and a double-click anywhere on the grid.
    ''' </summary>
    Private Sub cmdSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fGrid.DoubleClick, cmdSeleziona.Click
        ' With an empty grid the fields are reset and the error text is set, then the form still
        ' closes.
        If fGrid.Rows.Count = 0 Then
            Me._id = -1
            Me._Codicestr = ""
            Me._Descrizione1 = ""
            Me._Descrizione2 = ""
            Me._Descrizione3 = ""
            Me._Selezionato = False
            Me._ErroreSearch = "Nessun Record Presente"
        Else
            Try
                ' Without a selected row the form stays open so the user can pick one.
                If Me.fGrid.SelectedRows.Count = 0 Then
                    MessageBox.Show("Non si è Selezionata nessuna riga" & vbCrLf & "Cliccare prima su una riga della griglia e poi cliccare sul SELEZIONA!!!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If


                ' Values come from CurRow, and each case overwrites only its own fields; the
                ' others keep whatever they held before.
                Select Case Me._TipoTabella

                    Case "TIPO_EDITORE"

                        Me._id = CInt(fGrid.CurRow.Cells("CodEd").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Editore").Value)
                        Me._Selezionato = True
                        Me._ErroreSearch = ""

                    Case "TIPO_COMUNE"

                        Me._Codicestr = CStr(fGrid.CurRow.Cells("Cod").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Citta").Value)
                        Me._Descrizione2 = CStr(fGrid.CurRow.Cells("Prov").Value)
                        Me._Descrizione3 = CStr(fGrid.CurRow.Cells("Cap").Value)
                        Me._Selezionato = True
                        Me._ErroreSearch = ""

                    Case "TIPO_COMUNE_ACCESS"

                        Me._Codicestr = CStr(fGrid.CurRow.Cells("idComune").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Comune").Value)
                        Me._Descrizione2 = CStr(fGrid.CurRow.Cells("IdProvincia").Value)
                        Me._Descrizione3 = CStr(fGrid.CurRow.Cells("Cap").Value)
                        Me._Selezionato = True
                        Me._ErroreSearch = ""

                    ' Sets only _id and _Selezionato; _ErroreSearch keeps its previous value.
                    Case "PROVINCE_AUTORE_DISTRIB"
                        Me._id = CInt(fGrid.CurRow.Cells("IDProvincia").Value)
                        Me._Selezionato = True
                    Case "TIPO_CLIENTE"
                        ' Codice holds CODCLI as text, so "42" becomes 42; a value CInt cannot
                        ' convert throws into the Catch below.
                        Me._id = CInt(fGrid.CurRow.Cells("Codice").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Descrizione").Value)
                        Me._Selezionato = True
                        Me._ErroreSearch = ""
                    Case Else
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Descrizione").Value)
                        Me._Selezionato = True
                        Me._ErroreSearch = ""
                End Select

            Catch ex As Exception
                ' Any failure, such as a missing column or a failed conversion, leaves the form
                ' unselected and stores the full exception text for the caller.
                Me._Selezionato = False
                Me._ErroreSearch = ex.ToString()
            End Try
        End If

        ' The public fields stay readable after Dispose because they are plain fields of the
        ' instance.
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Cancel clears every result field and hides the form, so the instance remains usable by the
    ''' caller.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me._id = -1
        Me._Codicestr = ""
        Me._Descrizione1 = ""
        Me._Descrizione2 = ""
        Me._Descrizione3 = ""
        Me._Selezionato = False
        Me._ErroreSearch = ""
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each keystroke re-runs Filter, which queries the database again and rebuilds the grid.
    ''' </summary>
    Private Sub fTextBoxSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fTextBoxSearch.TextChanged

        Me.Filter()

    End Sub

    ''' <summary>
    ''' Unlike the button path, this never sets _Selezionato or _ErroreSearch, swallows any
    ''' exception, and clears _Descrizione2/_Descrizione3 for TIPO_COMUNE_ACCESS instead of filling
    ''' them.
    ''' </summary>
    Private Sub fGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As TenTec.Windows.iGridLib.iGCellDoubleClickEventArgs) Handles fGrid.CellDoubleClick
        ' Only _id, _Codicestr and _Descrizione1 are reset here; the other fields keep earlier
        ' values.
        If fGrid.Rows.Count = 0 Then
            Me._id = -1
            Me._Codicestr = ""
            Me._Descrizione1 = ""
        Else
            Try
                Select Case Me._TipoTabella

                    Case "TIPO_EDITORE"
                        Me._id = CInt(fGrid.CurRow.Cells("CodEd").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Editore").Value)

                    Case "TIPO_COMUNE"

                        Me._Codicestr = CStr(fGrid.CurRow.Cells("Cod").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Citta").Value)
                        Me._Descrizione2 = CStr(fGrid.CurRow.Cells("Prov").Value)
                        Me._Descrizione3 = CStr(fGrid.CurRow.Cells("Cap").Value)

                    Case "TIPO_COMUNE_ACCESS"

                        Me._Codicestr = CStr(fGrid.CurRow.Cells("IDComune").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Comune").Value)
                        Me._Descrizione2 = ""
                        Me._Descrizione3 = ""

                    Case "TIPO_CLIENTE"
                        Me._id = CInt(fGrid.CurRow.Cells("Codice").Value)
                        Me._Descrizione1 = CStr(fGrid.CurRow.Cells("Descrizione").Value)

                    Case Else
                End Select

            Catch ex As Exception
            End Try
        End If
        Me.Hide()
    End Sub
End Class
