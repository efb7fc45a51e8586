' Imports adoption records from an Access file that the user picks into the application's own
' tables, through the mapping classes ANADO0F, ANSCU0F, ANLIB0F and ANASPEOF. The browse button
' and the dialog's FileOk handler fill the path textbox, and the import handler reads it. The
' import first checks that the file opens and loads its ADOZIONI table. It then clears earlier
' adoptions for the schools in the file and builds one destination row per source row. Missing
' schools and specializations are created along the way, and rows are written in batches of 100;
' after a successful import the source file is deleted and the form closes.
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.FileUtility

Public Class FrmImportAdozioni
    ''' <summary>
    ''' Built in the import handler from the chosen path, and used by both the test connection and
    ''' the reading connection.
    ''' </summary>
    Dim _StringaConnessioneACCESS As String = ""
    Dim _connessioneDatabaseACCESS As New OleDb.OleDbConnection


    Private Sub cmdImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImporta.Click
        ' An empty path stops the import before any connection is attempted.
        If TextBoxXPercorso.Text.Length = 0 Then
            MessageBox.Show("Inserire il file da cui importare i dati " & vbCrLf & "Cliccare sul pulsante [SFOGLIA]", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If
        lblstato.Text = "Inizio Connessione DB Access "
        lblstato.Refresh()
        ' The Jet 4.0 OLE DB provider opens Access .mdb files.
        _StringaConnessioneACCESS = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & TextBoxXPercorso.Text & ";"
        Try
            _connessioneDatabaseACCESS.ConnectionString = _StringaConnessioneACCESS
            _connessioneDatabaseACCESS.Open()
            _connessioneDatabaseACCESS.Close()

        Catch ex As System.Data.OleDb.OleDbException
            ' Only OleDbException is caught here, so other exceptions from Open propagate to the
            ' caller.
            MessageBox.Show("Errore Occorso nell'apertura della connessione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try


        ' The first connection only checks that the file opens, and is closed at once. Reads use
        ' this second one.
        Dim _oleConn As New OleDb.OleDbConnection(_StringaConnessioneACCESS)
        _oleConn.Open()
        Dim _OleDap As New OleDb.OleDbDataAdapter("SELECT * FROM ADOZIONI", _oleConn)
        Dim _ds As New DataSet

        ' The whole ADOZIONI table is loaded into memory, and the loops below read it as
        ' Tables(0).
        _OleDap.Fill(_ds, "ADOZIONI")
        Dim _ANADO0F As New ANADO0F
        Dim _StructureAdozioni As New DataTable
        _pErrore = ""
        ' The rows below assign columns by name, so the schema must contain each of them;
        ' assigning a missing column throws.
        _ANADO0F.GetSchema(_StructureAdozioni, _pErrore)
        ' ToTable with distinct=True keeps one row per school code; for example, 500 adoptions
        ' spread over 3 schools give 3 rows.
        Dim dtScuole As DataTable = _ds.Tables(0).DefaultView.ToTable(True, "CodScuola")
        Dim ix As Integer
        Dim oScuola As ANSCU0F
        For ix = 0 To dtScuole.Rows.Count - 1
            oScuola = New ANSCU0F(dtScuole.Rows(ix).Item("CodScuola").ToString, False)
            ' Only schools that already have a positive code get their adoptions deleted. Schools
            ' with a negative code are created in the main loop instead.
            If oScuola.CodScu > 0 Then
                _ANADO0F._Cancella_bYCodiceScuola(oScuola.CodScu, _pErrore)

            End If
        Next

        For ix = 0 To _ds.Tables(0).Rows.Count - 1
            Dim _ANSCU0F As ANSCU0F = New ANSCU0F(_ds.Tables(0).Rows(ix).Item("CodScuola").ToString, False)
            ' Runs once, with the commune of the first row's school; communes of later rows are
            ' not cleared here.
            If ix = 0 Then
                lblstato.Text = "Controllo Esistenza Adozioni precendenti"
                lblstato.Refresh()
                _pErrore = ""
                _ANADO0F._Cancella_bYCodiceComune(_ANSCU0F.IdComune, _pErrore)
            End If
            lblstato.Text = "Inizio IMPORTAZIONE " & ix + 1 & " ° di " & _ds.Tables(0).Rows.Count & " adozione"
            lblstato.Refresh()
            Try
                ' Lets the form repaint the status label and handle input during the long loop;
                ' any exception is ignored.
                Application.DoEvents()
            Catch ex As Exception

            End Try
            Dim _rowAdo As DataRow = _StructureAdozioni.NewRow
            _rowAdo.Item("ANN") = ""
            _rowAdo.Item("NPROG") = 0
            Dim icod As Integer

            ' A negative code means the school was not found, so it gets the highest code + 1; if
            ' the highest code is 120, the new school is 121.
            If _ANSCU0F.CodScu < 0 Then
                icod = _ANSCU0F.GetMaxCod(_pErrore) + 1
                _ANSCU0F.CodScu = icod
                _ANSCU0F.Utente = ""
                _ANSCU0F.Data = Nothing
                _ANSCU0F.Ann = ""
                _ANSCU0F.CodMeccanografico = _ds.Tables(0).Rows(ix).Item("CodScuola").ToString
                ' OleDb binds ? placeholders by position, so the parameter name does not matter.
                ' Rows(0) requires a matching SCUOLE row in the same Access file.
                Dim _OleDapscu As New OleDb.OleDbDataAdapter("SELECT * FROM SCUOLE WHERE CODMECCANOGRAFICO=?", _oleConn)
                _OleDapscu.SelectCommand.Parameters.AddWithValue("@CODMECCANOGRAFICO", _ANSCU0F.CodMeccanografico.Trim)
                Dim _dsscu As New DataSet
                _OleDapscu.Fill(_dsscu, "SCUOLE")
                _ANSCU0F.Scuola = _dsscu.Tables(0).Rows(0).Item("Scuola").ToString
                _ANSCU0F.Indi = _dsscu.Tables(0).Rows(0).Item("INDI").ToString.Trim
                _ANSCU0F.Cap = _dsscu.Tables(0).Rows(0).Item("Cap").ToString.Trim
                _ANSCU0F.IdComune = CInt(_dsscu.Tables(0).Rows(0).Item("IdComune"))
                _ANSCU0F.IdProvincia = CInt(_dsscu.Tables(0).Rows(0).Item("IdProvincia"))
                _ANSCU0F.Tel = _dsscu.Tables(0).Rows(0).Item("Tel").ToString.Trim
                _ANSCU0F.Tel2 = _dsscu.Tables(0).Rows(0).Item("Tel2").ToString.Trim
                _ANSCU0F.Fax = _dsscu.Tables(0).Rows(0).Item("fax").ToString.Trim
                _ANSCU0F.Email = _dsscu.Tables(0).Rows(0).Item("Email").ToString.Trim
                _ANSCU0F.Internet = _dsscu.Tables(0).Rows(0).Item("Internet").ToString.Trim
                _ANSCU0F.TipoIstituto = _dsscu.Tables(0).Rows(0).Item("TipoIstituto").ToString.Trim
                _ANSCU0F.AdozioniPersonali = False
                _ANSCU0F.Dis = _dsscu.Tables(0).Rows(0).Item("DIS").ToString.Trim
                _ANSCU0F.Zona = ""
                _ANSCU0F.ZonaAdo = ""
                _ANSCU0F.AdoPer = "0"
                _ANSCU0F.CodAgg = 0
                _pErrore = ""
                ' A failed insert only shows a message. The loop goes on, and the adoption row
                ' still takes the new school code.
                _ANSCU0F._Inserisci(_ANSCU0F, _pErrore)
                If _pErrore.Trim.Length > 0 Then
                    MessageBox.Show("si sono rilevati problemi per la scuola con Cod Meccanografico " & _ds.Tables(0).Rows(ix).Item("CodScuola").ToString, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            _ANADO0F.CODSCU = _ANSCU0F.CodScu
            _rowAdo.Item("CODSCU") = _ANSCU0F.CodScu
            ' The book is looked up by the row's ISBN, and its CDPAR, CODED and PAGINE fill the
            ' adoption row.
            Dim _ANLIB0F As New ANLIB0F(_ds.Tables(0).Rows(ix)("codISBN").ToString)
            _rowAdo.Item("CODLIB") = _ANLIB0F.CDPAR
            _rowAdo.Item("CODED") = _ANLIB0F.CODED
            _rowAdo.Item("CLASSE") = _ds.Tables(0).Rows(ix)("Classe").ToString.Trim
            _rowAdo.Item("SEZ") = _ds.Tables(0).Rows(ix)("Sezione").ToString.Trim

            Dim _ANASPEOF As New ANASPEOF
            _ANASPEOF.Descri = _ds.Tables(0).Rows(ix)("Combinazione").ToString.Trim
            _ANASPEOF.SPE = _ds.Tables(0).Rows(ix)("CodTipoScuola").ToString.Trim
            Dim _dt As DataTable = _ANASPEOF.GetRecord_AsDataTable(_ANASPEOF, _pErrore)
            ' The specialization is matched on description and type code. With no match, it is
            ' added with the last code + 1, which SPE gets. A result of 1 triggers the warning, but
            ' the value is still stored.
            If Not (_dt Is Nothing) AndAlso _dt.Rows.Count > 0 Then
                _rowAdo.Item("SPE") = _dt.Rows(0).Item("COD")
            Else
                _ANASPEOF.Descri = _ds.Tables(0).Rows(ix)("Combinazione").ToString.Trim
                _ANASPEOF.specializzazione = ""
                _pErrore = ""
                icod = _ANASPEOF.GetLastCod(_pErrore) + 1

                If icod = 1 Then
                    MessageBox.Show("si sono rilevati problemi nella tabella  Specializzazioni", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                _ANASPEOF.Cod = icod
                _ANASPEOF._Inserisci(_ANASPEOF, _pErrore)
                _rowAdo.Item("SPE") = icod
            End If
            _rowAdo.Item("ADOZ") = ""
            _rowAdo.Item("pagina") = _ANLIB0F.PAGINE
            _rowAdo.Item("EDISCU") = 0
            _rowAdo.Item("TIPO") = "A"
            _rowAdo.Item("STAMPATO") = ""
            _rowAdo.Item("ANNOADO") = _ds.Tables(0).Rows(ix)("AnnoAdo").ToString.Trim
            _rowAdo.Item("FLAG") = False
            ' The flag is inverted: "N" (not to buy) gives Possesso "S", and "S" gives "N". Any
            ' other value leaves Possesso at the column's default.
            Select Case _ds.Tables(0).Rows(ix)("daacquistare").ToString.ToUpper
                Case "N"
                    _rowAdo.Item("Possesso") = "S"
                Case "S"
                    _rowAdo.Item("Possesso") = "N"

            End Select
            _rowAdo.Item("Consigliato") = _ds.Tables(0).Rows(ix)("Consigliato").ToString
            _rowAdo.Item("Tipologia") = ""
            _rowAdo.Item("IdAdozioni") = _ds.Tables(0).Rows(ix)("IdAdozioni").ToString
            _StructureAdozioni.Rows.Add(_rowAdo)
            ' Every 100 rows are flushed and cleared. Rows.Clear keeps the columns from GetSchema,
            ' so the table is reused for the next batch. A batch that is not written stops the
            ' import and keeps the source file.
            If _StructureAdozioni.Rows.Count = 100 Then
                _pErrore = ""
                _ANADO0F._InsertMassivo(_StructureAdozioni, _pErrore)
                If _pErrore.Trim.Length > 0 Then
                    MessageBox.Show("si sono rilevati problemi nell'inserimento delle adozioni" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Batches written earlier stay in place, and the deletions done before the
                    ' loop are not undone.
                    _oleConn.Close()
                    Exit Sub
                End If

                _StructureAdozioni.Rows.Clear()
            End If

        Next

        ' The reading connection is no longer needed, because the final batch is written through
        ' _ANADO0F.
        _oleConn.Close()
        _oleConn.Dispose()


        _pErrore = ""
        ' Writes the remainder after the loop; for example, 250 rows give two batches of 100
        ' inside the loop and 50 here.
        If Not _StructureAdozioni.Rows.Count = 0 Then
            _ANADO0F._InsertMassivo(_StructureAdozioni, _pErrore)
            If _pErrore.Trim.Length > 0 Then
                MessageBox.Show("si sono rilevati problemi nell'inserimento delle adozioni" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        Dim _FileUtility As New FileUtility.Utility
        ' Runs after the final insert, so an exception or a failed insert earlier in the import
        ' leaves the source file in place.
        _FileUtility.DeleteFile(TextBoxXPercorso.Text, _pErrore)
        MessageBox.Show("Operazione Terminata", "ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The form closes only after a complete import; every earlier exit leaves it open.
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub BtnSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSfoglia.Click
        ' The dialog starts in the subfolder named by the machine code under the application path.
        Me.OpenFileDialogExcel.InitialDirectory = PathApplicazione & _cAppConfig.CodiceMacchina & "\"
        Me.OpenFileDialogExcel.ShowDialog()

    End Sub

    Private Sub OpenFileDialogExcel_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialogExcel.FileOk
        ' FileOk is raised only when a file is confirmed, so cancelling the dialog keeps the
        ' previous path.
        TextBoxXPercorso.Text = OpenFileDialogExcel.FileName
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Closes the form without importing.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
