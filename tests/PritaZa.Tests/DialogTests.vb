Imports System.IO
Imports PritaZa

Public Class DialogTests
    <Fact>
    Public Sub SettingsOkIsWhatTheBrowserReadsAndCancelChangesNothing()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 ' Each watcher handles one window, so one is registered before each opening of
                 ' the dialog.
                 WhenShown("frmOptions", Sub(box)
                                             Dim options As frmOptions = box
                                             options.cboSearch.SelectedItem = "Bing"
                                             options.chkNoWarn.Checked = True
                                             options.btnOK.PerformClick()
                                         End Sub)
                 main.SettingsToolStripMenuItem.PerformClick()
                 WhenShown("frmOptions", Sub(box)
                                             Dim options As frmOptions = box
                                             options.txtHomepage.Text = "http://changed.example/"
                                             options.cboSearch.SelectedItem = "Ask"
                                             options.btnCancel.PerformClick()
                                         End Sub)
                 main.SettingsToolStripMenuItem.PerformClick()
                 ' Cancel must keep Homepage at its reset value and the search engine as OK saved
                 ' it.
                 Assert.Equal("", Settings.Homepage)
                 Assert.Equal("Bing", Settings.Search)
                 main.TextBox1.Text = "cats"
                 main.SearchToolStripMenuItem.PerformClick()
                 ' The exact Bing address is matched, so every fixed query parameter counts.
                 WaitFor(Function() Requests.Contains("http://www.bing.com/search?q=cats&go=&form=QBLH&filt=all&qs=n&sk="), "the search goes to Bing")
                 main.NewTabToolStripMenuItem.PerformClick()
                 main.Close()
                 ' No watcher is registered here, so the close with two tabs must complete without
                 ' any prompt, given chkNoWarn was saved as checked.
                 Assert.True(main.IsDisposed, "no warning on closing two tabs")
             End Sub)
    End Sub

    <Fact>
    Public Sub RemovingABookmarkTakesItOutOfTheSettingsAndTheMenu()
        OnUI(Sub()
                 Dim main As frmMain = StartMain(Sub()
                                                     Settings.BookmarksMenu.Add("http://a.example/")
                                                     Settings.BookmarksMenu.Add("http://b.example/")
                                                 End Sub)
                 main.tsMnuRemove.PerformClick()
                 Dim favorites As frmFavorites = Opened(Of frmFavorites)()
                 favorites.lstBookmarks.SelectedItem = "http://a.example/"
                 favorites.btnRemove.PerformClick()
                 ' The settings list must keep exactly the one remaining address.
                 Assert.Equal({"http://b.example/"}, Settings.BookmarksMenu.Cast(Of String))
                 ' The menu must be rebuilt at once, without the removed entry.
                 Dim items = main.BookmarksToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text)
                 Assert.DoesNotContain("http://a.example/", items)
                 Assert.Contains("http://b.example/", items)
             End Sub)
    End Sub

    <Fact>
    Public Sub ViewHistoryListsTheRecordedPagesAndADoubleClickOpensOne()
        OnUI(Sub()
                 Pages("http://old.example/page") = Page("Old", "")
                 ' The entry is added before the window is shown; the history window is expected
                 ' to list history_Menu2.
                 Dim main As frmMain = StartMain(Sub() Settings.history_Menu2.Add("http://old.example/page"))
                 main.ViewHistoryToolStripMenuItem1.PerformClick()
                 Dim history As frmHistory2 = Opened(Of frmHistory2)()
                 Assert.Contains("http://old.example/page", history.lstHistory.Items.Cast(Of String))
                 history.lstHistory.SelectedItem = "http://old.example/page"
                 Raise(history.lstHistory, "OnDoubleClick", EventArgs.Empty)
                 WaitFor(Function() main.AddressBar.Text = "http://old.example/page", "the page opens in the main window")
             End Sub)
    End Sub

    <Fact>
    Public Sub YesOpensPrivateBrowsingAndYesLeavesIt()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Dim privateWindow As frmPrivite = OpenPrivate(main)
                 ' The "mainsure" confirmation is answered Yes to leave private browsing.
                 WhenShown("mainsure", Sub(box) CType(box, mainsure).btnYes.PerformClick())
                 privateWindow.OpenPrivateBrowsingToolStripMenuItem.PerformClick()
                 WaitFor(Function() privateWindow.IsDisposed, "the private window closes")
                 ' Leaving private browsing must keep the main window showing.
                 Assert.True(main.Visible)
             End Sub)
    End Sub

    ''' <summary>
    ''' Registers a Yes for the "privitesure" confirmation before clicking, since the confirmation
    ''' would otherwise block. It waits up to 15 seconds for a private window and returns the first
    ''' open one. BrowsingTests uses it as well.
    ''' </summary>
    Friend Shared Function OpenPrivate(ByVal main As frmMain) As frmPrivite
        WhenShown("privitesure", Sub(box) CType(box, privitesure).btnYes.PerformClick())
        main.OpenPrivateBrowsingToolStripMenuItem.PerformClick()
        WaitFor(Function() Opened(Of frmPrivite)() IsNot Nothing, "the private window opens")
        Return Opened(Of frmPrivite)()
    End Function

    <Fact>
    Public Sub SystemInfoShowsThisMachinesName()
        OnUI(Sub()
                 Dim main As frmMain = StartMain()
                 Dim info As String = Nothing
                 WhenShown("System_Information", Sub(box)
                                                     ' The text is read before OK, which closes the
                                                     ' window.
                                                     info = CType(box, System_Information).txtInfo.Text
                                                     CType(box, System_Information).btnOK.PerformClick()
                                                 End Sub)
                 main.SystemInfoToolStripMenuItem.PerformClick()
                 Assert.Contains(Environment.MachineName, info)
             End Sub)
    End Sub

    <Fact>
    Public Sub DownloadManagerSavesTheFileAndReportsAFailedDownload()
        OnUI(Sub()
                 Pages("http://files.example/tool.zip") = "PK tool"
                 Dim main As frmMain = StartMain()
                 Dim saved As String = Path.Combine(Path.GetTempPath(), "pritaza-tool.zip")
                 ' Clearing any earlier copy means the content read later comes from this run.
                 File.Delete(saved)
                 Dim said As New List(Of String)
                 ' Reused for both downloads. The message watcher is registered before Download is
                 ' clicked because the message box blocks, and each call registers one watcher.
                 Dim download = Sub(box As Form)
                                    CType(box, frmDownload).txtSaveTo.Text = saved
                                    WhenShown("MessageBoxForm", Sub(message)
                                                                    said.Add(MessageText(message))
                                                                    Press(message, "OK")
                                                                End Sub)
                                    CType(box, frmDownload).btnDownload.PerformClick()
                                End Sub
                 WhenShown("frmDownload", download)
                 Go(main.AddressBar, "http://files.example/tool.zip")
                 ' Done means one message has been seen and the manager has closed.
                 WaitFor(Function() said.Count = 1 AndAlso Opened(Of frmDownload)() Is Nothing)
                 Assert.Equal("PK tool", File.ReadAllText(saved))
                 WhenShown("frmDownload", download)
                 Go(main.AddressBar, "http://files.example/missing.zip")
                 WaitFor(Function() said.Count = 2 AndAlso Opened(Of frmDownload)() Is Nothing)
                 Assert.NotEqual(said(0), said(1))
                 ' The second address is not in Pages, so the proxy's 404 status is expected in
                 ' the message.
                 Assert.Contains("404", said(1))
             End Sub)
    End Sub
End Class
