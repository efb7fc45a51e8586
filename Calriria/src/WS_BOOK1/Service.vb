Namespace WS_BOOK1

    ''' <summary>
    ''' SOAP client of the licence and registry web service (document/literal, as an ASMX service speaks).
    ''' Its address comes from the setting WS_BOOK1_Url. Every call has a last ByRef argument that the
    ''' service fills with its error text.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:=Service.Ns)>
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Const Ns As String = "http://tempuri.org/"

        Public Sub New()
            MyBase.New()
            Dim uUrl As String = System.Configuration.ConfigurationManager.AppSettings("WS_BOOK1_Url")
            If String.IsNullOrEmpty(uUrl) Then uUrl = "http://127.0.0.1:8731/Service.asmx"
            Me.Url = uUrl
        End Sub

        ''' <summary>The licence of LS (customer, year, machine): a table NumFat, dataFat, CodiceComunicato, with a row once the licence is paid.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetLicenzeSblocchi", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetLicenzeSblocchi(ByVal pwd As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetLicenzeSblocchi", New Object() {pwd, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The customer records with this VAT number: a table with their id.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_VerificaPartitaIVa", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_VerificaPartitaIVa(ByVal pwd As String, ByVal piva As String, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_VerificaPartitaIVa", New Object() {pwd, piva, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>Records a new customer; returns its id, below zero when refused.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_Inserisci_Anagrafica", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_Inserisci_Anagrafica(ByVal pwd As String, ByVal AB As Anagrafica_Book, ByRef err As String) As Integer
            Dim results() As Object = Me.Invoke("BOOKREV_Inserisci_Anagrafica", New Object() {pwd, AB, err})
            err = CType(results(1), String)
            Return CType(results(0), Integer)
        End Function

        ''' <summary>Updates the customer AB.id; returns the records updated, below zero when refused.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_Modifica_Anagrafica", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_Modifica_Anagrafica(ByVal pwd As String, ByVal AB As Anagrafica_Book, ByRef err As String) As Integer
            Dim results() As Object = Me.Invoke("BOOKREV_Modifica_Anagrafica", New Object() {pwd, AB, err})
            err = CType(results(1), String)
            Return CType(results(0), Integer)
        End Function

        ''' <summary>Records a licence request; returns its unlock code (empty while none is granted).</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_Inserisci_LS", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_Inserisci_LS(ByVal pwd As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As String
            Dim results() As Object = Me.Invoke("BOOKREV_Inserisci_LS", New Object() {pwd, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), String)
        End Function

        ''' <summary>The Libri archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetLibri_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetLibri_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetLibri_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The Editori archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetEditori_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetEditori_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetEditori_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The Abbinamenti archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetAbbinamenti_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetAbbinamenti_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetAbbinamenti_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The Distributori archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetDistributori_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetDistributori_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetDistributori_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The Specializzazioni archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetSpecializzazioni_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetSpecializzazioni_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetSpecializzazioni_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The GruppiEditoriali archive for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetGruppiEditoriali_Trasformata", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetGruppiEditoriali_Trasformata(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetGruppiEditoriali_Trasformata", New Object() {key, LS, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

        ''' <summary>The schools of a province for the licence LS; Nothing when the licence does not allow it.</summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute(Ns & "BOOKREV_GetScuole", RequestNamespace:=Ns, ResponseNamespace:=Ns, Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function BOOKREV_GetScuole(ByVal key As String, ByVal LS As LicenzeSblocco_Book, ByVal idProvincia As Integer, ByRef err As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("BOOKREV_GetScuole", New Object() {key, LS, idProvincia, err})
            err = CType(results(1), String)
            Return CType(results(0), System.Data.DataTable)
        End Function

    End Class

End Namespace
