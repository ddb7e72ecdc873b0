Imports PritaZa

''' <summary>
''' Each test starts frmMain, drives it through menu items, raised control events and dialog
''' handlers, and checks its controls and Settings.
''' </summary>
Public Class BrowserWindowTests
    <Fact>
    Public Sub StartsWithOneMainTabAndTheSavedBookmarks()
        OnUI(Sub()
                 ' A bookmark stored in Settings before start-up must appear as a drop-down item
                 ' whose text is the URL.
                 Dim main As frmMain = StartMain(Sub() Settings.BookmarksMenu.Add("http://saved.example/"))
                 Assert.Equal(1, main.TabControl1.TabPages.Count)
                 ' The main tab is named after the page it settled on, the error page.
                 Assert.Equal("Page Not Found", main.TabControl1.TabPages(0).Text)
                 Assert.Contains(main.BookmarksToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = "http://saved.example/")
             End Sub)
    End Sub

    <Fact>
    Public Sub NewTabAndAddTabOpenUntitledTabsAndTheXClosesOne()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 main.NewTabToolStripMenuItem.PerformClick()
                 ' The new tab's address is known only once its load has run, so the test waits
                 ' for it before adding another tab.
                 WaitFor(Function() main.AddressBar.Text.EndsWith("tab.htm"), "a new tab opens tab.htm")
                 main.AddTabToolStripMenuItem.PerformClick()
                 ' New tabs go after the main one: New Tab opens the tab.htm page, Add Tab an
                 ' Untitled one.
                 Assert.Equal({"Page Not Found", "New Tab", "Untitled"}, main.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                 Dim r As Rectangle = main.TabControl1.GetTabRect(1)
                 ' A click 20 pixels into the tab is away from its close mark and must leave all
                 ' three tabs; the next click, 14 pixels in from the right edge, closes it.
                 Raise(main.TabControl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.Left + 20, r.Top + 9, 0))
                 Assert.Equal(3, main.TabControl1.TabPages.Count)
                 ' The second tab's browser is taken before the close so that its disposal can be
                 ' checked afterwards.
                 Dim closed As Control = main.TabControl1.TabPages(1).Controls(0)
                 Raise(main.TabControl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.Right - 14, r.Top + 9, 0))
                 Assert.Equal(2, main.TabControl1.TabPages.Count)
                 Assert.True(closed.IsDisposed, "the closed tab's browser is let go")
                 ' Closing the last tab leaves an empty window.
                 Raise(main.TabControl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.Right - 14, r.Top + 9, 0))
                 ' The click at the old rectangle closed the tab that had moved into second place,
                 ' leaving one; its rectangle is read afresh before closing it.
                 r = main.TabControl1.GetTabRect(0)
                 Raise(main.TabControl1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, r.Right - 14, r.Top + 9, 0))
                 Assert.Equal(0, main.TabControl1.TabPages.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub FullScreenAndExitFullScreen()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 main.FullScreenToolStripMenuItem.PerformClick()
                 ' Full screen drops the window border, renames the toggle item and makes the
                 ' separate exit item available only while it lasts.
                 Assert.Equal(FormBorderStyle.None, main.FormBorderStyle)
                 Assert.Equal("Exit Full Screen", main.FullScreenToolStripMenuItem.Text)
                 Assert.True(main.ExitFullScreenToolStripMenuItem.Available)
                 main.FullScreenToolStripMenuItem.PerformClick()
                 Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
                 Assert.Equal("Full Screen", main.FullScreenToolStripMenuItem.Text)
                 Assert.False(main.ExitFullScreenToolStripMenuItem.Available)
                 ' The exit item must undo full screen just as the toggle does.
                 main.FullScreenToolStripMenuItem.PerformClick()
                 main.ExitFullScreenToolStripMenuItem.PerformClick()
                 Assert.Equal(FormBorderStyle.Sizable, main.FormBorderStyle)
                 Assert.Equal("Full Screen", main.FullScreenToolStripMenuItem.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub ThePagesMenuOffersHttpAndHttpsLinksButNotOtherStatus()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Dim privateWindow As frmPrivite = DialogTests.OpenPrivate(main)
                 ' For each status the menu is opened again; the two addresses count as links and
                 ' show the link items, while Done hides them, in the main window (open in a new
                 ' tab) and the private one (copy link) alike.
                 For Each status As String In {"https://secure.example/", "http://plain.example/", "Done"}
                     Hover(main.wb, status)
                     Raise(main.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
                     Assert.Equal(status <> "Done", main.OpenLinkInANewTabToolStripMenuItem.Available)
                     Hover(privateWindow.wb, status)
                     Raise(privateWindow.ContextMenuStrip1, "OnOpening", New ComponentModel.CancelEventArgs())
                     Assert.Equal(status <> "Done", privateWindow.CopyLinkToolStripMenuItem.Available)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub AddressBarTurnsGreenForHttps()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 main.AddressBar.Text = "https://secure.example/"
                 ' Setting the text alone recolours the bar: LightGreen for https, back to White
                 ' for http.
                 Assert.Equal(Color.LightGreen, main.AddressBar.BackColor)
                 main.AddressBar.Text = "http://plain.example/"
                 Assert.Equal(Color.White, main.AddressBar.BackColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub BookmarkThisPageAndManualAdd()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Dim page As String = main.AddressBar.Text
                 main.tsMnuAddBookmarks.PerformClick()
                 ' Bookmark this page stores the current address as the only bookmark and adds a
                 ' menu item for it.
                 Assert.Equal({page}, Settings.BookmarksMenu.Cast(Of String))
                 Assert.Contains(main.BookmarksToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem), Function(i) i.Text = page)
                 Dim count As Integer = main.BookmarksToolStripMenuItem.DropDownItems.Count
                 WhenShown("  Add URL", Sub(box)
                                            box.Controls.OfType(Of TextBox).Single().Text = ""
                                            Press(box, "OK")
                                        End Sub)
                 main.tsMnuManualAdd.PerformClick()
                 ' An empty address in the Add URL box adds neither a bookmark nor a menu item.
                 Assert.Equal(1, Settings.BookmarksMenu.Count)
                 Assert.Equal(count, main.BookmarksToolStripMenuItem.DropDownItems.Count)
                 WhenShown("  Add URL", Sub(box)
                                            box.Controls.OfType(Of TextBox).Single().Text = "http://manual.example/"
                                            Press(box, "OK")
                                        End Sub)
                 main.tsMnuManualAdd.PerformClick()
                 ' A manual address goes after the existing bookmark and adds one menu item.
                 Assert.Equal("http://manual.example/", Settings.BookmarksMenu(1))
                 Assert.Equal(count + 1, main.BookmarksToolStripMenuItem.DropDownItems.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ClosingSeveralTabsAsksFirstAndNoKeepsTheWindow()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 main.NewTabToolStripMenuItem.PerformClick()
                 Dim asked As String = Nothing
                 ' With two tabs open, Close asks first; answering No must leave the form open and
                 ' shown.
                 WhenShown("MessageBoxForm", Sub(box)
                                                 asked = MessageText(box)
                                                 Press(box, "No")
                                             End Sub)
                 main.Close()
                 Assert.StartsWith("Do You Want To Close All Tabs", asked)
                 Assert.False(main.IsDisposed)
                 Assert.True(main.Visible)
                 ' With Warn off, the second Close goes through without the question and the form
                 ' is disposed.
                 Settings.Warn = False
                 main.Close()
                 Assert.True(main.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchBarClickClearsIt()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 ' The search box starts with a placeholder text that a click clears.
                 Assert.Equal("Search Bar", main.TextBox1.Text)
                 Raise(main.TextBox1, "OnClick", EventArgs.Empty)
                 Assert.Equal("", main.TextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBoxWithItsPictures()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Dim pictures As Integer = 0
                 WhenShown("SplashScreen1", Sub(box)
                                                Dim about As SplashScreen1 = box
                                                ' Both picture boxes must hold an image; Button1
                                                ' closes the box so that the About click returns.
                                                pictures = {about.PictureBox1, about.PictureBox2}.Count(Function(p) p.Image IsNot Nothing)
                                                about.Button1.PerformClick()
                                            End Sub)
                 main.AboutPritaZaToolStripMenuItem.PerformClick()
                 Assert.Equal(2, pictures)
             End Sub)
    End Sub
End Class
