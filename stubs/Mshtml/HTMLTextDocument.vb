' Stand-in for an mshtml document in design mode, for frmTemplateMail under Mono, whose WebBrowser
' has no document. It puts a text box in the browser's place and edits the page's HTML there:
' write adds to the body, execCommand wraps the selected text in the matching tags, a range from
' the selection replaces it with text, and body.innerHTML is the text box's content.

Imports System.Net

Namespace mshtml

    Public Class HTMLTextDocument
        Implements IHTMLDocument2, IHTMLSelectionObject, IHTMLElement

        Private ReadOnly mBox As TextBox

        ' The text box takes the place, size and docking of the given control, which is hidden.
        Public Sub New(ByVal browser As Control)
            mBox = New TextBox()
            mBox.Multiline = True
            mBox.AcceptsReturn = True
            mBox.AcceptsTab = True
            mBox.ScrollBars = ScrollBars.Both
            mBox.WordWrap = True
            mBox.ReadOnly = True
            mBox.Bounds = browser.Bounds
            mBox.Dock = browser.Dock
            mBox.Anchor = browser.Anchor
            mBox.Name = browser.Name & "Html"
            If browser.Parent IsNot Nothing Then
                browser.Parent.Controls.Add(mBox)
                browser.Parent.Controls.SetChildIndex(mBox, browser.Parent.Controls.GetChildIndex(browser))
            End If
            browser.Visible = False
        End Sub

        Public Property designMode As String Implements IHTMLDocument2.designMode
            Get
                Return If(mBox.ReadOnly, "Off", "On")
            End Get
            Set(value As String)
                mBox.ReadOnly = Not String.Equals(value, "On", StringComparison.OrdinalIgnoreCase)
            End Set
        End Property

        Public Sub write(ParamArray psarray As Object()) Implements IHTMLDocument2.write
            For Each o As Object In psarray
                mBox.AppendText(Convert.ToString(o))
            Next
        End Sub

        Public Function execCommand(ByVal cmdID As String, Optional ByVal showUI As Boolean = False, Optional ByVal value As Object = Nothing) As Boolean Implements IHTMLDocument2.execCommand
            Dim v As String = Convert.ToString(value)
            Dim sel As String = mBox.SelectedText
            Dim cmd As String = cmdID.ToLowerInvariant()
            ' With nothing selected there is nothing to wrap.
            If sel = "" AndAlso cmd <> "insertimage" Then Return True
            Select Case cmd
                Case "bold" : Replace("<b>" & sel & "</b>")
                Case "italic" : Replace("<i>" & sel & "</i>")
                Case "underline" : Replace("<u>" & sel & "</u>")
                Case "insertunorderedlist" : Replace("<ul><li>" & sel & "</li></ul>")
                Case "insertorderedlist" : Replace("<ol><li>" & sel & "</li></ol>")
                Case "forecolor" : Replace("<font color=""" & v & """>" & sel & "</font>")
                Case "backcolor" : Replace("<span style=""background-color:" & v & """>" & sel & "</span>")
                Case "justifyleft" : Replace("<div align=""left"">" & sel & "</div>")
                Case "justifycenter" : Replace("<div align=""center"">" & sel & "</div>")
                Case "justifyright" : Replace("<div align=""right"">" & sel & "</div>")
                Case "createlink" : Replace("<a href=""" & If(v = "", sel, v) & """>" & sel & "</a>")
                Case "insertimage" : Replace(sel & "<img src=""" & v & """>")
                Case "indent" : Replace("<blockquote>" & sel & "</blockquote>")
                Case "outdent" : Replace(sel.Replace("<blockquote>", "").Replace("</blockquote>", ""))
                Case Else : Return False
            End Select
            Return True
        End Function

        Private Sub Replace(ByVal html As String)
            If mBox.ReadOnly Then Return
            mBox.SelectedText = html
        End Sub

        Public ReadOnly Property selection As IHTMLSelectionObject Implements IHTMLDocument2.selection
            Get
                Return Me
            End Get
        End Property

        Public Function createRange() As Object Implements IHTMLSelectionObject.createRange
            Return New TextRange(Me)
        End Function

        Public ReadOnly Property body As IHTMLElement Implements IHTMLDocument2.body
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property innerHTML As String Implements IHTMLElement.innerHTML
            Get
                Return mBox.Text
            End Get
        End Property

        ' The selected text; setting it puts plain text (HTML-encoded) in the selection's place.
        Private Class TextRange
            Implements IHTMLTxtRange

            Private ReadOnly mDoc As HTMLTextDocument

            Public Sub New(ByVal doc As HTMLTextDocument)
                mDoc = doc
            End Sub

            Public Property text As String Implements IHTMLTxtRange.text
                Get
                    Return WebUtility.HtmlDecode(mDoc.mBox.SelectedText)
                End Get
                Set(value As String)
                    mDoc.Replace(WebUtility.HtmlEncode(value))
                End Set
            End Property
        End Class
    End Class

End Namespace
