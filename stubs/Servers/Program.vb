' Stand-in servers (stubs/Servers): the console program. It stands in for the five servers the sailing-results
' program talks to and which cannot be had here, on 127.0.0.1:
'   crs        8731  Club Results Service (SOAP, /crs7.asmx)
'   info       8732  info service RendalorInfo (SOAP, /RendalorInfo.asmx)
'   mail       8733  e-mailer RendalorEmailer (SOAP, /RendalorEmailer.asmx)
'   sailracer  8734  SailRacer's event list (GET ?func=listEvents&org=..&pw=..)
'   ryapy      8735  RYA PY's race XML upload (form POST of xmlString and fileName)
' Usage: Servers.exe <data folder> [name=port ...]   e.g.  mono Servers.exe /tmp/servers-data mail=9733 ryapy=0
' (a port of 0 leaves that server off). Missing data files are written from the sample data.
Module Program

    Function Main(args As String()) As Integer
        If args.Length < 1 OrElse args(0).StartsWith("-") Then
            Console.Error.WriteLine("usage: Servers.exe <data folder> [crs=8731] [info=8732] [mail=8733] [sailracer=8734] [ryapy=8735]")
            Return 2
        End If
        Dim ports As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        For i As Integer = 1 To args.Length - 1
            Dim parts As String() = args(i).Split("="c)
            Dim port As Integer
            If parts.Length <> 2 OrElse Not StandInServers.DefaultPorts.ContainsKey(parts(0)) OrElse
               Not Integer.TryParse(parts(1), port) OrElse port < 0 OrElse port > 65535 Then
                Console.Error.WriteLine("Not understood: {0} (expected name=port with name crs, info, mail, sailracer or ryapy)", args(i))
                Return 2
            End If
            ports(parts(0)) = port
        Next

        Dim stopped As New Threading.ManualResetEvent(False)
        Using servers As New StandInServers(args(0))
            servers.Start(ports)
            Console.WriteLine("Data folder: {0}", servers.DataFolder)
            Console.WriteLine("Stand-in servers running; Ctrl+C or SIGTERM stops them.")
            AddHandler Console.CancelKeyPress, Sub(sender, e)
                                                   e.Cancel = True
                                                   stopped.Set()
                                               End Sub
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(sender, e) stopped.Set()
            stopped.WaitOne()
        End Using
        Return 0
    End Function

End Module
