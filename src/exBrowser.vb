''' <summary>
''' The browser control in each tab. It is a WebBrowser that also raises its navigating and
''' new-window requests with the address as text, and hands the handlers' Cancel back to the
''' control. Once a document has completed it raises DocumentTitleChanged, CanGoBackChanged and
''' CanGoForwardChanged itself, as Mono's WebBrowser never does, so the windows' title, tab and
''' Back and Forward buttons follow the page.
''' </summary>
Public Class exBrowser
    Inherits WebBrowser

    Public Class WebBrowserNavigatingExtendedEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public Url As String

        Public Sub New(ByVal Url As String)
            Me.Url = Url
        End Sub
    End Class

    Public Class WebBrowserNewWindowExtendedEventArgs
        Inherits WebBrowserNavigatingExtendedEventArgs

        Public Sub New(ByVal Url As String)
            MyBase.New(Url)
        End Sub
    End Class

    Public Event NavigatingExtended As EventHandler(Of WebBrowserNavigatingExtendedEventArgs)
    Public Event NewWindowExtended As EventHandler(Of WebBrowserNewWindowExtendedEventArgs)

    Protected Overrides Sub OnNavigating(ByVal e As WebBrowserNavigatingEventArgs)
        Dim args As New WebBrowserNavigatingExtendedEventArgs(e.Url.ToString)
        RaiseEvent NavigatingExtended(Me, args)
        e.Cancel = args.Cancel
        MyBase.OnNavigating(e)
        ' Stop hands the cancel on to an engine that does not read e.Cancel.
        If e.Cancel Then [Stop]()
    End Sub

    Protected Overrides Sub OnDocumentCompleted(ByVal e As WebBrowserDocumentCompletedEventArgs)
        MyBase.OnDocumentCompleted(e)
        OnDocumentTitleChanged(EventArgs.Empty)
        OnCanGoBackChanged(EventArgs.Empty)
        OnCanGoForwardChanged(EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The new window's address is the link under the pointer, which the control shows as its
    ''' status text.
    ''' </summary>
    Protected Overrides Sub OnNewWindow(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim args As New WebBrowserNewWindowExtendedEventArgs(StatusText)
        RaiseEvent NewWindowExtended(Me, args)
        e.Cancel = args.Cancel
        MyBase.OnNewWindow(e)
    End Sub

    Public Sub Navigate2(ByVal url As String)
        Navigate(url)
    End Sub

    ''' <summary>
    ''' Opens the system's internet options.
    ''' </summary>
    Public Sub ShowInternetOptions()
        Process.Start("rundll32.exe", "shell32.dll,Control_RunDLL inetcpl.cpl")
    End Sub

    ''' <summary>
    ''' Shows the document's markup in a source window.
    ''' </summary>
    Public Sub ShowDocumentExplorer()
        Dim explorer As New Source
        explorer.Text = DocumentTitle & " - PritaZa Document Explorer"
        explorer.Show()
        explorer.TextBox1.Text = DocumentText
    End Sub
End Class
