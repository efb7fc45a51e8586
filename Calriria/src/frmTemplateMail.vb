' Edits one stored mail template (To, CC, subject and an HTML body) in a form whose body is an
' MSHTML document in design mode over the embedded browser. The constructor builds the
' TBL_TEMPLATE_MAIL for the given id, and Load copies its fields into the text boxes and writes
' its content into the body. Toolbar buttons send MSHTML editing commands to the current
' selection, and menu items insert the tag of the selected tree node into a field. Save rebuilds
' the record from the id, copies the edited values back and writes it with _ModificaById,
' reporting through the shared PublicVariabili._pErrore string.
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility

Public Class FrmTemplateMail

    ''' <summary>
    ''' Editable HTML document for the mail body; it is set only in Load, so every formatting
    ''' handler relies on Load having run first.
    ''' </summary>
    Dim docMail As mshtml.IHTMLDocument2
    ''' <summary>
    ''' Template id; the constructor always overwrites the default, and Save uses it again to
    ''' rebuild the record.
    ''' </summary>
    Dim IdMail As Integer = 1
    Dim cTemplateMail As New TBL_TEMPLATE_MAIL
    Sub New(ByVal idAzione As Integer)
        Me.InitializeComponent()
        IdMail = idAzione
        ' The shared error string is cleared before the record is built from the id.
        PublicVariabili._pErrore = ""
        Me.cTemplateMail = New TBL_TEMPLATE_MAIL(Me.IdMail, PublicVariabili._pErrore)
    End Sub
    Private Sub FrmTemplateMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.docMail = New mshtml.HTMLTextDocument(Me.webBrowser1)


        ' Design mode makes the body editable, so the execCommand calls below act on the user's
        ' selection.
        Me.docMail.designMode = "On"

        ' An empty AZIONE leaves the fields blank and puts only a prompt text in the body;
        ' otherwise the stored To, CC, subject and HTML content are shown.
        If cTemplateMail.AZIONE = "" Then
            Me.docMail.write("Scrivere oggetto Email qui")
        Else
            Me.txtMailCC.Text = Me.cTemplateMail.MailSentCC
            Me.TxtMailTO.Text = Me.cTemplateMail.MailSendTO
            Me.txtMailOggetto.Text = Me.cTemplateMail.Oggetto
            Me.docMail.write(Me.cTemplateMail.MailContent)


        End If
    End Sub
  
    Private Sub webBrowser1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)

    End Sub
    Private Sub ButtonItemBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemBold.Click
        docMail.execCommand("Bold", False, Nothing)
    End Sub

    Private Sub ButtonItemItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemItalic.Click
        docMail.execCommand("Italic", False, Nothing)
    End Sub

    Private Sub ButtonItemUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemUnderline.Click
        docMail.execCommand("Underline", False, Nothing)
    End Sub

    Private Sub ButtonItemPunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemPunti.Click
        docMail.execCommand("InsertUnorderedList", False, Nothing)
    End Sub

    Private Sub ButtonItemNumeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemNumeri.Click
        docMail.execCommand("InsertOrderedList", False, Nothing)
    End Sub

    Private Sub ColorPickerDropDownForecolor_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerDropDownForecolor.SelectedColorChanged
        ' ColorTranslator.ToHtml gives the CSS form of the colour, for example FromArgb(255, 0, 0)
        ' becomes "#FF0000", which the ForeColor command accepts.
        docMail.execCommand("ForeColor", False, System.Drawing.ColorTranslator.ToHtml(ColorPickerDropDownForecolor.SelectedColor))
    End Sub

    Private Sub ColorPickerDropDownBackground_SelectedColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPickerDropDownBackground.SelectedColorChanged
        docMail.execCommand("BackColor", False, System.Drawing.ColorTranslator.ToHtml(ColorPickerDropDownBackground.SelectedColor))
    End Sub

    Private Sub ButtonItemLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemLeft.Click
        docMail.execCommand("JustifyLeft", False, Nothing)
    End Sub

    Private Sub ButtonItemCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemCenter.Click
        docMail.execCommand("JustifyCenter", False, Nothing)
    End Sub

    Private Sub ButtonItemRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemRight.Click
        docMail.execCommand("JustifyRight", False, Nothing)
    End Sub

    Private Sub ButtonItemLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemLink.Click
        ' Passing True for the UI argument makes MSHTML open its own link dialog to ask for the
        ' address.
        docMail.execCommand("createlink", True, Nothing)
    End Sub

    Private Sub ButtonItemGoogle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItemGoogle.Click
        ' Links the selection to the literal text "[GOOGLE_MAPS]" instead of a real address.
        docMail.execCommand("createlink", False, "[GOOGLE_MAPS]")
    End Sub

    Private Sub ButtonItemImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItemImage.Click
        Dim _File As String = ""
        If Me.OpenFileDialogImage.ShowDialog() = DialogResult.OK Then
            _File = Me.OpenFileDialogImage.FileName
        End If
        ' A cancelled dialog leaves _File empty, so nothing is inserted; otherwise the image is
        ' referenced by its local file path.
        If Not String.IsNullOrEmpty(_File) Then
            Me.docMail.execCommand("insertimage", False, _File)
        End If
    End Sub

    Private Sub ButtonItemRiduciRientro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemRiduciRientro.Click
        docMail.execCommand("Outdent", False, Nothing)
    End Sub

    Private Sub ButtonItemAumentaRientro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItemAumentaRientro.Click
        docMail.execCommand("Indent", False, Nothing)
    End Sub

    Private Sub AdvTreeTools_NodeClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles AdvTreeTools.NodeClick
    End Sub

    Private Sub ToToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToToolStripMenuItem.Click
        Dim campo As String = ""
        Try
            ' With no node selected, SelectedNode is Nothing; the resulting exception is
            ' swallowed, campo stays empty and nothing is inserted.
            campo = Me.AdvTreeTools.SelectedNode.TagString
        Catch ex As Exception

        End Try

        If Not String.IsNullOrEmpty(campo) Then
            Dim stringa As String = ""
            ' Splits the text at the caret and puts the tag between the halves, e.g. text "abc",
            ' SelectionStart 1, tag "{x}" gives "a{x}bc"; any selected text is kept, not replaced.
            stringa = Me.TxtMailTO.Text.Substring(0, Me.TxtMailTO.SelectionStart)
            stringa &= campo
            stringa &= Me.TxtMailTO.Text.Substring(Me.TxtMailTO.SelectionStart)
            Me.TxtMailTO.Text = stringa
        End If
    End Sub

    ''' <summary>
    ''' Same caret insertion as for To, applied to the CC field.
    ''' </summary>
    Private Sub CcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim campo As String = ""
        Try
            campo = Me.AdvTreeTools.SelectedNode.TagString
        Catch ex As Exception

        End Try

        If Not String.IsNullOrEmpty(campo) Then
            Dim stringa As String = ""
            stringa = Me.txtMailCC.Text.Substring(0, Me.txtMailCC.SelectionStart)
            stringa &= campo
            stringa &= Me.txtMailCC.Text.Substring(Me.txtMailCC.SelectionStart)
            Me.txtMailCC.Text = stringa
        End If

    End Sub

    Private Sub OggettoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OggettoToolStripMenuItem.Click
        Dim campo As String = ""
        Try
            campo = Me.AdvTreeTools.SelectedNode.TagString
        Catch ex As Exception

        End Try

        If Not String.IsNullOrEmpty(campo) Then
            Dim stringa As String = ""
            ' Same caret split as for To, applied to the subject, e.g. SelectionStart at the end
            ' appends the tag.
            stringa = Me.txtMailOggetto.Text.Substring(0, Me.txtMailOggetto.SelectionStart)
            stringa &= campo
            stringa &= Me.txtMailOggetto.Text.Substring(Me.txtMailOggetto.SelectionStart)
            Me.txtMailOggetto.Text = stringa
        End If
    End Sub

    Private Sub CorpoDelMessaggioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CorpoDelMessaggioToolStripMenuItem.Click
        Dim campo As String = ""
        Try
            campo = Me.AdvTreeTools.SelectedNode.TagString
        Catch ex As Exception

        End Try

        If Not String.IsNullOrEmpty(campo) Then
            Dim objT As mshtml.IHTMLTxtRange
            ' The range covers the current selection in the body, or only the caret when nothing
            ' is selected, so setting its text replaces the selected text.
            objT = CType(Me.docMail.selection.createRange, mshtml.IHTMLTxtRange)
            ' The tag is inserted as plain text, so any markup in it shows as literal characters.
            objT.text = campo
        End If
    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        ' The record is built again from the id, so the values saved are the form's current ones,
        ' not those read at load time.
        Me.cTemplateMail = New TBL_TEMPLATE_MAIL(Me.IdMail, PublicVariabili._pErrore)
        Me.cTemplateMail.Oggetto = Me.txtMailOggetto.Text
        Me.cTemplateMail.AZIONE = Me.cTemplateMail.AZIONE 'idazione su tabella
        Me.cTemplateMail.MailSendTO = Me.TxtMailTO.Text
        Me.cTemplateMail.MailSentCC = Me.txtMailCC.Text
        ' Only the body's inner HTML is stored, which is the same markup Load writes back into the
        ' document.
        Me.cTemplateMail.MailContent = Me.docMail.body.innerHTML
        PublicVariabili._pErrore = ""
        ' If _ModificaById leaves an error in _pErrore, it is shown and the form stays open.
        Me.cTemplateMail._ModificaById(Me.cTemplateMail, PublicVariabili._pErrore)
        If Not String.IsNullOrEmpty(PublicVariabili._pErrore) Then
            MessageBox.Show(PublicVariabili._pErrore)
            Exit Sub
        End If
        Me.Close()
        Me.Dispose()
    End Sub

  
    Private Sub txtMailOggetto_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMailOggetto.ButtonCustomClick
        ' The field's custom button clears the subject.
        Me.txtMailOggetto.Text = ""
    End Sub

    Private Sub txtMailCC_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMailCC.ButtonCustomClick
        ' The field's custom button clears CC.
        Me.txtMailCC.Text = ""
    End Sub


    Private Sub TxtMailTO_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMailTO.ButtonCustomClick
        ' The field's custom button clears To.
        Me.TxtMailTO.Text = ""
    End Sub
End Class
