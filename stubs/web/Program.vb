' Stand-in for the web, which is not to be had here: an HTTP proxy on 127.0.0.1 that answers
' each request with the file under a folder named by host and path (for example
' downloads.example/u/browserversion.txt), or 404. Start: web.exe FOLDER [PORT]; point the
' http_proxy environment variable at http://127.0.0.1:PORT.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program
    Sub Main(ByVal args() As String)
        Dim root As String = Path.GetFullPath(args(0))
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 8088)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Serving " & root & " as a proxy on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client, root))
        Loop
    End Sub

    Private Sub Answer(ByVal client As TcpClient, ByVal root As String)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim requestLine As String = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            Dim file As String = Nothing
            Dim target As Uri = Nothing
            ' The request's method is never read, so a HEAD or POST gets the same answer as a GET,
            ' body included, and any request body is left unread; a real server sends no body in
            ' reply to HEAD.
            If requestLine IsNot Nothing AndAlso Uri.TryCreate(requestLine.Split(" "c)(1), UriKind.Absolute, target) Then
                file = Path.GetFullPath(Path.Combine(root, target.Host & Uri.UnescapeDataString(target.AbsolutePath)))
            End If
            Dim body() As Byte
            Dim head As String
            If file IsNot Nothing AndAlso file.StartsWith(root) AndAlso IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
                head = "HTTP/1.0 200 OK" & vbCrLf & "Content-Type: " & ContentType(file) & vbCrLf
            Else
                body = Encoding.ASCII.GetBytes("<html><head><title>Not Found</title></head><body>404 Not Found</body></html>")
                head = "HTTP/1.0 404 Not Found" & vbCrLf & "Content-Type: text/html" & vbCrLf
            End If
            Dim headBytes() As Byte = Encoding.ASCII.GetBytes(head & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(headBytes, 0, headBytes.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    Private Function ContentType(ByVal file As String) As String
        Select Case Path.GetExtension(file).ToLower()
            Case "", ".htm", ".html"
                Return "text/html"
            Case ".txt"
                Return "text/plain"
            Case ".png", ".gif", ".jpg", ".jpeg"
                Return "image/" & Path.GetExtension(file).Substring(1).Replace("jpg", "jpeg")
            Case Else
                Return "application/octet-stream"
        End Select
    End Function
End Module
