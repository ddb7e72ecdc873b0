' A plain stand-in for the web engine that is not here: it loads pages as text, draws nothing and runs no script.
' Mono's WebBrowser control takes it when MONO_BROWSER_ENGINE=webkit and mono-webkit.dll is beside the exe.
' A load runs from the message loop after the call that asked for it has returned, as a real engine's does.
Imports System.IO
Imports System.Net
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ' The engine behind the WebBrowser proxy: the proxy passes IWebBrowser's calls to the members of the same name here.
    Public Class Engine
        Implements INavigation

        Private Const Canceled As String = "<html><head><title>Navigation Canceled</title></head><body></body></html>"
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        Private page As New Page("", Nothing)
        ' The load asked for and not yet committed; Nothing once it is stopped. entry is its place in history, -1 for a new one.
        Private pending As String
        Private entry As Integer
        Private serial As Integer
        Private shut As Boolean
        Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 1}

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler
        Public Event StatusChanged As StatusChangedEventHandler

        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Return True
        End Function

        Public ReadOnly Property Document As IDocument
            Get
                Return page
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return Me
            End Get
        End Property

        Public Sub Go(url As String) Implements INavigation.Go
            If url.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then Return
            url = url.Trim()
            If url.Contains("\") AndAlso Not url.Contains("://") Then url = url.Replace("\", "/")
            If url.StartsWith("/") Then
                url = New Uri(url).AbsoluteUri
            ElseIf Not url.Contains(":") Then
                url = "http://" & url
            End If
            ' An address that is no address at all fails to load, as any failed load does.
            If Not Uri.TryCreate(url, UriKind.Absolute, Nothing) Then url = "about:neterror"
            Start(url, -1)
        End Sub

        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            Go(url)
        End Sub

        Private Sub Start(url As String, place As Integer)
            pending = url
            entry = place
            serial += 1
            timer.Stop()
            timer.Start()
        End Sub

        Private Sub Run(sender As Object, e As EventArgs) Handles timer.Tick
            timer.Stop()
            If shut Then Return
            Dim url = pending, mine = serial
            If url IsNot Nothing Then RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            If mine <> serial Then Return ' the Navigating handler asked for another address
            If pending Is Nothing Then ' stopped: the page that is showing stays, and is ready again
                If page.Address IsNot Nothing Then RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(page.Address))
                Return
            End If
            pending = Nothing
            page = New Page(Fetch(url), url)
            If entry < 0 Then
                history.RemoveRange(index + 1, history.Count - index - 1)
                history.Add(url)
                index = history.Count - 1
            Else
                index = entry
            End If
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
            RaiseEvent StatusChanged(Me, New StatusChangedEventArgs("Done", 0))
        End Sub

        Private Shared Function Fetch(url As String) As String
            Try
                Dim address As New Uri(url)
                If address.Scheme = "about" Then Return If(address.AbsolutePath = "blank", "", Canceled)
                If address.IsFile Then Return File.ReadAllText(address.LocalPath)
                Using client As New WebClient With {.Encoding = Text.Encoding.UTF8}
                    Return client.DownloadString(address)
                End Using
            Catch ex As System.Exception
                Return Canceled
            End Try
        End Function

        ' The control is disposed: no more loads or events.
        Public Sub Shutdown()
            shut = True
        End Sub

        Public Sub [Stop]() Implements INavigation.Stop
            pending = Nothing
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return index > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return index < history.Count - 1
            End Get
        End Property

        Public Function Back() As Boolean Implements INavigation.Back
            If CanGoBack Then Start(history(index - 1), index - 1)
            Return CanGoBack
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            If CanGoForward Then Start(history(index + 1), index + 1)
            Return CanGoForward
        End Function

        Public Sub Reload() Implements INavigation.Reload
            If index >= 0 Then Start(history(index), index)
        End Sub

        Public Sub Reload(option1 As ReloadOption) Implements INavigation.Reload
            Reload()
        End Sub

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return history.Count
            End Get
        End Property

        ' Nothing calls the rest.
        Public Sub Home() Implements INavigation.Home : End Sub
        Public Sub Go(index As Integer) Implements INavigation.Go : End Sub
        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go : End Sub
    End Class

End Namespace
