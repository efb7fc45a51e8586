' Handles the command bar and grid events of the book counter form. SelezionaRiga(0) gives the
' chosen book code, and the row-selection handler also updates the delivery button. The card opens
' from the command bar or on a double click. Other handlers open a detail form, clear grid
' filters, copy the ISBN to the clipboard and close the form after turning the main window's
' counter items back on. Selection handling is skipped while _InLoading is set or StatoForm is
' "RICERCA".
Imports Calriria.Bll
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class FrmBanco
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Command Bar "

#Region " Seleziona "
    Private Sub Tscheda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tscheda.Click

        Dim CdPar As Integer

        ' A negative code means nothing is selected; the card opens only for a valid book code.
        CdPar = SelezionaRiga(0)
        If CdPar < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The form name is pushed on the shared stack before the modal card opens.
        PublicVariabili._cStack.addItem("FrmSchedaLibro")
        ' Using disposes the card once its modal dialog returns.
        Using O As New FrmSchedaLibro(CdPar)
            O.ShowDialog()
        End Using

    End Sub
#End Region

#End Region

    Private Sub cmdDetail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDetail.Click
        Dim F As New FrmDettaglioCassap
        F.ShowDialog()

    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' The main window's counter entries are turned back on before this form closes.
        MDIMain.BI_Banco.Enabled = True
        MDIMain.SH_GestioneBanco.Enabled = True
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub BtnResettaFiltri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResettaFiltri.Click
        '-- Rimozione dei filtri Impostati
        For Each col As GridColumn In DgvLibri.PrimaryGrid.Columns
            ' Setting each column's FilterExpr to Nothing removes its filter, so every row shows
            ' again.
            col.FilterExpr = Nothing
        Next
    End Sub

    Private Sub DgvLibri_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvLibri.SelectionChanged

        If _InLoading Then
            Return
        End If
        If StatoForm = "RICERCA" Then
            Exit Sub
        End If
        ' Only the side effect matters here, because the returned code is discarded. The text
        ' boxes below are read after the call.
        SelezionaRiga(0)
        ' Delivery is enabled when bookings in progress is positive. Otherwise the received count
        ' decides. For example, bookings "0" and received "2" enable it, while both empty disable
        ' it.
        If txtInPrenotazione_inCorso.Text.Trim.Length > 0 Then
            If CInt(txtInPrenotazione_inCorso.Text) > 0 Then
                TConsegna.Enabled = True
            Else
                TConsegna.Enabled = False
            End If
        Else
            TConsegna.Enabled = False
        End If
        If Not TConsegna.Enabled Then
            If txtricevuto_inCorso.Text.Trim.Length > 0 Then
                If CInt(txtricevuto_inCorso.Text) > 0 Then
                    TConsegna.Enabled = True
                Else
                    TConsegna.Enabled = False
                End If
            Else
                TConsegna.Enabled = False
            End If
        End If

    End Sub

    Private Sub DgvLibri_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvLibri.DoubleClick

        Dim CdPar As Integer

        CdPar = SelezionaRiga(0)
        If CdPar < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        PublicVariabili._cStack.addItem("FrmSchedaLibro")
        Dim O As New FrmSchedaLibro(CdPar)
        O.ShowDialog()

    End Sub

    Private Sub T_CopiaCodiceBarra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim stringToCopy As String = String.Empty

        ' Cleared only with a selection, so with none the clipboard is left as it was.
        If Me.DgvLibri.PrimaryGrid.SelectedRowCount = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Clipboard.Clear()
            For rw = 0 To Me.DgvLibri.PrimaryGrid.SelectedRowCount - 1

                Me.Cursor = Cursors.WaitCursor
                ' Only the first selected row's CODISBN is appended with a newline, because the
                ' loop exits after one pass.
                stringToCopy += Me.DgvLibri.PrimaryGrid.SelectedRows.Cast(Of Object)(rw).Cells("CODISBN").Value.ToString + ControlChars.NewLine

                Exit For
            Next
            ' The cursor is reset after the loop, since the wait cursor was set inside it.
            Me.Cursor = Cursors.Arrow
            Try
                Clipboard.SetText(stringToCopy)
            Catch ex As Exception
                MessageBox.Show("Memoria esaurita. Riprovare  " + vbCrLf + "ERR :" + ex.ToString, "Errore", MessageBoxButtons.OK)
                Clipboard.Clear()
            End Try
        End If
    End Sub
End Class
