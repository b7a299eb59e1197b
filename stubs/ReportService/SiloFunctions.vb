' Stand-in for the report server's SiloFunctions.asmx SOAP web service, which cannot be had here.
' It answers SiloReport and LogReport only: a report becomes a plain text file of its parameters
' in the output folder (no report renderer is rebuilt), and LogReport appends to log.txt there.
' Usage: ReportService.exe [prefix, default http://localhost:8089/Reporting/] [folder, default ./out]
Module SiloFunctions

    ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private Folder As String

    Sub Main(args As String())
        Dim Prefix As String = If(args.Length > 0, args(0), "http://localhost:8089/Reporting/")
        Folder = Directory.CreateDirectory(If(args.Length > 1, args(1), "out")).FullName
        Dim Listener As New HttpListener
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Console.WriteLine("Listening on " & Prefix & ", writing to " & Folder)
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Action As String = If(Context.Request.Headers("SOAPAction"), "").Trim(""""c)
            Dim Operation As String = Action.Substring(Action.LastIndexOf("/"c) + 1)
            Dim Answer As XElement
            Try
                Dim Request As XElement = XDocument.Load(Context.Request.InputStream).Root.Element(Soap + "Body").Element(Tempuri + Operation)
                Dim Result As String
                Select Case Operation
                    Case "SiloReport" : Result = SiloReport(Request)
                    Case "LogReport" : Result = LogReport(Request)
                    Case Else : Throw New NotSupportedException("Operation '" & Operation & "' is not served here")
                End Select
                Answer = New XElement(Tempuri + (Operation & "Response"), New XElement(Tempuri + (Operation & "Result"), Result))
                Console.WriteLine(Operation & ": " & Result)
            Catch ex As Exception
                Context.Response.StatusCode = 500
                Answer = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
                Console.WriteLine(Operation & " fault: " & ex.Message)
            End Try
            Context.Response.ContentType = "text/xml; charset=utf-8"
            Dim Envelope As New XDocument(New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", Answer)))
            Envelope.Save(Context.Response.OutputStream)
            Context.Response.Close()
        Loop
    End Sub

    Private Function Value(Request As XElement, Name As String) As String
        Return Request.Element(Tempuri + Name)?.Value
    End Function

    ''' <summary>
    ''' Writes the report, the report path and one "name = value" line a parameter, to a file named
    ''' from FileName, and answers that file's full path.
    ''' </summary>
    Private Function SiloReport(Request As XElement) As String
        Dim Names() As String = Value(Request, "RawParamNames").Split(","c)
        Dim Values() As String = Value(Request, "RawParamValues").Split(","c)
        If Names.Length <> Values.Length Then
            Throw New ArgumentException("RawParamValues holds " & Values.Length & " values for " & Names.Length & " names in RawParamNames")
        End If
        Dim Lines As New List(Of String) From {Value(Request, "ReportPath")}
        For i As Integer = 0 To Names.Length - 1
            If Values(i) = "" Then Throw New ArgumentException("Parameter '" & Names(i) & "' has no value")
            Lines.Add(Names(i) & " = " & Values(i))
        Next
        Dim Report As String = Path.Combine(Folder, Path.GetFileName(Value(Request, "FileName")) & ".txt")
        File.WriteAllLines(Report, Lines)
        Return Report
    End Function

    ''' <summary>
    ''' Appends a tab-separated line, the time first, to log.txt, and answers its count of lines.
    ''' </summary>
    Private Function LogReport(Request As XElement) As String
        Dim Log As String = Path.Combine(Folder, "log.txt")
        Dim Fields = From Name In {"Engine", "ReportTitle", "FileTitle", "Recipient", "Result"} Select Value(Request, Name)
        File.AppendAllText(Log, Now.ToString("s") & vbTab & String.Join(vbTab, Fields) & Environment.NewLine)
        Return File.ReadAllLines(Log).Length.ToString()
    End Function
End Module
