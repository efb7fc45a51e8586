Namespace WS_BOOK1

    ''' <summary>
    ''' A customer (shop) record of the licence and registry web service.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class Anagrafica_Book
        Public id As Integer
        Public CAP As String
        Public CodFisc_Piva As String
        Public Comune As String
        Public Contatto As String
        Public EMail As String
        Public Fax As String
        Public Indirizzo As String
        Public Internet As String
        Public Provincia As String
        Public RagSoc As String
        Public Telefono As String
        Public Telefono2 As String
    End Class

End Namespace
