' Stands in for the vendor's licence and registry web service, the SOAP service that the program's WS_BOOK1.Service calls
' (BOOKREV_* methods, document/literal, namespace http://tempuri.org/). It listens on 127.0.0.1 only, on the port
' given as first argument (else the setting LicenceServerPort, else 8731), answers every call the proxy makes and
' ALWAYS refuses: it keeps no customer and no licence, so it gives no unlock code, no invoice number, no
' registration and no archive data. Each call is logged on standard output.
Imports System.Net
Imports System.Xml

Public Module LicenceServer

    Const Ns As String = "http://tempuri.org/"
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), System.Configuration.ConfigurationManager.AppSettings("LicenceServerPort"))
        If String.IsNullOrEmpty(port) Then port = "8731"
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("licence service stand-in listening on 127.0.0.1:" & port)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Rispondi(ctx)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
                Try
                    ctx.Response.StatusCode = 500
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Rispondi(ByVal ctx As HttpListenerContext)
        Dim richiesta As XElement = XDocument.Load(ctx.Request.InputStream).Descendants(XName.Get("Body", SoapNs)).Elements().First()
        Dim metodo As String = richiesta.Name.LocalName
        Dim ls As XElement = richiesta.Element(XName.Get("LS", Ns))
        Dim cliente As String = Campo(ls, "idAnagrafica")
        Dim anno As String = Campo(ls, "Anno")
        Console.WriteLine(Now.ToString("s") & " " & metodo & " " & String.Join(" ", richiesta.Descendants().Where(
            Function(x) Not x.HasElements AndAlso x.Name.LocalName <> "pwd" AndAlso x.Name.LocalName <> "key").Select(Function(x) x.Name.LocalName & "=" & x.Value)))

        ' What the service answers: the result (Nothing = no result element) and its error text.
        Dim risultato As Object = Nothing
        Dim errore As String = ""
        Select Case metodo
            Case "BOOKREV_GetLicenzeSblocchi"
                risultato = TabellaVuota("Licenze", "NumFat", "dataFat", "CodiceComunicato")
                errore = "Nessuna licenza registrata per il cliente " & cliente & " anno " & anno
            Case "BOOKREV_VerificaPartitaIVa"
                risultato = TabellaVuota("Anagrafica", "id")
            Case "BOOKREV_Inserisci_Anagrafica", "BOOKREV_Modifica_Anagrafica"
                risultato = -1
                errore = "Registrazione non accettata dal servizio licenze. "
            Case "BOOKREV_Inserisci_LS"
                risultato = ""
                errore = "Richiesta di licenza non accettata dal servizio licenze. "
            Case "BOOKREV_GetLibri_Trasformata", "BOOKREV_GetEditori_Trasformata", "BOOKREV_GetAbbinamenti_Trasformata",
                 "BOOKREV_GetDistributori_Trasformata", "BOOKREV_GetSpecializzazioni_Trasformata",
                 "BOOKREV_GetGruppiEditoriali_Trasformata", "BOOKREV_GetScuole"
                errore = "Licenza non valida per il cliente " & cliente & ": nessun dato"
            Case Else
                Scrivi(ctx, 500, Sub(w)
                                     w.WriteStartElement("soap", "Fault", SoapNs)
                                     w.WriteElementString("faultcode", "soap:Client")
                                     w.WriteElementString("faultstring", "Metodo sconosciuto: " & metodo)
                                     w.WriteEndElement()
                                 End Sub)
                Return
        End Select

        Scrivi(ctx, 200, Sub(w)
                             w.WriteStartElement(metodo & "Response", Ns)
                             If TypeOf risultato Is DataTable Then
                                 w.WriteStartElement(metodo & "Result", Ns)
                                 CType(risultato, System.Xml.Serialization.IXmlSerializable).WriteXml(w)
                                 w.WriteEndElement()
                             ElseIf risultato IsNot Nothing Then
                                 w.WriteElementString(metodo & "Result", Ns, risultato.ToString())
                             End If
                             w.WriteElementString("err", Ns, errore)
                             w.WriteEndElement()
                         End Sub)
    End Sub

    Private Function Campo(ByVal padre As XElement, ByVal nome As String) As String
        If padre Is Nothing OrElse padre.Element(XName.Get(nome, Ns)) Is Nothing Then Return ""
        Return padre.Element(XName.Get(nome, Ns)).Value
    End Function

    Private Function TabellaVuota(ByVal nome As String, ByVal ParamArray colonne() As String) As DataTable
        Dim dt As New DataTable(nome)
        For Each c As String In colonne
            dt.Columns.Add(c, GetType(String))
        Next
        Return dt
    End Function

    ' Writes a SOAP envelope whose body is written by corpo.
    Private Sub Scrivi(ByVal ctx As HttpListenerContext, ByVal stato As Integer, ByVal corpo As Action(Of XmlWriter))
        Dim ms As New System.IO.MemoryStream()
        Using w As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New System.Text.UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("soap", "Body", SoapNs)
            corpo(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        ctx.Response.StatusCode = stato
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = ms.Length
        ctx.Response.OutputStream.Write(ms.ToArray(), 0, CInt(ms.Length))
        ctx.Response.Close()
    End Sub

End Module
