' Shows the current page's source in TextBox1 and copies either that text or the page title to the
' clipboard. Load takes the text from frmMain.wb unless the opener already set it, and both copy
' handlers clear the clipboard instead of setting empty text. OpenURL is a separate raw-socket
' fetcher: it sends an HTTP/1.0 GET to port 80 of the URL's host and returns a heading line
' followed by the whole response.
Imports System.Text
Imports System.Net
Imports System.Net.Sockets


Public Class Source
    Public Function OpenURL(ByVal sInURL As String) As String
        Const cConnectTo As Integer = 80
        Dim lStartServer As Integer = 0
        Dim bytesReceived As Integer
        Dim recvBytes(1024) As Byte
        Dim asciiEncoding As Encoding

        lStartServer = InStr(UCase(sInURL), "HTTP://")

        Dim sServer As String
        Dim sPage As String
        Dim sHTML As String
        Dim sRequestString As String
        Dim sHostName As String

        If lStartServer > 0 Then
            sServer = Mid(sInURL, lStartServer + 7)
        Else
            sServer = sInURL
        End If

        lStartServer = InStr(sServer, "/")

        If lStartServer > 0 Then
            sHostName = Mid(sServer, 1, lStartServer - 1)
            sPage = Mid(sServer, lStartServer)
        Else
            sHostName = sServer
            sPage = "/"
        End If

        sHTML = ""

        ' The request ends with a blank line, which marks the end of the headers.
        sRequestString = "GET " + sPage + " HTTP/1.0" + vbCrLf + "Host: " + sHostName + vbCrLf + "Connection: Close" + vbCrLf + vbCrLf

        asciiEncoding = Encoding.ASCII
        Dim sendBytes() As Byte = asciiEncoding.GetBytes(sRequestString)
        Dim mysocket As Socket = Nothing
        Try
            Dim ipadd As IPAddress
            Dim hostInfo As IPHostEntry = Dns.GetHostEntry(sHostName)
            ' Only the first DNS address is tried; a lookup, connect or receive that throws is
            ' caught, and whatever text was built so far, possibly empty, is returned.
            ipadd = hostInfo.AddressList(0)
            Dim remoteEP As IPEndPoint = New IPEndPoint(ipadd, cConnectTo)
            mysocket = New Socket(ipadd.AddressFamily, _
                SocketType.Stream, ProtocolType.Tcp)
            mysocket.Connect(remoteEP)
            If mysocket.Connected = False Then
                Return "Unable to connect to host: " + sHostName
            Else
                mysocket.Send(sendBytes, sendBytes.Length, SocketFlags.None)
                bytesReceived = mysocket.Receive(recvBytes, recvBytes.Length, 0)
                sHTML = "HTML from " + sServer + "(" + ipadd.ToString + "):" + vbCrLf
                ' ASCII decoding turns any byte above 127 into a question mark.
                sHTML = sHTML + asciiEncoding.GetString(recvBytes, 0, bytesReceived)
                ' Receive returns 0 once the server closes, ending the loop; each read takes at
                ' most 1025 bytes because the array bound 1024 is inclusive.
                Do While bytesReceived > 0
                    bytesReceived = mysocket.Receive(recvBytes, recvBytes.Length, 0)
                    sHTML = sHTML + asciiEncoding.GetString(recvBytes, 0, bytesReceived)
                Loop
                mysocket.Close()
                mysocket = Nothing
            End If
        Catch ex As Exception
        Finally
            If mysocket IsNot Nothing Then mysocket.Close()
        End Try

        OpenURL = sHTML
    End Function
    ''' <summary>
    ''' The source comes from the browser control, so opening the window makes no network request.
    ''' A source that the opening window has already put in stays.
    ''' </summary>
    Private Sub Source_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If TextBox1.Text = "" Then TextBox1.Text = frmMain.wb.DocumentText
    End Sub

    Private Sub CopyAllTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllTextToolStripMenuItem.Click
        ' Clipboard.SetText throws when given empty text, so an empty source empties the clipboard.
        If TextBox1.Text = "" Then Clipboard.Clear() Else Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub CopyTitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyTitleToolStripMenuItem.Click
        ' Same empty-text guard as Copy All Text, applied to the title.
        If frmMain.wb.DocumentTitle = "" Then Clipboard.Clear() Else Clipboard.SetText(frmMain.wb.DocumentTitle)
    End Sub
End Class
