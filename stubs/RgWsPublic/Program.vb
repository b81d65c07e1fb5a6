' Stand-in used on this machine for the tax authority's public registry SOAP service
' "RgWsPublic" (business look-up by tax number) and for the program's static support web site.
' Answers are built from each request and from data.xml; pages are served from site/.

Module Program

    Const NsEnv As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const NsRgw As String = "http://gr/gsis/rgwspublic/RgWsPublic.wsdl"
    Const NsWsse As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"

    ReadOnly BasicFields As String() = {"afm", "doyDescr", "INiFlagDescr", "deactivationFlag",
        "firmFlagDescr", "onomasia", "commerTitle", "legalStatusDescr", "postalAddress", "postalAddressNo",
        "postalZipCode", "postalAreaDescription", "registDate", "stopDate"}

    ReadOnly Utf8 As New UTF8Encoding(False)
    Dim BaseDir As String = AppDomain.CurrentDomain.BaseDirectory

    Sub Main(args As String())
        Dim port As Integer = 8731
        If args.Length > 0 Then port = CInt(args(0))
        Dim listener As New HttpListener()
        ' "*" rather than 127.0.0.1: Mono answers 400 to proxy-form requests on a numeric-host prefix.
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("RgWsPublic stand-in listening on port " & port)
        Do
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine("error: " & ex.Message)
                Try
                    Send(ctx, 500, "text/plain; charset=utf-8", Utf8.GetBytes("internal error"))
                Catch
                End Try
            End Try
        Loop
    End Sub

    Sub Handle(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Console.WriteLine(req.HttpMethod & " " & req.RawUrl)
        If req.HttpMethod = "POST" Then Soap(ctx) Else Site(ctx)
    End Sub

    Sub Send(ctx As HttpListenerContext, status As Integer, contentType As String, body As Byte())
        Dim resp = ctx.Response
        resp.StatusCode = status
        resp.ContentType = contentType
        resp.ContentLength64 = body.Length
        resp.OutputStream.Write(body, 0, body.Length)
        resp.OutputStream.Close()
    End Sub

    ' ---------- SOAP look-up ----------

    Function FirstText(doc As XmlDocument, localName As String, ns As String) As String
        Dim list = doc.GetElementsByTagName(localName, ns)
        If list.Count = 0 Then Return Nothing
        Return list(0).InnerText.Trim()
    End Function

    Sub Soap(ctx As HttpListenerContext)
        Dim body As String
        Using reader As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
            body = reader.ReadToEnd()
        End Using
        Dim doc As New XmlDocument()
        doc.LoadXml(body)
        Dim user = FirstText(doc, "Username", NsWsse)
        Dim pass = FirstText(doc, "Password", NsWsse)
        Dim afmBy = FirstText(doc, "afmCalledBy", NsRgw)
        Dim afmFor = FirstText(doc, "afmCalledFor", NsRgw)

        Dim data As New XmlDocument()
        ' Accounts and businesses come from data.xml, which is read again for each request, not
        ' from the registry's own records.
        data.Load(Path.Combine(BaseDir, "data.xml"))
        Dim errCode = "", errDescr = ""
        Dim business As XmlElement = Nothing
        Dim account = data.SelectNodes("/data/accounts/account").Cast(Of XmlElement)().
            FirstOrDefault(Function(a) a.GetAttribute("user") = user AndAlso a.GetAttribute("password") = pass)
        If account Is Nothing Then
            errCode = "RG_WS_PUBLIC_TOKEN_USERNAME_NOT_AUTHENTICATED"
            errDescr = "Ο συνδυασμός χρήστη/κωδικού πρόσβασης που δόθηκε δεν είναι έγκυρος"
        ElseIf account.GetAttribute("afm") <> afmBy Then
            errCode = "RG_WS_PUBLIC_AFM_CALLED_BY_NOT_AUTHORIZED"
            errDescr = "Ο ΑΦΜ του καλούντος δεν αντιστοιχεί στον χρήστη που δόθηκε"
        Else
            business = data.SelectNodes("/data/businesses/business").Cast(Of XmlElement)().
                FirstOrDefault(Function(b) b.GetAttribute("afm") = afmFor)
            If business Is Nothing Then
                errCode = "RG_WS_PUBLIC_EPIT_NF"
                errDescr = "Ο ΑΦΜ για τον οποίο ζητούνται πληροφορίες δεν ανήκει και δεν ανήκε ποτέ σε νομικό πρόσωπο, " &
                    "νομική οντότητα, ή φυσικό πρόσωπο με εισόδημα από επιχειρηματική δραστηριότητα."
            End If
        End If
        Console.WriteLine("  look-up " & afmFor & " by " & afmBy & ": " & If(errCode = "", "found", errCode))
        Send(ctx, 200, "text/xml; charset=utf-8", BuildAnswer(business, errCode, errDescr))
    End Sub

    Function BuildAnswer(business As XmlElement, errCode As String, errDescr As String) As Byte()
        Dim ms As New MemoryStream()
        Dim settings As New XmlWriterSettings With {.Encoding = Utf8, .Indent = True}
        Using w = XmlWriter.Create(ms, settings)
            w.WriteStartElement("env", "Envelope", NsEnv)
            w.WriteStartElement("env", "Body", NsEnv)
            w.WriteStartElement("m", "rgWsPublicAfmMethodResponse", NsRgw)
            w.WriteStartElement("RgWsPublicBasicRt_out")
            If business IsNot Nothing Then
                For Each field In BasicFields
                    Dim value = If(field = "afm", business.GetAttribute("afm"), business.SelectSingleNode(field)?.InnerText)
                    w.WriteElementString("m", field, NsRgw, If(value, ""))
                Next
            End If
            w.WriteEndElement()
            w.WriteStartElement("arrayOfRgWsPublicFirmActRt_out")
            If business IsNot Nothing Then
                For Each act As XmlElement In business.SelectNodes("activities/activity")
                    w.WriteStartElement("m", "RgWsPublicFirmActRtUser", NsRgw)
                    w.WriteElementString("m", "firmActCode", NsRgw, act.GetAttribute("code"))
                    w.WriteElementString("m", "firmActDescr", NsRgw, act.InnerText.Trim())
                    w.WriteElementString("m", "firmActKind", NsRgw, act.GetAttribute("kind"))
                    w.WriteElementString("m", "firmActKindDescr", NsRgw, KindDescr(act.GetAttribute("kind")))
                    w.WriteEndElement()
                Next
            End If
            w.WriteEndElement()
            w.WriteStartElement("pErrorRec_out")
            w.WriteElementString("m", "errorDescr", NsRgw, errDescr)
            w.WriteElementString("m", "errorCode", NsRgw, errCode)
            w.WriteEndElement()
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
        End Using
        Return ms.ToArray()
    End Function

    Function KindDescr(kind As String) As String
        Select Case kind
            Case "1" : Return "ΚΥΡΙΑ"
            Case "2" : Return "ΔΕΥΤΕΡΕΥΟΥΣΑ"
            Case Else : Return ""
        End Select
    End Function

    ' ---------- support site ----------

    Sub Site(ctx As HttpListenerContext)
        ' Url is absolute in proxy form too; only its path matters, the host is ignored.
        Dim root = Path.GetFullPath(Path.Combine(BaseDir, "site"))
        Dim rel = Uri.UnescapeDataString(ctx.Request.Url.AbsolutePath).TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar)
        Dim file = Path.GetFullPath(Path.Combine(root, rel))
        If Not file.StartsWith(root & Path.DirectorySeparatorChar) OrElse Not IO.File.Exists(file) Then
            Send(ctx, 404, "text/html; charset=utf-8", Utf8.GetBytes("<html><body><h1>404 - Δεν βρέθηκε</h1></body></html>"))
            Return
        End If
        Send(ctx, 200, "text/html; charset=utf-8", IO.File.ReadAllBytes(file))
    End Sub

End Module
