' Stand-in for the VMR web service. Serves HTTP on 127.0.0.1 at the port of the URL it is given
' and answers the SOAP 1.1 calls of CoreSAS's VMR_Service.Service1: RegisterNewApplication,
' getinfo and UpdateStatus. Its applications live in an XML data file that it loads at start
' and saves after every change.
'
' Usage: mono VMR.exe <service URL> <data file>
Imports System.Data
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module Program

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNamespace As String = "http://tempuri.org/"

    Private ReadOnly Store As New DataSet("VMR")
    Private DataFile As String

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: VMR.exe <service URL> <data file>")
            Return 2
        End If
        Dim url As New Uri(args(0))
        DataFile = args(1)
        Dim applications As DataTable = Store.Tables.Add("Application")
        applications.Columns.Add("ID_Application", GetType(Integer))
        applications.Columns.Add("ID_Client", GetType(Integer))
        applications.Columns.Add("AppNo", GetType(String))
        applications.Columns.Add("PageCount", GetType(Integer))
        applications.Columns.Add("DateReceived", GetType(DateTime))
        applications.Columns.Add("VMRBarcode", GetType(String))
        applications.Columns.Add("Status", GetType(Integer))
        If File.Exists(DataFile) Then
            Store.ReadXml(DataFile, XmlReadMode.IgnoreSchema)
        End If

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & url.Port & "/")
        listener.Start()
        Console.WriteLine("VMR stand-in listening on 127.0.0.1:" & url.Port & ", data in " & DataFile)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Dim request As New XmlDocument
                request.Load(context.Request.InputStream)
                Dim ns As New XmlNamespaceManager(request.NameTable)
                ns.AddNamespace("soap", SoapNamespace)
                Dim operation As XmlElement = CType(request.SelectSingleNode("/soap:Envelope/soap:Body/*", ns), XmlElement)
                SyncLock Store
                    Respond(context, 200, Sub(w) Answer(operation, w))
                End SyncLock
            Catch ex As Exception
                Respond(context, 500, Sub(w)
                                          w.WriteStartElement("soap", "Fault", SoapNamespace)
                                          w.WriteElementString("faultcode", "soap:Server")
                                          w.WriteElementString("faultstring", ex.Message)
                                          w.WriteElementString("detail", "")
                                          w.WriteEndElement()
                                      End Sub)
            End Try
        Loop
    End Function

    Private Sub Answer(ByVal operation As XmlElement, ByVal w As XmlWriter)
        Dim applications As DataTable = Store.Tables("Application")
        Dim arg = Function(name As String) operation(name, ServiceNamespace).InnerText
        Select Case operation.LocalName
            Case "RegisterNewApplication"
                Dim id As Integer = 1
                For Each row As DataRow In applications.Rows
                    id = Math.Max(id, CInt(row("ID_Application")) + 1)
                Next
                applications.Rows.Add(id, CInt(arg("ClientID")), arg("AppNo"), CInt(arg("PageCount")),
                                      XmlConvert.ToDateTime(arg("DateReceived"), XmlDateTimeSerializationMode.RoundtripKind), arg("VMRBarcode"), 1)
                Store.WriteXml(DataFile)
                w.WriteStartElement("RegisterNewApplicationResponse", ServiceNamespace)
                w.WriteElementString("RegisterNewApplicationResult", ServiceNamespace, CStr(id))
                w.WriteEndElement()
            Case "getinfo"
                Dim found() As DataRow = applications.Select("VMRBarcode = '" & arg("refNo").Replace("'", "''") & "'")
                If found.Length = 0 Then
                    Throw New ArgumentException("No application has the barcode " & arg("refNo") & ".")
                End If
                Dim result As New DataSet("NewDataSet")
                Dim table As DataTable = result.Tables.Add("Table")
                table.Columns.Add("ID_Application", GetType(Integer))
                table.Columns.Add("ID_Client", GetType(Integer))
                table.Columns.Add("Status", GetType(Integer))
                For Each row As DataRow In found
                    table.Rows.Add(row("ID_Application"), row("ID_Client"), row("Status"))
                Next
                w.WriteStartElement("getinfoResponse", ServiceNamespace)
                w.WriteStartElement("getinfoResult", ServiceNamespace)
                result.WriteXmlSchema(w)
                result.WriteXml(w, XmlWriteMode.DiffGram)
                w.WriteEndElement()
                w.WriteEndElement()
            Case "UpdateStatus"
                Dim found() As DataRow = applications.Select("ID_Application = " & CInt(arg("applicationID")))
                If found.Length = 0 Then
                    Throw New ArgumentException("No application has the ID " & arg("applicationID") & ".")
                End If
                found(0)("Status") = CInt(arg("status"))
                Store.WriteXml(DataFile)
                w.WriteStartElement("UpdateStatusResponse", ServiceNamespace)
                w.WriteEndElement()
            Case Else
                Throw New NotSupportedException("Unknown operation " & operation.LocalName & ".")
        End Select
    End Sub

    Private Sub Respond(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal writeBody As Action(Of XmlWriter))
        Dim body As New MemoryStream
        Using w As XmlWriter = XmlWriter.Create(body, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", SoapNamespace)
            w.WriteStartElement("soap", "Body", SoapNamespace)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body.ToArray(), 0, CInt(body.Length))
        context.Response.Close()
    End Sub

End Module
