' Stand-in for the Microsoft HTML Object Library (mshtml): the interfaces frmTemplateMail uses,
' with only the members it calls.

Namespace mshtml

    Public Interface IHTMLDocument2
        Property designMode As String
        Sub write(ParamArray psarray As Object())
        Function execCommand(ByVal cmdID As String, Optional ByVal showUI As Boolean = False, Optional ByVal value As Object = Nothing) As Boolean
        ReadOnly Property selection As IHTMLSelectionObject
        ReadOnly Property body As IHTMLElement
    End Interface

    Public Interface IHTMLSelectionObject
        Function createRange() As Object
    End Interface

    Public Interface IHTMLTxtRange
        Property text As String
    End Interface

    Public Interface IHTMLElement
        ReadOnly Property innerHTML As String
    End Interface

End Namespace
