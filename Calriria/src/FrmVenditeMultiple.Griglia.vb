' Manages the line items of a multi-item sale in this form. Inserisci adds a book, or merges more
' copies of it, into two parallel tables: _DtMagazinoInsert holds one row per book for stock
' movements, and _DtFrontEnd holds the rows the grid shows. _HashIdLibri records which book ids
' already have rows, so each book gets one row in each table. ConnettiGriglia then rebinds
' IGridRisultato from _DtFrontEnd, colours the stock cells against the quantities sold, recomputes
' _totaledocumento from the Tot column, rebuilds the subtotals and reapplies the column layout, in
' that order.
Imports dbutility.CalriRia
Imports System.Windows.Forms.Keys
Imports System.Windows.Forms

Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports dbutility.CalriRia.Database.Utility
Imports dbutility.CalriRia.Database.Mapping
Imports System.Xml.Serialization
Imports Calriria.XsdDocumenti
Imports DevComponents.Editors
Imports System.Data.OleDb
Imports Calriria.Utility.formValidation
Imports DevComponents.DotNetBar.Controls
Imports Calriria.Utility
Imports TenTec.Windows.iGridLib
Imports Calriria.UC_Layout_Ricerca

Partial Public Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "DOCUMENTO CONTABILE"

    ''' <summary>
    ''' Adds quantity iQuantita of book iCdPar at unit price prezzo as type 1, 2 or 3, or adds it to
    ''' the book's existing rows. For example, a first call with type 1, quantity 2 and price 10
    ''' gives Qta_Nuovo 2, Prezzo1 20 and Tot 20. A second call for the same book with type 2,
    ''' quantity 1 and price 8 gives Qta_Usato 1, Prezzo2 8 and Tot 28, while PREZZO_SCONTATO stays
    ''' 10.
    ''' </summary>
    Private Sub Inserisci(ByVal iCdPar As Integer, ByVal itipoQta As Integer, ByVal iQuantita As Integer, _
                     ByVal prezzo As Double, ByVal iFlagConnettiGriglia As Boolean, ByVal IFlagDaRicerca As Boolean)
        Dim row As DataRow
        Dim rowfrontend As DataRow
        Dim Numrighe As Integer = 0
        ' The object built from iCdPar supplies the ISBN, title, author and list price (EURO)
        ' copied into the new rows below.
        Dim oLibro As New ANLIB0F(iCdPar)

        If _HashIdLibri IsNot Nothing Then
            ' The count before insertion is stored as the value for the new key, so it is the
            ' zero-based position the new row takes. With three books already listed, the new one
            ' is stored as "3".
            Numrighe = _HashIdLibri.Count
        End If
        ' A key that is already present means the book is on the document, and control goes to the
        ' merge branch instead of creating new rows.
        If _HashIdLibri.Item(iCdPar) Is Nothing Then

            _HashIdLibri.Add(iCdPar, Numrighe.ToString.Trim)
            Numrighe += 1

            row = _DtMagazinoInsert.NewRow
            rowfrontend = _DtFrontEnd.NewRow

            '------------------------
            '   _DtMagazinoInsert 
            '------------------------

            row("DataIns") = Now
            ' The document number is read from the text box only when the row is created; later
            ' merges for the same book leave it unchanged.
            row("NDoc") = TxtNumDoc.Text
            row("ISBN") = oLibro.CODISBN
            row("Fk_Analib") = iCdPar
            ' The type codes are 1 nuovo, 2 usato and 3 (saggio column). Any other value sets none
            ' of the three quantity columns on this row.
            Select Case itipoQta
                Case 1 ' nuovo
                    row("Qta_Nuovo") = iQuantita
                    row("Qta_Usato") = 0
                    row("Qta_Saggio") = 0
                Case 2 'usato
                    row("Qta_Nuovo") = 0
                    row("Qta_Usato") = iQuantita
                    row("Qta_Saggio") = 0
                Case 3
                    row("Qta_Nuovo") = 0
                    row("Qta_Usato") = 0
                    row("Qta_Saggio") = iQuantita
            End Select
            ' Prezzo here is the unit price as passed, not multiplied by quantity, unlike the
            ' front-end amounts.
            row("Prezzo") = prezzo
            ' These fixed values mark every row built here as a counter sale with operation code
            ' SCA, stamped with the current year.
            row("FkDISTRIB") = -1
            row("Provenienza") = "VENDUTO AL BANCO"
            row("TIPO_OPERAZIONE") = "SCA"
            row("Anno") = Now.Year
            ' If the discount combo's selected value cannot be stored in the column, the row falls
            ' back to -1.
            Try
                row("idTipoSconto") = cmbSconti.SelectedValue
            Catch ex As Exception
                row("idTipoSconto") = -1
            End Try


            '------------------------
            '   _DtFrontEnd
            '------------------------

            rowfrontend("Isbn") = oLibro.CODISBN
            rowfrontend("Fk_ANALIB") = iCdPar
            rowfrontend("Titolo") = oLibro.TITOLO
            rowfrontend("Autore") = oLibro.AUTORE

            ' The front-end row spreads the line amount over Prezzo1..3 by type. For example, type
            ' 2 with quantity 3 and price 12.5 gives Prezzo2 = 37.5, and Prezzo1 and Prezzo3 stay
            ' 0.
            Select Case itipoQta
                Case 1 ' nuovo
                    rowfrontend("Qta_Nuovo") = iQuantita
                    rowfrontend("Qta_Usato") = 0
                    rowfrontend("Qta_Saggio") = 0


                    rowfrontend("Prezzo1") = prezzo * iQuantita
                    rowfrontend("Prezzo2") = 0
                    rowfrontend("Prezzo3") = 0

                Case 2 'usato
                    rowfrontend("Qta_Nuovo") = 0
                    rowfrontend("Qta_Usato") = iQuantita
                    rowfrontend("Qta_Saggio") = 0


                    rowfrontend("Prezzo1") = 0
                    rowfrontend("Prezzo2") = prezzo * iQuantita
                    rowfrontend("Prezzo3") = 0
                Case 3
                    rowfrontend("Qta_Nuovo") = 0
                    rowfrontend("Qta_Usato") = 0
                    rowfrontend("Qta_Saggio") = iQuantita


                    rowfrontend("Prezzo1") = 0
                    rowfrontend("Prezzo2") = 0
                    rowfrontend("Prezzo3") = prezzo * iQuantita
            End Select

            ' On the manual path the below-stock flag comes from the checkbox. On the search path
            ' popolaMagazzino runs first and the flag is forced to False.
            If IFlagDaRicerca = False Then
                rowfrontend("SottoScorta") = CkInserissciSottoScorta.Checked
            Else
                Call popolaMagazzino(oLibro.CODISBN, IFlagDaRicerca)
                rowfrontend("SottoScorta") = False
            End If

            ' Stock values are read from the iGiacenza controls after the branch above, so on the
            ' search path they hold whatever popolaMagazzino left there.
            rowfrontend("Giacenza1") = iGiacenza1.Value
            rowfrontend("Giacenza2") = iGiacenza2.Value
            rowfrontend("Giacenza3") = iGiacenza3.Value
            ' Prezzo shows the book's list price, PREZZO_SCONTATO shows the unit price actually
            ' charged, and Tot is their line total.
            rowfrontend("Prezzo") = oLibro.EURO
            rowfrontend("PREZZO_SCONTATO") = prezzo
            rowfrontend("Tot") = iQuantita * prezzo
            ' The running total is only a provisional figure, because ConnettiGriglia rebuilds it
            ' from the Tot column.
            _totaledocumento = _totaledocumento + (iQuantita * prezzo)
            '----------------------------
            '   ADD
            '________________

            _DtFrontEnd.Rows.Add(rowfrontend)
            ' Both rows are added together so each table holds exactly one row per book, matched
            ' by Fk_Analib.
            _DtMagazinoInsert.Rows.Add(row)

        Else 'elemento gia' aggiunto-->aggiorno le qta 

            ' In the merge branch only quantities and amounts grow. The list price, discounted
            ' price, stock values and below-stock flag keep the values from the first insert.
            Dim iKeyCode As Integer = iCdPar
            For Each r As Object In _DtFrontEnd.Rows
                If r("Fk_AnaLib") = iKeyCode Then
                    Dim qta As Integer = 0
                    Select Case itipoQta
                        Case 1 ' nuovo
                            r("Qta_Nuovo") += iQuantita
                            qta = CInt(r("Qta_Nuovo"))

                            r("Prezzo1") += prezzo * iQuantita

                        Case 2 'usato
                            r("Qta_Usato") += iQuantita
                            qta = CInt(r("Qta_Usato"))

                            r("Prezzo2") += prezzo * iQuantita

                        Case 3
                            r("Qta_Saggio") += iQuantita
                            qta = CInt(r("Qta_Saggio"))

                            r("Prezzo3") += prezzo * iQuantita
                    End Select
                    ' Tot grows by the prezzo argument times the added quantity, the same as the
                    ' per-type Prezzo1..3 above.
                    prezzo = iQuantita * prezzo
                    qta = r("Qta_Nuovo") + r("Qta_Usato") + r("Qta_Saggio")
                    r("Tot") += prezzo
                    ' The hash guarantees a single front-end row per book, so the search stops at
                    ' the first match.
                    Exit For
                End If
            Next

            ' The stock-movement row gets only its quantity increased; its unit Prezzo stays the
            ' price of the first insert for this book.
            For Each row1 As Object In _DtMagazinoInsert.Rows
                If row1("Fk_AnaLib") = iKeyCode Then
                    Select Case itipoQta
                        Case 1 ' nuovo
                            row1("Qta_Nuovo") += iQuantita
                        Case 2 'usato
                            row1("Qta_Usato") += iQuantita

                        Case 3
                            row1("Qta_Saggio") += iQuantita
                    End Select


                End If
            Next
        End If
        '-------------------------------
        '   AccepChanges EsStandoni

        _DtFrontEnd.AcceptChanges()
        _DtMagazinoInsert.AcceptChanges()
        ' Callers adding several books can pass False and bind once at the end, avoiding a grid
        ' rebuild per item.
        If iFlagConnettiGriglia Then ConnettiGriglia()
    End Sub


    ''' <summary>
    ''' Aggiunge le righe alla griglia e agli standoni
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ConnettiGriglia()
        ' DataBinding::

        ' Connetto la Griglia
        IGridRisultato.FillWithData(_DtFrontEnd)
        ' Colouring must follow FillWithData, because refilling the grid recreates its cells and
        ' drops earlier cell colours.
        ControllaColoriGrid()


        iGSubtotalManager.ForeColor = Color.Black

        iGSubtotalManager.BackColor = Color.LightGreen
        'count tot.document
        _totaledocumento = 0
        For i As Integer = 0 To _DtFrontEnd.Rows.Count - 1
            _totaledocumento += _DtFrontEnd.Rows(i).Item("tot")
        Next

        ' LayOutGriglia must run after a fresh FillWithData: it matches columns by their original
        ' header text and renames them. A second run without refilling would no longer match the
        ' names and would hide every column through Case Else.
        ManipolaSubTotals()
        LayOutGriglia()
    End Sub

    Private Sub ManipolaSubTotals()
        ' Existing subtotals are hidden first so repeated calls do not stack duplicate subtotal
        ' rows.
        iGSubtotalManager.HideSubtotals(Me.IGridRisultato)

        iGSubtotalManager.ShowSubtotalsInCells = True

        ' These are column positions as filled from _DtFrontEnd, so reordering that table's
        ' columns changes which ones get totalled.
        Dim quali() As Integer = {8, 9}
        iGSubtotalManager.ShowSubtotals(IGridRisultato, quali)
    End Sub

    ''' <summary>
    ''' Controlla nela griglia di vendita che le Qta vendute nn superino le qta di magazzino
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControllaColoriGrid()
        Dim boldFont As New Font("Tahoma", 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim allarme As Boolean = False

        ' Each of the three stock cells is checked against its own quantity column: Giacenza1
        ' against QTA_NUOVO, Giacenza2 against QTA_USATO and Giacenza3 against QTA_SAGGIO.
        For i As Integer = 0 To Me.IGridRisultato.Rows.Count - 1

            'Giacenza1
            Select Case Me.IGridRisultato.Rows(i).Cells("Giacenza1").Value
                ' Zero stock always turns the cell coral and raises the alarm, even if nothing of
                ' that type is being sold.
                Case 0
                    Me.IGridRisultato.Rows(i).Cells("Giacenza1").BackColor = Color.LightCoral
                    Me.IGridRisultato.Rows(i).Cells("Giacenza1").ForeColor = Color.DarkBlue
                    allarme = True
                ' Positive stock is yellow and raises the alarm when the quantity sold exceeds it,
                ' for example stock 3 with 5 sold. Otherwise it is green. Negative stock matches
                ' no case, so it keeps its previous colour and raises no alarm.
                Case Is > 0

                    ' The comparison is strictly greater, so selling exactly the quantity in stock
                    ' stays green.
                    If Me.IGridRisultato.Rows(i).Cells("QTA_NUOVO").Value > Me.IGridRisultato.Rows(i).Cells("Giacenza1").Value Then
                        Me.IGridRisultato.Rows(i).Cells("Giacenza1").BackColor = Color.LightYellow
                        Me.IGridRisultato.Rows(i).Cells("Giacenza1").ForeColor = Color.DarkBlue
                        allarme = True
                    Else
                        Me.IGridRisultato.Rows(i).Cells("Giacenza1").BackColor = Color.LightGreen
                        Me.IGridRisultato.Rows(i).Cells("Giacenza1").ForeColor = Color.DarkBlue
                    End If
            End Select

            'Giacenza2
            Select Case Me.IGridRisultato.Rows(i).Cells("Giacenza2").Value
                ' Same rule as Giacenza1, applied to the second stock column.
                Case 0
                    Me.IGridRisultato.Rows(i).Cells("Giacenza2").BackColor = Color.LightCoral
                    Me.IGridRisultato.Rows(i).Cells("Giacenza2").ForeColor = Color.DarkBlue
                    allarme = True
                Case Is > 0

                    If Me.IGridRisultato.Rows(i).Cells("QTA_USATO").Value > Me.IGridRisultato.Rows(i).Cells("Giacenza2").Value Then
                        Me.IGridRisultato.Rows(i).Cells("Giacenza2").BackColor = Color.LightYellow
                        Me.IGridRisultato.Rows(i).Cells("Giacenza2").ForeColor = Color.DarkBlue
                        allarme = True
                    Else
                        Me.IGridRisultato.Rows(i).Cells("Giacenza2").BackColor = Color.LightGreen
                        Me.IGridRisultato.Rows(i).Cells("Giacenza2").ForeColor = Color.DarkBlue
                    End If
            End Select

            'Giacenza3
            Select Case Me.IGridRisultato.Rows(i).Cells("Giacenza3").Value
                ' Same rule as Giacenza1, applied to the third stock column.
                Case 0
                    Me.IGridRisultato.Rows(i).Cells("Giacenza3").BackColor = Color.LightCoral
                    Me.IGridRisultato.Rows(i).Cells("Giacenza3").ForeColor = Color.DarkBlue
                    allarme = True
                Case Is > 0

                    If Me.IGridRisultato.Rows(i).Cells("QTA_SAGGIO").Value > Me.IGridRisultato.Rows(i).Cells("Giacenza3").Value Then
                        Me.IGridRisultato.Rows(i).Cells("Giacenza3").BackColor = Color.LightYellow
                        Me.IGridRisultato.Rows(i).Cells("Giacenza3").ForeColor = Color.DarkBlue
                        allarme = True
                    Else
                        Me.IGridRisultato.Rows(i).Cells("Giacenza3").BackColor = Color.LightGreen
                        Me.IGridRisultato.Rows(i).Cells("Giacenza3").ForeColor = Color.DarkBlue
                    End If
            End Select
        Next

        ' One alarming cell anywhere in the grid is enough to show the label and image. DoEvents
        ' and Refresh let the label repaint immediately.
        If allarme Then
            Application.DoEvents()
            Me.LabelAlarm.Visible = True
            Me.LabelAlarm.Refresh()

            Me.imgallarme.Visible = True
        Else
            Application.DoEvents()
            Me.LabelAlarm.Visible = False
            Me.LabelAlarm.Refresh()

            Me.imgallarme.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Formatta le colonne e rende le colonne readonly
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LayOutGriglia()
        ' Formatta le colonne e rende le colonne readonly

        Dim boldFont As New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        ' Columns are matched by header text in upper case, so the match depends on the header
        ' still holding the data column name.
        For i As Integer = 0 To Me.IGridRisultato.Cols.Count - 1
            Select Case IGridRisultato.Cols.Item(i).Text.ToString.ToUpper
                Case "GIACENZA1"
                    Me.IGridRisultato.Cols.Item(i).Text = "Giac. 1"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "GIACENZA2"
                    Me.IGridRisultato.Cols.Item(i).Text = "Giac. 2"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "GIACENZA3"
                    Me.IGridRisultato.Cols.Item(i).Text = "Giac. 3"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "ISBN"
                    Me.IGridRisultato.Cols.Item(i).Text = "Isbn"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "AUTORE"
                    Me.IGridRisultato.Cols.Item(i).Text = "Autore"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "TITOLO"
                    Me.IGridRisultato.Cols.Item(i).Text = "Titolo"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    ' Only the title gets a fixed width; the other visible columns size themselves
                    ' to their content.
                    Me.IGridRisultato.Cols.Item(i).Width = 180
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "QTA_NUOVO"
                    Me.IGridRisultato.Cols.Item(i).Text = "Qta 1"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "QTA_USATO"
                    Me.IGridRisultato.Cols.Item(i).Text = "Qta 2"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "QTA_SAGGIO"
                    Me.IGridRisultato.Cols.Item(i).Text = "Qta 3"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True

                Case "PREZZO"
                    Me.IGridRisultato.Cols.Item(i).Text = "(€) Unit."
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    ' The values show with a euro sign and two decimals, for example 1234.5 as
                    ' €1,234.50, with separators following the current culture.
                    Me.IGridRisultato.Cols.Item(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.BackColor = Color.LightBlue
                    Me.IGridRisultato.Cols.Item(i).CellStyle.Font = boldFont
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True


                Case "PREZZO_SCONTATO"
                    Me.IGridRisultato.Cols.Item(i).Text = "(€) Scontato"
                    Me.IGridRisultato.Cols.Item(i).Visible = True

                    Me.IGridRisultato.Cols.Item(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridRisultato.Cols.Item(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    Me.IGridRisultato.Cols.Item(i).CellStyle.BackColor = Color.Silver
                    Me.IGridRisultato.Cols.Item(i).CellStyle.Font = boldFont
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    ' The discounted price is one of only two columns left editable; the other is
                    ' SOTTOSCORTA.
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.False


                Case "TOT"
                    Me.IGridRisultato.Cols.Item(i).Text = "(€) Totale"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    Me.IGridRisultato.Cols.Item(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    Me.IGridRisultato.Cols.Item(i).CellStyle.BackColor = Color.LightGreen
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.True
                    Me.IGridRisultato.Cols.Item(i).CellStyle.Font = boldFont


                Case "SOTTOSCORTA"
                    Me.IGridRisultato.Cols.Item(i).Text = "Scorta"
                    Me.IGridRisultato.Cols.Item(i).Visible = True
                    ' The below-stock flag is shown as an editable checkbox.
                    Me.IGridRisultato.Cols.Item(i).CellStyle.Type = iGCellType.Check
                    Me.IGridRisultato.Cols.Item(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    Me.IGridRisultato.Cols.Item(i).AutoWidth(True)
                    Me.IGridRisultato.Cols.Item(i).CellStyle.ReadOnly = iGBool.False

                ' Any column not listed above is hidden, including Fk_ANALIB and the per-type
                ' amounts Prezzo1..3.
                Case Else
                    Me.IGridRisultato.Cols.Item(i).Visible = False
            End Select
        Next

    End Sub

#End Region

End Class
