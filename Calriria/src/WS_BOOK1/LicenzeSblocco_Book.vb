Namespace WS_BOOK1

    ''' <summary>
    ''' A licence record of the licence and registry web service: who (idAnagrafica), which year,
    ''' which machine (CodiceKey) and, once paid, the invoice number and the unlock code.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>
    Public Class LicenzeSblocco_Book
        Public idAnagrafica As Integer
        Public Anno As Integer
        Public CodiceKey As String
        Public Pacchetto As String
        Public Rete As Boolean
        Public ConfigurazionePC1 As String
        Public ConfigurazionePC2 As String
        Public ConfigurazionePC3 As String
        Public CodiceComunicato As String
        Public NumFat As String
    End Class

End Namespace
