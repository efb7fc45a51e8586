' Exports an order's rows to a text file in one publisher's layout inside a local export folder,
' and deletes the day's export files. EsportaFile first maps the layout name to a file name
' stamped with today's date. It then builds the lines in a StringBuilder, choosing the layout by a
' second match on the same name. If today's file already exists, the lines are appended to it
' without a header; otherwise the text goes into a new file at the end. CancellaFileDelGiorno
' removes several of those dated files, so the next export for those layouts starts a new file.
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls
Imports System.IO.Path
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' iFileEsportazione selects the layout, and iDtRighe must supply isbn and QtaOrd columns.
    ''' InomeFile is replaced by a dated name when the lowercased layout name is listed below;
    ''' otherwise it is kept as passed.
    ''' </summary>
    Private Sub EsportaFile(ByVal iFileEsportazione As String, ByVal iCodCLi As String, ByVal InomeFile As String, ByVal iDtRighe As DataTable, ByVal iDirectoryLocaleExportFile As String)
        Dim mPathFileEspotazione = PublicDir.PathTracciatiRecord & iFileEsportazione
        Dim lAppendOrdini As Boolean = False
        Dim lDocString As System.Text.StringBuilder
        ' The match is on the lowercased name, so any casing gets a yyyyMMdd name, with month and
        ' day padded to two digits. Edumond1 and Edumond2 share one file.
        Select Case iFileEsportazione.ToLower
            Case "zanichelli.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_ZANICHELLI.ORD"
            Case "atlas.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_ATLAS.ORD"
            Case "loesher.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_LOESCHER.ORD"
            Case "pearson.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_PEARSON.txt"
            Case "leaweb.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_LeaWeb.txt"
            Case "rcs.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_RCS.TMP"
            Case "rcs_8.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_RCS_8.TMP"
            Case "edumond1.xml", "edumond2.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_EDUMOND.CSV"
            Case "deago.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_DEAGO.ORD"
            Case "book.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_BOOK.CSV"
            Case "book_txt.xml"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_BOOK.TXT"
            Case "arnoldo.xls"
                InomeFile = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ARNOLDO.TMP"
        End Select
        lDocString = New System.Text.StringBuilder
        ' When today's file already exists, append mode is chosen. Rows are written straight into
        ' that file, and the header blocks and the new Pearson number are skipped.
        If File.Exists(iDirectoryLocaleExportFile & "/" & InomeFile) Then
            lAppendOrdini = True
        End If
        ' Unlike the first match, this one is case-sensitive, so only these exact spellings
        ' produce rows. With any other spelling the builder stays empty, and in new-file mode an
        ' empty file is created.
        Select Case iFileEsportazione
            Case "BOOK.xml", "BOOK_TXT.xml", "EDUMOND1.Xml", "EDUMOND2.Xml"
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' Each line is the ISBN, a semicolon and the quantity padded to four digits:
                    ' QtaOrd 3 gives 9788808123456;0003. PadLeft never truncates, so 12345 stays
                    ' five digits.
                    lDocString.Append(iDtRighe.Rows(j)("isbn").ToString & ";" & iDtRighe.Rows(j)("QtaOrd").ToString.PadLeft(4, "0"))
                    lDocString.AppendLine()
                Next
                ' Append mode writes here. New-file mode waits for the shared write after the
                ' Select.
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                End If
            Case "ARNOLDO.XLS", "Rcs.xml", "RCS.xml"
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' The quantity is written as is, with no padding, for example 9788808123456;3.
                    lDocString.Append(iDtRighe.Rows(j)("isbn").ToString & ";" & iDtRighe.Rows(j)("QtaOrd").ToString)
                    lDocString.AppendLine()
                Next
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                End If
            Case "RCS_8.xml"
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' pDWlibri is rebound to pLibri's default view and filtered by this row's
                    ' ISBN. The view is shared through PublicDataTable and keeps the last ISBN
                    ' filter after the loop.
                    PublicDataTable.pDWlibri.RowFilter = ""
                    PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView
                    PublicDataTable.pDWlibri.RowFilter = "codisbn = '" & iDtRighe.Rows(j)("isbn").ToString & "'"

                    ' The book's codlib is written instead of the ISBN. Every ISBN must have a row
                    ' in pLibri, because indexing an empty view throws.
                    lDocString.Append(PublicDataTable.pDWlibri(0)("codlib").ToString & ";" & iDtRighe.Rows(j)("QtaOrd").ToString)
                    lDocString.AppendLine()
                Next
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                End If
            Case "Pearson.Xml", "LeaWeb.Xml", "LeaWeb.xml", "PEARSON.xml"
                ' Loads the stored counter record. The Pearson and LeaWeb layouts both read and
                ' update its PEARSON value.
                Dim lSpedizione As New dbutility.CalriRia.Database.Mapping.APP_CONTATORI_TRACCIATI(PublicVariabili._pErrore)
                ' Every row in this batch carries the same order number, one above the stored
                ' counter. Rows appended to today's file keep the stored number, that of the file.
                Dim lContPearson As Integer = lSpedizione.PEARSON + 1
                If lAppendOrdini = True Then lContPearson = lSpedizione.PEARSON
                Dim lProgPearson As String = "LL"
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' Fixed-width fields are the customer code (6), the order number (10), the
                    ' ISBN (15), the quantity zero-padded to 5 and LL (10). With customer 123,
                    ' number 42 and QtaOrd 7 this gives "123   42        9788808123456  00007LL
                    ' ". Longer values are not cut and shift the columns after them.
                    lDocString.Append(iCodCLi.PadRight(6, " ") & lContPearson.ToString.Trim.PadRight(10, " ") & iDtRighe.Rows(j)("isbn").ToString.Trim.PadRight(15, " ") & iDtRighe.Rows(j)("QtaOrd").ToString.PadLeft(5, "0") & lProgPearson.Trim.PadRight(10, " "))
                    lDocString.AppendLine()
                Next
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                Else
                    '@ aggiornare progressivo
                    lSpedizione.PEARSON = lContPearson
                    ' The new number is saved before the file itself is written at the end of the
                    ' method.
                    PublicVariabili._pErrore = ""
                    lSpedizione._Modifica(lSpedizione, PublicVariabili._pErrore)
                End If
            Case "Zanichelli.xml", "Loesher.xml", "ATLAS.xml"
                ' The header is written only at the top of a new file: customer code, company
                ' name, a [note] holding two single quotes, and the day as dd-MM-yy.
                If lAppendOrdini = False Then
                    lDocString.Append("[codice]" & "=" & iCodCLi)
                    lDocString.AppendLine()
                    lDocString.Append("[intest]" & "=" & InfoAzienda._cAppConfig.RagSoc)
                    lDocString.AppendLine()
                    lDocString.Append("[note]" & "=''")
                    lDocString.AppendLine()
                    lDocString.Append("[data]" & "=" & Now.ToString("dd-MM-yy"))
                    lDocString.AppendLine()
                End If
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' ISBN and quantity run together with no separator, so QtaOrd 3 gives
                    ' 97888081234560003.
                    lDocString.Append(iDtRighe.Rows(j)("isbn").ToString & iDtRighe.Rows(j)("QtaOrd").ToString.PadLeft(4, "0"))
                    lDocString.AppendLine()
                Next
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                End If
            Case "DeAgo.xml", "DeAgo.Xml"
                ' Same header as above, but with an empty note, the company e-mail and a blank
                ' line before the rows.
                If lAppendOrdini = False Then
                    lDocString.Append("[codice]" & "=" & iCodCLi)
                    lDocString.AppendLine()
                    lDocString.Append("[intest]" & "=" & InfoAzienda._cAppConfig.RagSoc)
                    lDocString.AppendLine()
                    lDocString.Append("[note]" & "=")
                    lDocString.AppendLine()
                    lDocString.Append("[Email]" & "=" & InfoAzienda._cAppConfig.Email)
                    lDocString.AppendLine()
                    lDocString.Append("[data]" & "=" & Now.ToString("dd-MM-yy"))
                    lDocString.AppendLine()
                    lDocString.AppendLine()
                End If
                Dim j As Integer
                For j = 0 To iDtRighe.Rows.Count - 1
                    ' ISBN and padded quantity are separated by one space, for example
                    ' 9788808123456 0003.
                    lDocString.Append(iDtRighe.Rows(j)("isbn").ToString & " " & iDtRighe.Rows(j)("QtaOrd").ToString.PadLeft(4, "0"))
                    lDocString.AppendLine()
                Next
                If lAppendOrdini = True Then
                    Dim sw As New StreamWriter(iDirectoryLocaleExportFile & "/" & InomeFile, True)
                    sw.Write(lDocString)
                    sw.Close()
                End If
        End Select
        Dim mPathElab = iDirectoryLocaleExportFile & "/" & InomeFile
        ' The folder is created here, after any append; appending needs the file, and so the
        ' folder, to exist already.
        If Not System.IO.Directory.Exists(iDirectoryLocaleExportFile & "/") Then
            System.IO.Directory.CreateDirectory(iDirectoryLocaleExportFile & "/")
        End If
        Dim mEsportato As Boolean = False
        Dim mcont As Integer = 1
        Dim mNomeFile As String = InomeFile
        ' New-file mode tries the plain name, then 1_name, 2_name and so on until a path is free.
        ' This mode was chosen because the plain name was free, so the loop normally stops at once
        ' and only steps on if the file appeared in the meantime.
        If lAppendOrdini = False Then
            While mEsportato <> True
                If IO.File.Exists(mPathElab) = True Then
                    mNomeFile = mcont.ToString & "_" & InomeFile
                    mPathElab = iDirectoryLocaleExportFile & "/" & mNomeFile
                    mcont += 1
                Else
                    mEsportato = True
                End If
            End While
            ' Opening with append True still creates the file when it is absent.
            Dim sw As New StreamWriter(mPathElab, True)
            sw.Write(lDocString)
            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes today's dated export files from _PathEsportazione, each in its own Try so that one
    ''' failure does not stop the rest. For Zanichelli, Atlas, Loescher, Pearson, LeaWeb, Edumond
    ''' and DeAgo the names match those EsportaFile builds. When _PathEsportazione is the folder
    ''' passed to EsportaFile, those layouts then start a new file with a header and a new Pearson
    ''' number.
    ''' </summary>
    Private Sub CancellaFileDelGiorno()
        Dim mNomeFileDaCancellare As String = ""
        Dim mPathFileDaCancellare As String = ""
        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_ZANICHELLI.ORD"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            ' File.Delete does not throw when the file is missing. The empty Catch also discards
            ' other failures, such as a locked file or denied access.
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_ATLAS.ORD"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_LOESCHER.ORD"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_PEARSON.txt"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_LeaWeb.txt"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_RCS.CSV"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_ORDINE_EDUMOND.CSV"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try

        mNomeFileDaCancellare = Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0") & Now.Day.ToString.PadLeft(2, "0") & "_DEAGO.ORD"
        mPathFileDaCancellare = _PathEsportazione & "/" & mNomeFileDaCancellare
        Try
            IO.File.Delete(mPathFileDaCancellare)
        Catch ex As Exception

        End Try
    End Sub

End Class
