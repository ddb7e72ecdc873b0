' Fetches a web page by speaking HTTP/1.0 over a raw TCP socket on port 80. OpenURL splits the URL
' into host and path, resolves the host through DNS, sends one GET request and reads until the
' server closes the connection. It returns a heading line followed by the raw response, status
' line and headers included. The Load handler runs it on the Url of frmMain.wb.
Imports System.Text
Imports System.Net
Imports System.Net.Sockets


Public Class Page_Info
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

        ' The host ends at the first slash and the page keeps that slash, e.g. "a.com/x/y" gives
        ' "a.com" and "/x/y"; without a slash the root "/" is requested.
        If lStartServer > 0 Then
            sHostName = Mid(sServer, 1, lStartServer - 1)
            sPage = Mid(sServer, lStartServer)
        Else
            sHostName = sServer
            sPage = "/"
        End If

        sHTML = ""

        ' Connection: Close asks the server to end the connection after its response, which is
        ' what lets the receive loop below finish.
        sRequestString = "GET " + sPage + " HTTP/1.0" + vbCrLf + "Host: " + sHostName + vbCrLf + "Connection: Close" + vbCrLf + vbCrLf

        asciiEncoding = Encoding.ASCII
        Dim sendBytes() As Byte = asciiEncoding.GetBytes(sRequestString)
        Dim mysocket As Socket = Nothing
        Try
            Dim ipadd As IPAddress
            Dim hostInfo As IPHostEntry = Dns.GetHostEntry(sHostName)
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
                sHTML = sHTML + asciiEncoding.GetString(recvBytes, 0, bytesReceived)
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
    Private Sub Page_Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            OpenURL(frmMain.wb.Url.ToString)
        Catch ex As Exception

        End Try
    End Sub
End Class
