' Stand-in for the publisher's update server, which can't be had here.
' It acts as the HTTP proxy Budget is pointed at (http_proxy) and answers
' /update/index.php?ID=<n> with the newest version listed for program n in the
' data file (lines "ID=version"), or "Erreur" for an unknown program or a missing
' or invalid ID. Any other path gets a small page.
' Usage: UpdateServer.exe [port] [data file]   (defaults: 8642, versions.txt beside the exe)
Module UpdateServer

    Private DataFile As String

    Sub Main(args As String())
        Dim port As Integer = 8642
        If args.Length > 0 Then port = Integer.Parse(args(0))
        DataFile = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "versions.txt"))
        DataFile = Path.GetFullPath(DataFile)

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("UpdateServer listening on http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/ (data: " & DataFile & ")")
        Console.Out.Flush()

        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client)
                Catch ex As Exception
                    Console.Error.WriteLine("UpdateServer: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ' One request per connection: read the head, answer, close.
    Private Sub Serve(client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        stream.ReadTimeout = 5000
        Dim head As New StringBuilder()
        Dim buffer(4095) As Byte
        Do While head.ToString().IndexOf(vbCrLf & vbCrLf) < 0 AndAlso head.Length < 65536
            Dim n = stream.Read(buffer, 0, buffer.Length)
            If n <= 0 Then Exit Do
            head.Append(Encoding.ASCII.GetString(buffer, 0, n))
        Loop

        Dim requestLine = head.ToString().Split({vbCrLf}, StringSplitOptions.None)(0)
        Dim parts = requestLine.Split(" "c)
        If parts.Length < 3 Then Exit Sub
        Dim target = parts(1)

        ' Proxy form "http://host/path?query" becomes origin form "/path?query".
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
            Dim slash = target.IndexOf("/"c, "http://".Length)
            target = If(slash < 0, "/", target.Substring(slash))
        End If
        Dim query = ""
        Dim q = target.IndexOf("?"c)
        If q >= 0 Then
            query = target.Substring(q + 1)
            target = target.Substring(0, q)
        End If

        Dim body As String
        If String.Equals(target, "/update/index.php", StringComparison.OrdinalIgnoreCase) Then
            body = LatestVersion(QueryValue(query, "ID"))
        Else
            body = "<html><body>Update server stand-in</body></html>"
        End If
        Console.WriteLine(requestLine & " -> " & body)
        Console.Out.Flush()

        Dim bytes = Encoding.UTF8.GetBytes(body)
        Dim header = "HTTP/1.1 200 OK" & vbCrLf &
                     "Content-Type: " & If(body.StartsWith("<"), "text/html", "text/plain") & "; charset=utf-8" & vbCrLf &
                     "Content-Length: " & bytes.Length & vbCrLf &
                     "Connection: close" & vbCrLf & vbCrLf
        Dim headerBytes = Encoding.ASCII.GetBytes(header)
        stream.Write(headerBytes, 0, headerBytes.Length)
        If Not parts(0).Equals("HEAD", StringComparison.OrdinalIgnoreCase) Then stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
        client.Client.Shutdown(SocketShutdown.Send)
    End Sub

    Private Function QueryValue(query As String, name As String) As String
        For Each pair In query.Split("&"c)
            Dim eq = pair.IndexOf("="c)
            If eq > 0 AndAlso String.Equals(Uri.UnescapeDataString(pair.Substring(0, eq)), name, StringComparison.OrdinalIgnoreCase) Then
                Return Uri.UnescapeDataString(pair.Substring(eq + 1))
            End If
        Next
        Return Nothing
    End Function

    ' The version held for program id in the data file, read afresh on each request; "Erreur" if none.
    Private Function LatestVersion(id As String) As String
        Dim wanted As Integer
        If id Is Nothing OrElse Not Integer.TryParse(id.Trim(), wanted) Then Return "Erreur"
        For Each line In File.ReadAllLines(DataFile)
            Dim eq = line.IndexOf("="c)
            Dim key As Integer
            If eq > 0 AndAlso Integer.TryParse(line.Substring(0, eq).Trim(), key) AndAlso key = wanted Then
                Dim version = line.Substring(eq + 1).Trim()
                If version <> "" Then Return version
            End If
        Next
        Return "Erreur"
    End Function

End Module
