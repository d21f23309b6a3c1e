''' <summary>
''' Stand-in for the KuranByRGXMLV1 SOAP web service (namespace RGKuranXML-03-4), the maker's server,
''' which can't be had here. It listens on this machine, answers only the calls that the program
''' makes, and builds each answer from the data files in the folder named on the command line
''' (konular.xml, terimler.xml, ayetler.xml). As a licence server it always refuses: every
''' activation request gets an empty code.
''' Usage: KuranByRGXMLV1Stub.exe [data folder] [prefix, default http://localhost:18347/]
''' </summary>
Module Program

    Const ServiceNs As String = "RGKuranXML-03-4"
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private dataFolder As String

    Sub Main(ByVal args() As String)
        dataFolder = If(args.Length > 0, args(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Dim listener As New HttpListener
        listener.Prefixes.Add(If(args.Length > 1, args(1), "http://localhost:18347/"))
        listener.Start()
        Console.WriteLine("KuranByRGXMLV1 stand-in is listening; data: " & dataFolder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                WriteEnvelope(context.Response, 500, "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & XmlText(ex.Message) & "</faultstring></soap:Fault>")
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Reads the call from the SOAP body: the body's element names the operation and its children
    ''' carry the arguments.
    ''' </summary>
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As New XmlDocument
        request.Load(context.Request.InputStream)
        Dim ns As New XmlNamespaceManager(request.NameTable)
        ns.AddNamespace("soap", SoapNs)
        Dim operation As XmlElement = request.SelectSingleNode("/soap:Envelope/soap:Body/*", ns)
        Dim result As String
        Select Case operation.LocalName
            Case "CreateMyActivationCode_v1"
                result = ""
            Case "KonuAdedi_v1"
                result = Load("konular.xml").SelectNodes("/konular/konu").Count.ToString
            Case "KonularXML_v1"
                Dim konu As XmlNode = Load("konular.xml").SelectNodes("/konular/konu")(CInt(Argument(operation, "konuID")) - 1)
                result = "<konu xmlns=""""><s_title>" & XmlText(konu("s_title").InnerText) & "</s_title><s_desc>" &
                    XmlText(Escape(konu("s_desc").InnerText)) & "</s_desc></konu>"
            Case "TerimlerXML_v1"
                Dim terimler As XmlNodeList = Load("terimler.xml").SelectNodes("/terimler/terim")
                result = "<terimler xmlns=""""><KCnt>" & terimler.Count & "</KCnt>"
                For i As Integer = 1 To terimler.Count
                    result &= "<key_" & i & ">" & XmlText(Escape(terimler(i - 1).InnerXml)) & "</key_" & i & ">"
                Next
                result &= "</terimler>"
            Case "SonGuncellenmisAyetler_v1"
                result = Revisions(CInt(Argument(operation, "son_guncelleme_no")))
            Case Else
                Throw New NotSupportedException("Bu işlem desteklenmiyor: " & operation.LocalName)
        End Select
        WriteEnvelope(context.Response, 200, "<" & operation.LocalName & "Response xmlns=""" & ServiceNs & """><" &
            operation.LocalName & "Result>" & result & "</" & operation.LocalName & "Result></" & operation.LocalName & "Response>")
    End Sub

    ''' <summary>
    ''' ver_id is the newest revision held; every revision newer than the one asked for follows as
    ''' ver_N, holding "sura||ayet||text".
    ''' </summary>
    Private Function Revisions(ByVal after As Integer) As String
        Dim newest As Integer = after
        Dim versions As String = ""
        For Each ayet As XmlElement In Load("ayetler.xml").SelectNodes("/ayetler/ayet")
            Dim no As Integer = CInt(ayet.GetAttribute("no"))
            newest = Math.Max(newest, no)
            If no > after Then
                versions &= "<ver_" & no & ">" & XmlText(ayet.GetAttribute("sure") & "||" & ayet.GetAttribute("ayet") & "||" & Escape(ayet.InnerText)) & "</ver_" & no & ">"
            End If
        Next
        Return "<ayetler xmlns=""""><ver_id>" & newest & "</ver_id>" & versions & "</ayetler>"
    End Function

    Private Function Argument(ByVal operation As XmlElement, ByVal name As String) As String
        For Each child As XmlNode In operation.ChildNodes
            If child.LocalName = name Then Return child.InnerText
        Next
        Return ""
    End Function

    Private Function Load(ByVal fileName As String) As XmlDocument
        Dim document As New XmlDocument
        document.Load(Path.Combine(dataFolder, fileName))
        Return document
    End Function

    ''' <summary>
    ''' The protocol carries markup inside texts escaped as %3c and %3e.
    ''' </summary>
    Private Function Escape(ByVal text As String) As String
        Return text.Replace("<", "%3c").Replace(">", "%3e")
    End Function

    Private Function XmlText(ByVal text As String) As String
        Return System.Security.SecurityElement.Escape(text)
    End Function

    Private Sub WriteEnvelope(ByVal response As HttpListenerResponse, ByVal status As Integer, ByVal body As String)
        Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" &
            SoapNs & """><soap:Body>" & body & "</soap:Body></soap:Envelope>")
        response.StatusCode = status
        response.ContentType = "text/xml; charset=utf-8"
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.Close()
    End Sub

End Module
