' Exports and prints the order for the distributor of the selected grid row, and also handles the
' form's detail-panel toggle and exit. The print handler runs a control dialog first and stops
' unless it succeeds. It then resolves the export folder and exports the detail table. Next it
' turns every .TMP file in that folder into an .XLS workbook through trasfomaInExcel, deleting a
' .TMP only when _ConversioneExcelRiuscita reports success. After the print preview, a definitive
' print marks the matching order records as fulfilled and printed.
Imports System.IO
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping

Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form



#Region "Metodi e Funzioni"

    ''' <summary>
    ''' Set only by trasfomaInExcel and read by the caller right after each call, so each
    ''' conversion's outcome is known before its .TMP file is deleted.
    ''' </summary>
    Private _ConversioneExcelRiuscita As Boolean = False

    ''' <summary>
    ''' Writes each semicolon-separated line as one worksheet row through Excel automation
    ''' (late-bound COM). The workbook is saved next to inomeFile with the same name and an .XLS
    ''' extension; indiceFile is not read.
    ''' </summary>
    Private Sub trasfomaInExcel(ByVal iarrayFile() As String, ByVal indiceFile As Integer, ByVal inomeFile As String)
        Dim xlap As Object = Nothing
        ' Records the IDs of Excel processes already running, so the cleanup at the end closes
        ' only the instance this call starts.
        Dim excelPrima As New List(Of Integer)
        For Each p As Process In Process.GetProcessesByName("EXCEL")
            excelPrima.Add(p.Id)
        Next
        ' Reset first so that every early exit below leaves the flag False and the caller keeps
        ' the .TMP file.
        _ConversioneExcelRiuscita = False
        Try
            'Verifichiamo ora che Excel sia installato
            xlap = CreateObject("Excel.Application")
            ' CreateObject throws when Excel is not registered; both paths show the same notice
            ' and return without creating a workbook.
            If xlap Is Nothing Then
                MessageBox.Show("Nessuna versione di Excel è installata sulla Vs. Macchina", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Nessuna versione di Excel è installata sulla Vs. Macchina", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        'ATTIVIAMO IL NOSTRO EXCEL
        Try
            ' Lets the form repaint during a conversion that can be long; the same call runs once
            ' per source line below.
            Application.DoEvents()
            With xlap
                ' One sheet per new workbook, so Worksheets(1) is the only sheet and receives all
                ' the data.
                .SheetsInNewWorkbook = 1
                .workbooks.add()  'aggiungo il foglio
                .Worksheets(1).Select()
                Dim ivalore As String
                If iarrayFile.Length <> 0 Then
                    For f As Integer = 0 To iarrayFile.Length - 1
                        Application.DoEvents()
                        ' Field i of line f goes to cell (f+1, i+1), because Excel cells are
                        ' 1-based; e.g. "12;ABC" on the first line puts 12 in A1 and ABC in B1.
                        Dim arrayRigo() As String = iarrayFile(f).Split(";")
                        ' A line with no semicolon, such as a trailing empty line, writes nothing
                        ' and leaves its worksheet row blank.
                        If arrayRigo.Length > 1 Then
                            For i As Integer = 0 To arrayRigo.Length - 1
                                Dim Lunghezza As Integer = arrayRigo(i).ToString().Trim().Length
                                Select Case Lunghezza
                                    ' Only numeric values of 1 to 3 characters become integers
                                    ' with format "0". Longer values, such as ISBN codes, are kept
                                    ' as text ("@") so leading zeros and long digit strings stay
                                    ' unchanged.
                                    Case 1 To 3
                                        If IsNumeric(arrayRigo(i).ToString()) Then
                                            .cells(f + 1, i + 1).NumberFormat = "0"
                                            .Cells(f + 1, i + 1).Value = CInt(arrayRigo(i).ToString())
                                        Else
                                            .cells(f + 1, i + 1).NumberFormat = "@"
                                            .Cells(f + 1, i + 1).Value = arrayRigo(i).ToString().Trim()
                                        End If
                                    Case Else
                                        .cells(f + 1, i + 1).NumberFormat = "@"
                                        .Cells(f + 1, i + 1).Value = arrayRigo(i).ToString().Trim()
                                End Select
                            Next
                        Else
                            ivalore = ""
                        End If
                        'FINE RIGA
                    Next
                End If
                'ora salviamo il tutto
                .DisplayAlerts = False
                ' Replaces only the extension of the full path; e.g.
                ' C:\Exp\ORD1.TMP becomes C:\Exp\ORD1.XLS.
                Dim nomeproxexport As String = Path.ChangeExtension(inomeFile, ".XLS")
                ' File format 56 is Excel's 97-2003 workbook format (xlExcel8), which matches the
                ' .XLS extension. DisplayAlerts = False lets an existing file be overwritten
                ' without a prompt.
                .ActiveCell.Worksheet.SaveAs(nomeproxexport, Fileformat:=56)
                ' Set only after SaveAs returns; an exception anywhere above skips it and the
                ' caller keeps the .TMP.
                _ConversioneExcelRiuscita = True

            End With
            ' Releasing the COM reference does not by itself end the Excel process, which is why
            ' the kill pass below follows.
            If System.Runtime.InteropServices.Marshal.IsComObject(xlap) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(xlap)
            xlap = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        'ammazziamolo in ogni caso  excel
        Try
            ' Ends only the EXCEL processes that were not running before the conversion began,
            ' and runs even when the conversion failed.
            Dim excelProcs() As Process
            excelProcs = Process.GetProcessesByName("EXCEL")
            For Each Process As Process In excelProcs
                If Not excelPrima.Contains(Process.Id) Then
                    Process.Kill()
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Events"


    ''' <summary>
    ''' Only flips the panel's Expanded state and its label. The grid resizing happens in
    ''' ExpDettaglio_ExpandedChanged, which runs for every change of that state.
    ''' </summary>
    Private Sub TDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDettaglio.Click
        If ExpDettaglio.Expanded = False Then

            ExpDettaglio.Expanded = True
            TDettaglio.Text = "Meno Dettaglio"
            TDettaglio.ForeColor = Color.Maroon
        Else

            ExpDettaglio.Expanded = False
            TDettaglio.Text = "Piu Dettaglio"
            TDettaglio.ForeColor = Color.Navy
        End If

    End Sub

    ''' <summary>
    ''' Collapsing gives the grid the panel's 265 pixels and expanding takes them back, so the two
    ''' cases cancel out. The label and colour are set here too, so they follow the panel whatever
    ''' changed it.
    ''' </summary>
    Private Sub ExpDettaglio_ExpandedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.ExpandedChangeEventArgs) Handles ExpDettaglio.ExpandedChanged
        If ExpDettaglio.Expanded = False Then
            panelEx_Griglia.Height += 265
            TDettaglio.Text = "Piu Dettaglio"
            TDettaglio.ForeColor = Color.Navy
        Else
            TDettaglio.Text = "Meno Dettaglio"
            TDettaglio.ForeColor = Color.Maroon
            panelEx_Griglia.Height -= 265

        End If
    End Sub


    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        ' Dispose after Close releases the form's controls right away.
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub OpenFileDialogOrdine_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        _PathEsportazione = FolderBrowserEsporta.SelectedPath
    End Sub


    Private Sub TStampa_Riepilogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStampa_Riepilogo.Click
        ' Prints the summary of all orders in _DtOrdini for the chosen date; -1 is passed in the
        ' row-index slot because no grid row is involved.
        Dim Frm As New FrmStampeOrdini("RIEPILOGOORDINI", _DtOrdini, 1, ComboDateOrdini.SelectedValue.ToString().Trim(), -1, "Stampa Riepilogo Ordine Del " & ComboDateOrdini.SelectedValue.ToString().Trim(), CkOrdiniEvasi.Checked, False)
        Frm.ShowDialog()
    End Sub


    Private Sub TStampa_RigoSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStampa_RigoSel.Click
        ' Every later step reads the first selected row, so the handler stops when no row is
        ' selected.
        If (DGvOrdiniConEditore.SelectedRows Is Nothing OrElse DGvOrdiniConEditore.SelectedRows.Count = 0) Then
            MessageBox.Show("Attenzione !!! " & vbNewLine & "Selezionare prima una riga", "Selezione Necessaria ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim iriga_grid As Integer = DGvOrdiniConEditore.SelectedRows(0).Index
        Dim iCod_distr As Integer = CInt(DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value)
        Dim cDist As New ANADIS0F(iCod_distr)
        ' The distributor name comes from DGVOrdini's selected row, while the distributor and
        ' publisher codes come from DGvOrdiniConEditore.
        Dim _titolomaschera As String = "Stampa Ordine Per il Distributore " & DGVOrdini.SelectedRows(0).Cells("Distributore").Value.ToString()
        Dim cEditore As New ANEDI0F(CInt(DGvOrdiniConEditore.SelectedRows(0).Cells("CodeD").Value))
        Dim frmcontrollo As New FrmControlloStampaOrdini(_titolomaschera, cEditore.RAGGEDI, iCod_distr, CDate(ComboDateOrdini.Text))
        frmcontrollo.ShowDialog()
        ' The control dialog returns its choices through public fields; they are copied before
        ' Close, and a False _Esito cancels the export, the conversion and the print.
        If Not frmcontrollo._Esito Then
            frmcontrollo.Close()
            Exit Sub
        End If
        Dim iflagdefinitivo As Boolean = frmcontrollo._FlagStampaDefinitiva
        Dim ipathfile As String = frmcontrollo._pathFile
        Dim iFlagEsportafile As Boolean = frmcontrollo._FlagEsportaFile
        Dim iNomeFileEsportazione As String = frmcontrollo._NomeFileEsportazione
        frmcontrollo.Close()
        '-----------------------------------esportazione ------------------------------------------------
        If ipathfile.Trim().Length > 0 Then
            ' An empty configured export folder is asked for once; a non-empty choice is saved
            ' through APP_CONFIG, so later runs take the configured folder.
            If InfoAzienda._cAppConfig.PathEsportazioni.Trim().Length = 0 Then
                FolderBrowserEsporta.ShowDialog()
                _PathEsportazione = FolderBrowserEsporta.SelectedPath
                'salviamo Path Standard delle esportazioni
                If _PathEsportazione.Trim().Length > 0 Then
                    Dim AppConfig As New APP_CONFIG
                    AppConfig._AggiornaPathEsportazioni(_PathEsportazione, _pErrore)
                End If
            Else
                _PathEsportazione = InfoAzienda._cAppConfig.PathEsportazioni
            End If
            ' A file export needs the distributor's client code. When none is stored, one is asked
            ' for; an empty answer stops the whole operation before anything is printed.
            If cDist.CodCli.Trim.Length = 0 AndAlso iFlagEsportafile Then
                Dim frmedit As New FrmCodiceDistrib(iCod_distr, cDist.DESCRI)
                frmedit.ShowDialog()
                If frmedit._CodCli.Trim.Length = 0 Then
                    BookMessageBox.ShowAlert("Attenzione", "Codice non Assegnato <br/> impossibile continuare!!!")
                    frmedit.Close()
                    Exit Sub
                Else
                    cDist.CodCli = frmedit._CodCli
                    frmedit.Close()
                End If
            End If
            ' The export also needs a resolved folder; when the folder browser is cancelled, no
            ' file is written but printing continues.
            If iFlagEsportafile AndAlso ipathfile.Trim().Length > 0 Then
                If _PathEsportazione.Trim().Length > 0 Then
                    EsportaFile(ipathfile, cDist.CodCli, iNomeFileEsportazione, _DtDettaglio, _PathEsportazione)
                End If
            End If
        End If
        '-------------------------------------------fine esportazione -------------------------------------------------------------
        'ora eseguiamo la conversione dei tmp in xls
        If Directory.Exists(_PathEsportazione) Then
            Dim utlity As New FileUtility.Utility
            Dim arrayFileTMP() As String = utlity.getListaFile(_PathEsportazione, "*.TMP")
            If arrayFileTMP.Length > 0 Then
                For Fi As Integer = 0 To arrayFileTMP.Length - 1
                    Dim ictesto As String = utlity.LeggiFile(arrayFileTMP(Fi))
                    ' Split receives only the first character of the new line the file was written
                    ' with (CR on Windows, LF under Mono), so on Windows each line after the first
                    ' keeps a leading line feed; the trims in trasfomaInExcel remove it from the
                    ' stored text values.
                    Dim arraytesto() As String = ictesto.Split(Environment.NewLine)
                    trasfomaInExcel(arraytesto, Fi, arrayFileTMP(Fi))
                    _pErrore = ""
                    If _ConversioneExcelRiuscita Then
                        utlity.DeleteFile(arrayFileTMP(Fi), _pErrore)
                    End If
                Next
            End If
        End If
        '-------------------------------------------fine conversione TMP  in Xls--------------------------------------------------
        ' ora eseguiamo La stampa 
        Cursor = Cursors.WaitCursor
        ' The print form receives the selected row index and the definitive flag.
        Dim Frm As New FrmStampeOrdini("STAMPAORDINEPEREDITORE", _DtDettaglio, iCod_distr, ComboDateOrdini.SelectedValue.ToString().Trim(), iriga_grid, "Stampa Ordine Per il Distributore " & DGVOrdini.SelectedRows(0).Cells("Distributore").Value.ToString() & " Del " & ComboDateOrdini.SelectedValue.ToString().Trim(), CkOrdiniEvasi.Checked, iflagdefinitivo)
        Frm.ShowDialog()
        Cursor = Cursors.Arrow
        ' After a definitive print, every order record that matches each detail row is set to
        ' state 500 "Ordine Evaso" and flagged as printed.
        If iflagdefinitivo Then
            'aggiorniamo gli stati degli ordini
            For Each rg As DataRow In _DtDettaglio.Rows
                Dim cOrdini As New TBL_ORDINI
                cOrdini.CodDistr = iCod_distr
                ' ISBN is trimmed and upper-cased and combined with distributor and order date for
                ' the lookup; each match is reloaded by its ID before the update.
                cOrdini.Isbn = rg("Isbn").ToString().Trim().ToUpper()
                cOrdini.DATAINS = Date.MinValue
                cOrdini.DATAMOD = Date.MinValue
                cOrdini.DATAORD = CDate(_DataSelezionata)
                Dim dtordini As DataTable = cOrdini._GetRecord_AsDataTable(cOrdini, _pErrore, False)
                If Not dtordini Is Nothing AndAlso dtordini.Rows.Count > 0 Then
                    For Iy As Integer = 0 To dtordini.Rows.Count - 1
                        cOrdini = New TBL_ORDINI(CInt(dtordini.Rows(Iy)("ID").ToString()), _pErrore)
                        Dim iPren As Integer = cOrdini.FkPrenotazine
                        If iPren > 0 Then
                            cOrdini.FK_STATO = 500
                            cOrdini.STATO = "Ordine Evaso"
                        Else
                            cOrdini.FK_STATO = 500
                            cOrdini.STATO = "Ordine Evaso"
                        End If
                        cOrdini.isStampato = True
                        cOrdini._ModificaById(cOrdini, _pErrore)
                    Next
                End If

            Next
        End If

        If iFlagEsportafile AndAlso ipathfile.Trim().Length > 0 Then
            If Not _PathEsportazione Is Nothing AndAlso _PathEsportazione.Trim().Length > 0 Then
                Dim ires As DialogResult = BookMessageBox.ShowQuestion("Apertura Directory", "Si desidera aprire la directory in cui si è esportato il File ?", "", "")
                If ires = Windows.Forms.DialogResult.Yes Then
                    ' The trailing backslash makes the path a folder, which the shell opens in
                    ' Explorer.
                    System.Diagnostics.Process.Start(_PathEsportazione & "\")
                End If
            End If

        End If
        If iflagdefinitivo Then
            ' Flipping the checkbox twice leaves its value unchanged but raises CheckedChanged
            ' twice, so anything hooked to that event runs again after the state update.
            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked
            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked
        End If
    End Sub

#End Region
End Class
