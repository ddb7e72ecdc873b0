Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports PritaZa

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one window thread, as the program runs, with the web engine stand-in and
''' the test's own web: a proxy on 127.0.0.1 that serves Pages and records Requests.
''' </summary>
Friend Module Harness
    Public ReadOnly Pages As New ConcurrentDictionary(Of String, String)
    Public ReadOnly Requests As New ConcurrentQueue(Of String)
    Public Const StartPage As String = "http://www.homepage.example/startpage"
    Private ui As Control
    Private uncaught As Exception

    Sub New()
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Pages(StartPage) = Page("Start Page", "")
        ' The program loads its own pages from the folder of the process's program, here the test
        ' host's: they are put there as an install puts them beside PritaZa.exe.
        For Each name As String In {"tab.htm", "error.htm", "interneterror.htm"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(Application.StartupPath, name), True)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Dim server As New Thread(Sub() Serve(listener)) With {.IsBackground = True}
        server.Start()
        Dim ready As New ManualResetEvent(False)
        Dim invoker As Control = Nothing
        Dim window As New Thread(Sub()
                                     invoker = New Control()
                                     invoker.CreateControl()
                                     ready.Set()
                                     ' An error that a window's own code lets through fails the test instead of
                                     ' waiting in Mono's error dialog.
                                     AddHandler Application.ThreadException, Sub(sender, e) uncaught = e.Exception
                                     Application.Run()
                                 End Sub) With {.IsBackground = True}
        window.SetApartmentState(ApartmentState.STA)
        window.Start()
        ready.WaitOne()
        ui = invoker
    End Sub

    Public Function Page(ByVal title As String, ByVal body As String) As String
        Return "<html><head><title>" & title & "</title></head><body>" & body & "</body></html>"
    End Function

    Private Sub Serve(ByVal listener As TcpListener)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() Answer(client))
        Loop
    End Sub

    Private Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim request As String = reader.ReadLine()
            If request Is Nothing Then Return
            Dim url As String = request.Split(" "c)(1)
            Do While reader.ReadLine() <> ""
            Loop
            Requests.Enqueue(url)
            Dim body As String = Nothing
            Dim found As Boolean = Pages.TryGetValue(url, body)
            Dim bytes() As Byte = If(found, Encoding.GetEncoding(28591).GetBytes(body), New Byte() {})
            Dim head As String = If(found, "HTTP/1.0 200 OK", "HTTP/1.0 404 Not Found") & vbCrLf &
                "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
            stream.Write(Encoding.ASCII.GetBytes(head), 0, head.Length)
            stream.Write(bytes, 0, bytes.Length)
        End Using
    End Sub

    ''' <summary>Runs a test's body on the window thread.</summary>
    Public Sub OnUI(ByVal body As Action)
        Dim failure As Exception = Nothing
        ui.Invoke(Sub()
                      Try
                          body()
                      Catch ex As Exception
                          failure = ex
                      End Try
                  End Sub)
        If failure Is Nothing Then failure = Interlocked.Exchange(uncaught, Nothing)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the window thread run until done holds, for at most 15 seconds.</summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal what As String = "")
        Dim until As Date = Now.AddSeconds(15)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Assert.True(done(), what)
    End Sub

    ''' <summary>Settings back to their defaults, the windows of earlier tests closed, and the
    ''' main window started as the program starts it, on its start page.</summary>
    Public Function StartMain(Optional ByVal setup As Action = Nothing) As frmMain
        Reset()
        If setup IsNot Nothing Then setup()
        Dim main As frmMain = Global.PritaZa.My.MyProject.Forms.frmMain
        main.Show()
        ' The main tab opens the command line, here the test host's, which is no address: the
        ' program puts its error page in its place.
        WaitFor(Function() main.AddressBar.Text.EndsWith("error.htm"), "the main tab settles")
        Return main
    End Function

    Public Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' As a new install reads them: no saved file, nothing assigned.
        Dim saved As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If Directory.Exists(saved) Then
            For Each folder As String In Directory.GetDirectories(saved, GetType(Harness).Assembly.GetName().Name & "_*", SearchOption.AllDirectories)
                Directory.Delete(folder, True)
            Next
        End If
        Settings.Reload()
    End Sub

    Public ReadOnly Property Settings As Global.PritaZa.My.MySettings
        Get
            Return Global.PritaZa.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Does act to the first window that opens while the code under test waits on it
    ''' (a message box, the input box or a dialog), found by its type name or its title.</summary>
    Public Sub WhenShown(ByVal name As String, ByVal act As Action(Of Form))
        Dim poll As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim shown As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(
                                      Function(f) f.Visible AndAlso (f.GetType().Name = name OrElse f.Text = name))
                                  If shown IsNot Nothing Then
                                      poll.Dispose()
                                      act(shown)
                                  End If
                              End Sub
        poll.Start()
    End Sub

    Public Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
    End Function

    ''' <summary>Clicks the button of a window whose text, without its access key, is text.</summary>
    Public Sub Press(ByVal window As Control, ByVal text As String)
        For Each c As Control In window.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then
                CType(c, Button).PerformClick()
                Exit Sub
            End If
            If c.HasChildren Then Press(c, text)
        Next
    End Sub

    ''' <summary>Types an address into a browser window's address bar and presses Enter.</summary>
    Public Sub Go(ByVal bar As TextBox, ByVal url As String)
        bar.Text = url
        Raise(bar, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Public Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Puts a link in a browser's status text, as the engine does while the pointer is
    ''' over the link.</summary>
    Public Sub Hover(ByVal browser As WebBrowser, ByVal link As String)
        GetType(WebBrowserBase).GetField("status", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(browser, link)
    End Sub

    ''' <summary>Raises a control's own event as a user's click or key would.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Module
