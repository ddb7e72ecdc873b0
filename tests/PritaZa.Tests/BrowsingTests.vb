Imports System.IO
Imports PritaZa

Public Class BrowsingTests
    Private Shared Sub Load(ByVal main As frmMain, ByVal url As String, ByVal title As String)
        Pages(url) = Page(title, "<p>" & title & " text</p>")
        Go(main.AddressBar, url)
        WaitFor(Function() main.AddressBar.Text = url AndAlso main.wb.DocumentTitle = title, "the page " & url & " loads")
    End Sub

    <Fact>
    Public Sub TypedAddressLoadsAndIsRecordedInHistory()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://typed.example/page", "Typed")
                 ' History is expected to hold both the full address and the bare host
                 ' "typed.example", while history_Menu2 is checked only for the full address.
                 Assert.Contains("http://typed.example/page", Settings.History.Cast(Of String))
                 Assert.Contains("typed.example", Settings.History.Cast(Of String))
                 Assert.Contains("http://typed.example/page", Settings.history_Menu2.Cast(Of String))
             End Sub)
    End Sub

    <Fact>
    Public Sub HomeOpensTheHomepageOrTheStartPage()
        OnUI(Sub()
                 ' Both pages are put in Pages first so the proxy answers them with 200 rather
                 ' than 404.
                 Pages("http://www.browser-home.example/startpage") = Page("Home", "")
                 Pages("http://mine.example/") = Page("Mine", "")
                 Dim main As frmMain = StartMain()
                 main.HomeToolStripMenuItem.PerformClick()
                 ' With Homepage at its reset value, Home is expected to open this fixed start
                 ' address; once Homepage is set, it is expected to open that instead.
                 WaitFor(Function() main.AddressBar.Text = "http://www.browser-home.example/startpage")
                 Settings.Homepage = "http://mine.example/"
                 main.HomeToolStripMenuItem.PerformClick()
                 WaitFor(Function() main.AddressBar.Text = "http://mine.example/")
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchBarSendsItsTextToTheChosenEngine()
        OnUI(Sub()
                 ' The setup runs after Reset and before the window is shown, so the window starts
                 ' with Wikipedia as its engine.
                 Dim main As frmMain = StartMain(Sub() Settings.Search = "Wikipedia")
                 main.TextBox1.Text = "kittens"
                 ' A real key press can't be sent here, so the search box's protected OnKeyDown is
                 ' invoked directly with Enter.
                 Raise(main.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 ' Requests holds the request-line paths the proxy received, so this checks what
                 ' actually left the browser; StartsWith and EndsWith leave the middle of the
                 ' query free.
                 WaitFor(Function() Requests.Any(Function(r) r.StartsWith("http://en.wikipedia.org/w/index.php?title=Special") AndAlso r.EndsWith("&search=kittens")))
                 ' After a search, the box is expected to show its placeholder text again.
                 Assert.Equal("Search Bar", main.TextBox1.Text)
                 ' The words reach the engine whole, in both windows.
                 main.TextBox1.Text = "cats & dogs #1+50%"
                 main.SearchToolStripMenuItem.PerformClick()
                 ' Expected escaping, traced character by character: space→%20, &→%26, #→%23,
                 ' +→%2B, %→%25. An unescaped & or # would end the search parameter early, after
                 ' "cats ".
                 WaitFor(Function() Requests.Any(Function(r) r.EndsWith("&search=cats%20%26%20dogs%20%231%2B50%25")), "the main window's search")
                 ' OpenPrivate answers the confirmation with Yes and returns the private window
                 ' once it is open.
                 Dim privateWindow As frmPrivite = DialogTests.OpenPrivate(main)
                 privateWindow.TextBox1.Text = "fish & chips"
                 privateWindow.SearchToolStripMenuItem.PerformClick()
                 WaitFor(Function() Requests.Any(Function(r) r.EndsWith("&search=fish%20%26%20chips")), "the private window's search")
             End Sub)
    End Sub

    <Fact>
    Public Sub SettingsKeepTheirValuesThroughThePageLoadsSave()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://saved.example/", "Saved")
                 main.tsMnuAddBookmarks.PerformClick()
                 main.TextBox1.Text = "puppies"
                 Raise(main.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 ' With Search never set, the search is expected to go to Google with the text in
                 ' the q parameter.
                 WaitFor(Function() Requests.Any(Function(r) r.StartsWith("http://www.google.com/search?") AndAlso r.EndsWith("&q=puppies")), "the default engine gets the search")
                 ' Reload drops the in-memory values and rereads the saved file. The bookmark is
                 ' found only if it was written to disk and no later save, such as one during the
                 ' search's page load, overwrote it.
                 Settings.Reload()
                 Assert.Contains("http://saved.example/", Settings.BookmarksMenu.Cast(Of String))
             End Sub)
    End Sub

    <Fact>
    Public Sub ABookmarkOpensItsPage()
        OnUI(Sub()
                 Pages("http://fav.example/") = Page("Fav", "")
                 Dim main As frmMain = StartMain(Sub() Settings.BookmarksMenu.Add("http://fav.example/"))
                 ' Single fails both when the entry is missing and when it appears more than once
                 ' in the bookmarks menu.
                 main.BookmarksToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "http://fav.example/").PerformClick()
                 WaitFor(Function() main.AddressBar.Text = "http://fav.example/")
             End Sub)
    End Sub

    <Fact>
    Public Sub BackAndForward()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://one.example/", "One")
                 Load(main, "http://two.example/", "Two")
                 ' Back and Forward are enabled from the browser's history when the page's menu opens.
                 Raise(main.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
                 main.BackToolStripMenuItem1.PerformClick()
                 WaitFor(Function() main.AddressBar.Text = "http://one.example/")
                 ' The menu's opening is raised again before Forward, because the items' enabled
                 ' state is set only when it opens and the first opening came before going back.
                 Raise(main.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
                 main.ForwardToolStripMenuItem1.PerformClick()
                 WaitFor(Function() main.AddressBar.Text = "http://two.example/")
             End Sub)
    End Sub

    <Fact>
    Public Sub TitleTabAndBackFollowThePage()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://one.example/", "One")
                 Load(main, "http://two.example/", "Two")
                 ' The second argument is evaluated once, when WaitFor is called, so a failure
                 ' reports the caption as it was at the start of the wait.
                 WaitFor(Function() main.Text = "Two - PritaZa", main.Text)
                 Assert.Equal("Two", main.TabControl1.SelectedTab.Text)
                 ' This is the toolbar's Back item, distinct from the context menu's
                 ' BackToolStripMenuItem1.
                 Assert.True(main.BackToolStripMenuItem.Enabled)
                 Load(main, "http://long.example/", "A Title That Runs Past Thirty Characters")
                 ' The title is 40 characters long. Its first 30 characters, "A Title That Runs
                 ' Past Thirty " including the trailing space, followed by "..." give the expected
                 ' tab text.
                 WaitFor(Function() main.TabControl1.SelectedTab.Text = "A Title That Runs Past Thirty ...", main.TabControl1.SelectedTab.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ABlockedSiteShowsTheBlockedPage()
        OnUI(Sub()
                 Pages("http://bad.example/") = Page("Bad", "")
                 ' The blocked entry has no trailing slash while the typed address has one, so the
                 ' entry is expected to match without being equal to the address.
                 Dim main As frmMain = StartMain(Sub() Settings.BlockedSites.Add("http://bad.example"))
                 Go(main.AddressBar, "http://bad.example/")
                 WaitFor(Function() main.wb.DocumentText.Contains("This site is blocked"))
                 ' One more pass of the message loop lets any navigation still queued on the
                 ' window thread send its request before Requests is checked.
                 Application.DoEvents()
                 Assert.DoesNotContain("http://bad.example/", Requests)
                 Assert.Contains("This site is blocked", main.wb.DocumentText)
             End Sub)
    End Sub

    <Fact>
    Public Sub ADownloadEndingOpensTheDownloadManagerWithThatAddress()
        OnUI(Sub()
                 Pages("http://files.example/setup.exe") = "MZ"
                 Dim main As frmMain = StartMain()
                 Dim shown As String = Nothing
                 ' The watcher is registered before the action because its timer ticks inside
                 ' whatever message loop runs. A dialog shown modally would otherwise block with
                 ' no one to close it.
                 WhenShown("frmDownload", Sub(box)
                                              shown = CType(box, frmDownload).txtURL.Text
                                              box.Close()
                                          End Sub)
                 Go(main.AddressBar, "http://files.example/setup.exe")
                 WaitFor(Function() shown = "http://files.example/setup.exe", "the download manager opens")
                 ' A link that would open a new window, in either browser window.
                 For Each browser As exBrowser In {main.wb, DialogTests.OpenPrivate(main).wb}
                     ' WhenShown disposes its timer after its first match, so each pass resets
                     ' shown and registers a fresh watcher.
                     shown = Nothing
                     WhenShown("frmDownload", Sub(box)
                                                  shown = CType(box, frmDownload).txtURL.Text
                                                  box.Close()
                                              End Sub)
                     ' Hover writes the engine's private status field, so the new-window handler
                     ' sees the link as if the pointer were over it.
                     Hover(browser, "http://files.example/tool.zip")
                     Raise(browser, "OnNewWindow", New ComponentModel.CancelEventArgs())
                     ' This is checked without waiting. shown is set only on a timer tick, so this
                     ' passes only if a message loop ran while OnNewWindow was being handled.
                     Assert.Equal("http://files.example/tool.zip", shown)
                 Next
                 Settings.UseDLManager = False
                 Go(main.AddressBar, "http://files.example/setup.exe")
                 ' With the manager off, the executable's two-byte body is expected to load as the
                 ' page itself.
                 WaitFor(Function() main.wb.DocumentText = "MZ", "without the manager the address loads")
             End Sub)
    End Sub

    <Fact>
    Public Sub ViewSourceShowsThePageTextAndCopyTitleItsTitle()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://source.example/", "Source Test")
                 main.SourceToolStripMenuItem.PerformClick()
                 Dim viewer As Source = Opened(Of Source)()
                 Assert.Contains("<p>Source Test text</p>", viewer.TextBox1.Text)
                 viewer.CopyTitleToolStripMenuItem.PerformClick()
                 ' The clipboard needs a single-threaded apartment, which the harness's window
                 ' thread is set to.
                 Assert.Equal("Source Test", Clipboard.GetText())
                 ' Copying the title must leave the source text unchanged.
                 Assert.Contains("<p>Source Test text</p>", viewer.TextBox1.Text)
                 viewer.CopyAllTextToolStripMenuItem.PerformClick()
                 Assert.Equal(viewer.TextBox1.Text, Clipboard.GetText())
                 ' A blank page has no text to copy.
                 viewer.Close()
                 Pages("http://blank.example/") = ""
                 Go(main.AddressBar, "http://blank.example/")
                 ' The previous page had text, so an empty DocumentText here means the blank page
                 ' has replaced it.
                 WaitFor(Function() main.wb.DocumentText = "", "the blank page loads")
                 main.SourceToolStripMenuItem.PerformClick()
                 viewer = Opened(Of Source)()
                 Assert.Equal("", viewer.TextBox1.Text)
                 viewer.CopyAllTextToolStripMenuItem.PerformClick()
                 ' An empty copy is expected to leave the clipboard empty, not holding the earlier
                 ' text.
                 Assert.Equal("", Clipboard.GetText())
             End Sub)
    End Sub

    <Fact>
    Public Sub ImageGrabberSavesThePageImagesIntoTheChosenFolder()
        OnUI(Sub()
                 Using picture As New Bitmap(4, 4), png As New MemoryStream()
                     picture.Save(png, Imaging.ImageFormat.Png)
                     ' The PNG bytes are decoded with the same code page that the harness's Answer
                     ' encodes page bodies with, so the proxy sends those bytes back out as the
                     ' image's body.
                     Pages("http://pics.example/a.png") = Text.Encoding.GetEncoding(28591).GetString(png.ToArray())
                 End Using
                 Dim main As frmMain = StartMain()
                 ' Before a new tab's page has loaded there is nothing to grab.
                 main.NewTabToolStripMenuItem.PerformClick()
                 main.GrabAllImagesToolStripMenuItem.PerformClick()
                 ' Pressing Start with no page loaded must not throw; both Opened calls return the
                 ' same grabber, the first one open.
                 Opened(Of frmImageGrabber)().btnStart.PerformClick()
                 Opened(Of frmImageGrabber)().Close()
                 ' Both tags point at the same image. Two files are expected, so names are counted
                 ' per tag rather than per distinct address.
                 Pages("http://pics.example/") = Page("Pics", "<img src=""http://pics.example/a.png""><img src=""http://pics.example/a.png"">")
                 Go(main.AddressBar, "http://pics.example/")
                 WaitFor(Function() main.wb.DocumentTitle = "Pics")
                 main.GrabAllImagesToolStripMenuItem.PerformClick()
                 Dim grabber As frmImageGrabber = Opened(Of frmImageGrabber)()
                 Dim folder As String = Path.Combine(Path.GetTempPath(), "pritaza-images")
                 ' Deleting and recreating the folder keeps files from earlier runs out of the
                 ' listing below.
                 If Directory.Exists(folder) Then Directory.Delete(folder, True)
                 Directory.CreateDirectory(folder)
                 grabber.txtPath.Text = folder
                 ' Its last step opens the folder on the desktop, which is not here.
                 Assert.Throws(Of ComponentModel.Win32Exception)(Sub() grabber.btnStart.PerformClick())
                 ' The files must exist even though the last step threw. They are sorted by name
                 ' so the check does not depend on the directory's listing order.
                 Assert.Equal({"Image0.jpg", "Image1.jpg"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
             End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckSaysUpToDateOrOpensTheUpdateWindow()
        OnUI(Sub()
                 Const versions As String = "http://downloads.example/u/browserversion.txt"
                 ' The served text carries the running assembly's own informational version, so
                 ' the check finds nothing newer.
                 Pages(versions) = "current: " & GetType(frmMain).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False)(0).InformationalVersion
                 Dim said As String = Nothing
                 ' The update check runs while the window starts, so its message box must be
                 ' watched for before StartMain.
                 WhenShown("MessageBoxForm", Sub(box)
                                                 said = MessageText(box)
                                                 Press(box, "OK")
                                             End Sub)
                 StartMain(Sub() Settings.Update = 1)
                 Assert.Equal("You are up todate :D", said)
                 ' Any version differing from the running one is expected to bring up the update
                 ' window instead of the message.
                 Pages(versions) = "current: 0.0.0.1"
                 Dim updateShown As Boolean = False
                 WhenShown("wbupdate", Sub(box)
                                           updateShown = True
                                           CType(box, wbupdate).btnOK.PerformClick()
                                       End Sub)
                 StartMain(Sub() Settings.Update = 1)
                 Assert.True(updateShown)
                 ' With the server out of reach both windows still open their first tab.
                 Pages.TryRemove(versions, Nothing)
                 Dim offline As frmMain = StartMain(Sub() Settings.Update = 1)
                 Assert.Equal(1, offline.TabControl1.TabPages.Count)
                 Assert.Equal(1, DialogTests.OpenPrivate(offline).TabControl1.TabPages.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub APageThatFailsToLoadGivesWayToTheErrorPage()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Load(main, "http://fine.example/", "Fine")
                 ' This address is not in Pages, so the proxy answers 404 Not Found.
                 Go(main.AddressBar, "http://down.example/")
                 WaitFor(Function() main.AddressBar.Text.EndsWith("error.htm") AndAlso main.wb.DocumentText.Contains("could not be loaded"), main.AddressBar.Text & "|" & main.wb.DocumentTitle & "|" & main.wb.DocumentText)
             End Sub)
    End Sub

    <Fact>
    Public Sub ThePrivateWindowRecordsNoHistoryAndShowsItsOwnSource()
        OnUI(Sub()
                 Pages("http://secret.example/") = Page("Secret", "")
                 Dim privateWindow As frmPrivite = DialogTests.OpenPrivate(StartMain())
                 Go(privateWindow.AddressBar, "http://secret.example/")
                 WaitFor(Function() privateWindow.wb.DocumentTitle = "Secret")
                 privateWindow.SourceToolStripMenuItem.PerformClick()
                 ' The source window opened from the private window must show the private window's
                 ' page, not the main one.
                 Assert.Contains("<title>Secret</title>", Opened(Of Source)().TextBox1.Text)
                 ' Neither history list may gain the private page's address.
                 Assert.DoesNotContain("http://secret.example/", Settings.History.Cast(Of String))
                 Assert.DoesNotContain("http://secret.example/", Settings.history_Menu2.Cast(Of String))
             End Sub)
    End Sub
End Class
