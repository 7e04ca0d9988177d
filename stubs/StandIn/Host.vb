' The stand-in for the FenvoNix back end (not the real service): one HttpListener and one generic
' SOAP 1.1 dispatcher, built from the proxies' own SOAP metadata, that hands each request to the
' stand-in method of the same name.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Public Class Host

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Public ReadOnly Store As Store
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly services As New Dictionary(Of String, KeyValuePair(Of Type, Object))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly serializers As New Dictionary(Of MethodInfo, XmlSerializer())()
    Private worker As Thread

    Public Sub New(port As Integer)
        Store = New Store(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
        Add(GetType(FenvoNix.Net.Update.UpdateOnline.UpdateManager), New UpdateManager(Store))
        Add(GetType(FenvoNix.Net.Api.ClientInfo.ClientInfo), New ClientInfo(Store))
        Add(GetType(FenvoNix.Net.Api.CompanyInfo.CompanyInfo), New CompanyInfo(Store))
        Add(GetType(FenvoNix.Net.Api.CCManager.CCManager), New CCManager(Store))
        Add(GetType(FenvoNix.Net.Api.ErrorReportManager.ErrorReportManager), New ErrorReportManager())
        Add(GetType(FenvoNix.Net.Api.SettingsReport.SettingsReport), New SettingsReport(Store))
        Add(GetType(FenvoNix.Net.Api.Registrieren.Registrieren), New Registrieren(Store))
        Add(GetType(FenvoNix.Net.Api.OrderManager.OrderManager), New OrderManager(Store))
        Add(GetType(FenvoNix.Net.Api.AuftragManager.AuftragManager), New AuftragManager(Store))
        Add(GetType(FenvoNix.Net.Api.Auktionator.Auktionator), New Auktionator(Store))
        listener.Prefixes.Add("http://localhost:" & port & "/")
    End Sub

    Private Sub Add(proxy As Type, service As Object)
        services.Add("/" & proxy.Name & ".asmx", New KeyValuePair(Of Type, Object)(proxy, service))
    End Sub

    ''' <summary>The stand-in object that answers the proxy of this name.</summary>
    Public Function Service(Of T)() As T
        Return services.Values.Select(Function(s) s.Value).OfType(Of T)().Single()
    End Function

    Public Sub Start()
        listener.Start()
        worker = New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
        worker.Join()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException
                Return
            End Try
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine("Request failed: " & ex.Message)
                ' A failure outside the invoked method aborts the connection here, so the client
                ' sees a transport error rather than a SOAP fault. Such failures include a path
                ' with no proxy or a SOAPAction that no proxy method carries. An ASP.NET .asmx
                ' service answers an unrecognized SOAPAction with a SOAP fault instead.
                context.Response.Abort()
            End Try
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim entry = services(context.Request.Url.AbsolutePath)
        Dim action = context.Request.Headers("SOAPAction").Trim(""""c)
        Dim method = entry.Key.GetMethods().First(
            Function(m) m.GetCustomAttribute(Of SoapDocumentMethodAttribute)()?.Action = action)
        Dim pair = SerializersOf(method)
        Dim request As New XmlDocument()
        request.Load(context.Request.InputStream)
        Dim body = request.GetElementsByTagName("Body", SoapNs)(0)
        Dim args = CType(pair(0).Deserialize(New XmlNodeReader(body.SelectSingleNode("*"))), Object())
        Dim line = entry.Key.Name & " " & method.Name
        If method.ReturnType Is GetType(Void) Then
            line &= " " & String.Join(" ", method.GetParameters().Select(Function(p, i) p.Name & "=" & Describe(args(i))))
        End If
        Console.WriteLine(line)
        Try
            Dim result = entry.Value.GetType().GetMethod(method.Name).Invoke(entry.Value, args)
            Reply(context, pair(1), If(method.ReturnType Is GetType(Void), New Object() {}, New Object() {result}), Nothing)
        Catch ex As TargetInvocationException
            Dim fault = TryCast(ex.InnerException, SoapException)
            Reply(context, Nothing, Nothing, If(fault, New SoapException(ex.InnerException.Message, SoapException.ServerFaultCode)))
        End Try
    End Sub

    ''' <summary>The request and response serializers of an operation, as the proxy's attributes describe it.</summary>
    Private Function SerializersOf(method As MethodInfo) As XmlSerializer()
        Dim pair As XmlSerializer() = Nothing
        If serializers.TryGetValue(method, pair) Then Return pair
        Dim soap = method.GetCustomAttribute(Of SoapDocumentMethodAttribute)()
        Dim input = method.GetParameters().Select(
            Function(p) New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType, .XmlAttributes = New XmlAttributes(p)}).ToArray()
        Dim output = If(method.ReturnType Is GetType(Void), New XmlReflectionMember() {}, {New XmlReflectionMember With {
            .MemberName = method.Name & "Result", .MemberType = method.ReturnType, .XmlAttributes = New XmlAttributes(method.ReturnTypeCustomAttributes)}})
        Dim importer As New XmlReflectionImporter()
        pair = XmlSerializer.FromMappings({
            importer.ImportMembersMapping(method.Name, soap.RequestNamespace, input, True),
            importer.ImportMembersMapping(method.Name & "Response", soap.ResponseNamespace, output, True)})
        serializers.Add(method, pair)
        Return pair
    End Function

    Private Shared Sub Reply(context As HttpListenerContext, serializer As XmlSerializer, values As Object(), fault As SoapException)
        Dim buffer As New MemoryStream()
        Using w = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNs)
            w.WriteStartElement("soap", "Body", SoapNs)
            If fault Is Nothing Then
                serializer.Serialize(w, values)
            Else
                w.WriteStartElement("soap", "Fault", SoapNs)
                w.WriteElementString("faultcode", "soap:" & fault.Code.Name)
                w.WriteElementString("faultstring", fault.Message)
                ' An (empty) detail says the fault concerns the body, so clients raise a plain SoapException.
                w.WriteElementString("detail", "")
                w.WriteEndElement()
                context.Response.StatusCode = 500
            End If
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = buffer.Length
        context.Response.OutputStream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
        context.Response.Close()
    End Sub

    ''' <summary>What an operation received, for its console line.</summary>
    Private Shared Function Describe(value As Object) As String
        If value Is Nothing Then Return "-"
        If TypeOf value Is Byte() Then Return CType(value, Byte()).Length & " bytes"
        If TypeOf value Is String OrElse value.GetType().IsPrimitive Then Return value.ToString()
        If TypeOf value Is Array Then Return "[" & String.Join(", ", CType(value, Array).Cast(Of Object)().Select(AddressOf Describe)) & "]"
        Return "{" & String.Join(" ", value.GetType().GetProperties().Select(Function(p) p.Name & "=" & Describe(p.GetValue(value)))) & "}"
    End Function
End Class
