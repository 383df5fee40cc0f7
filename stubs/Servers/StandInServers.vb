' Stand-in servers (stubs/Servers): the host. It listens on 127.0.0.1 with one HttpListener per server and hands each
' request to its stand-in: the Club Results Service (crs7.asmx), the info service (RendalorInfo.asmx), the e-mailer
' (RendalorEmailer.asmx), SailRacer's event list and RYA PY's XML upload. Every stand-in keeps its data in one data
' folder. It stands in for servers that cannot be had here; it is not any of them.
Imports System.Threading

Public Class StandInServers
    Implements IDisposable

    ''' <summary>The ports the program's settings point at.</summary>
    Public Shared ReadOnly DefaultPorts As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {
        {"crs", 8731}, {"info", 8732}, {"mail", 8733}, {"sailracer", 8734}, {"ryapy", 8735}}

    Public ReadOnly Property DataFolder As String
    Public ReadOnly Property ClubResults As ClubResultsService
    Public ReadOnly Property Info As InfoService
    Public ReadOnly Property Emailer As EmailerService
    Public ReadOnly Property SailRacer As SailRacerService
    Public ReadOnly Property RyaPy As RyaPyService

    ''' <summary>Set to False to keep the console quiet.</summary>
    Public Property LogRequests As Boolean = True

    Private ReadOnly _listeners As New List(Of HttpListener)
    Private ReadOnly _threads As New List(Of Thread)

    ''' <summary>
    ''' Opens the data folder; any of the stand-ins' data files that is missing is written from the sample data.
    ''' </summary>
    Public Sub New(dataFolder As String)
        Me.DataFolder = Path.GetFullPath(dataFolder)
        Directory.CreateDirectory(Me.DataFolder)
        SampleData.WriteMissingFiles(Me.DataFolder)
        ClubResults = New ClubResultsService(Me.DataFolder)
        Info = New InfoService(Me.DataFolder)
        Emailer = New EmailerService(Me.DataFolder)
        SailRacer = New SailRacerService(Me.DataFolder)
        RyaPy = New RyaPyService(Me.DataFolder)
    End Sub

    ''' <summary>
    ''' Starts listening. Ports not named keep their default; a port of 0 leaves that server off.
    ''' </summary>
    Public Sub Start(Optional ports As IDictionary(Of String, Integer) = Nothing)
        Dim chosen As New Dictionary(Of String, Integer)(DefaultPorts, StringComparer.OrdinalIgnoreCase)
        If ports IsNot Nothing Then
            For Each kv As KeyValuePair(Of String, Integer) In ports
                If Not chosen.ContainsKey(kv.Key) Then Throw New ArgumentException("No server is called " & kv.Key)
                chosen(kv.Key) = kv.Value
            Next
        End If
        Listen(chosen("crs"), Sub(ctx) HandleSoap(ctx, ClubResults))
        Listen(chosen("info"), Sub(ctx) HandleSoap(ctx, Info))
        Listen(chosen("mail"), Sub(ctx) HandleSoap(ctx, Emailer))
        Listen(chosen("sailracer"), AddressOf SailRacer.Handle)
        Listen(chosen("ryapy"), AddressOf RyaPy.Handle)
        For Each kv As KeyValuePair(Of String, Integer) In chosen
            If kv.Value > 0 Then Log(String.Format("{0} listening on http://127.0.0.1:{1}/", kv.Key, kv.Value))
        Next
    End Sub

    Private Sub Listen(port As Integer, handler As Action(Of HttpListenerContext))
        If port <= 0 Then Return
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        listener.Start()
        _listeners.Add(listener)
        Dim t As New Thread(Sub() Serve(listener, handler)) With {.IsBackground = True, .Name = "port " & port}
        _threads.Add(t)
        t.Start()
    End Sub

    ''' <summary>Answers the listener's requests one after another until it is stopped.</summary>
    Private Sub Serve(listener As HttpListener, handler As Action(Of HttpListenerContext))
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Exit While ' stopped
            End Try
            Try
                handler(ctx)
            Catch ex As Exception
                Log("error: " & ex.ToString)
                Try
                    ctx.Response.StatusCode = 500
                Catch
                End Try
            Finally
                Try
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        End While
    End Sub

    Private Sub HandleSoap(ctx As HttpListenerContext, service As SoapService)
        Dim response As HttpListenerResponse = ctx.Response
        If ctx.Request.HttpMethod <> "POST" Then
            ' A browser gets a line saying what answers here.
            WriteText(response, 200, String.Format("Stand-in for the {0} web service: POST SOAP 1.1 requests here.", service.Name))
            Return
        End If
        Dim operation As String = "?"
        Try
            Dim opElement As Xml.Linq.XElement = Soap.ReadOperation(ctx.Request.InputStream)
            operation = opElement.Name.LocalName
            Dim result As Object = service.Invoke(operation, New SoapArgs(opElement))
            Using buffer As New MemoryStream
                Soap.WriteResponse(buffer, service.ServiceNamespace, operation, result)
                response.StatusCode = 200
                response.ContentType = "text/xml; charset=utf-8"
                response.ContentLength64 = buffer.Length
                buffer.WriteTo(response.OutputStream)
            End Using
            Log(String.Format("{0} {1}", service.Name, operation))
        Catch ex As SoapFaultException
            Log(String.Format("{0} {1} fault: {2}", service.Name, operation, ex.Message))
            WriteFault(response, ex.FaultCode, ex.Message)
        Catch ex As Exception
            Log(String.Format("{0} {1} fault: {2}", service.Name, operation, ex.ToString))
            WriteFault(response, "soap:Server", ex.Message)
        End Try
    End Sub

    Private Shared Sub WriteFault(response As HttpListenerResponse, code As String, message As String)
        Using buffer As New MemoryStream
            Soap.WriteFault(buffer, code, message)
            response.StatusCode = 500
            response.ContentType = "text/xml; charset=utf-8"
            response.ContentLength64 = buffer.Length
            buffer.WriteTo(response.OutputStream)
        End Using
    End Sub

    Friend Shared Sub WriteText(response As HttpListenerResponse, status As Integer, text As String, Optional contentType As String = "text/plain; charset=utf-8")
        Dim bytes As Byte() = New Text.UTF8Encoding(False).GetBytes(text)
        response.StatusCode = status
        response.ContentType = contentType
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    Private Sub Log(line As String)
        If LogRequests Then Console.WriteLine("{0:HH:mm:ss} {1}", Date.Now, line)
    End Sub

    Public Sub [Stop]()
        For Each listener As HttpListener In _listeners
            Try
                listener.Stop()
                listener.Close()
            Catch
            End Try
        Next
        For Each t As Thread In _threads
            t.Join(2000)
        Next
        _listeners.Clear()
        _threads.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub
End Class
