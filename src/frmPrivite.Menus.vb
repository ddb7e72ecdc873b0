' Handlers for the browser window's menus, address bar, context menu and browser events. Most act
' on the WithEvents field wb; the new-tab handlers point wb at the browser they create, so its
' events and later commands follow the newest tab. The zoom items instead act on the first control
' of the selected tab. Bookmarks are kept in My.Settings.BookmarksMenu and shown in the Bookmarks
' drop-down, whose clicks navigate wb. Failed or cancelled navigations are sent to local error
' pages under the startup folder, and timers re-apply the context menu and hide the popup notice.
Partial Public Class frmPrivite
    Inherits Form

    ''' <summary>
    ''' Fires when the page asks for a new window. In every branch the default window is cancelled:
    ''' the target goes to the download dialog, the popup notice or a new tab.
    ''' </summary>
    Private Sub wb_NewWindowExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNewWindowExtendedEventArgs) Handles wb.NewWindowExtended
        If My.Settings.UseDLManager Then
            For Each filetypes As String In My.Settings.FilesTODL
                If e.Url.EndsWith(filetypes) Then
                    e.Cancel = True
                    Dim frm As New frmDownload
                    frm.DLURL = e.Url.ToString
                    frm.ShowDialog(Me)
                    Exit Sub
                End If

            Next
        End If
        If My.Settings.PopUp Then
            popup.Visible = True
            ' Delay only arms tDelay and returns at once, so the beeps sound right away and
            ' tDelay_Tick hides the popup about 5000 ms later.
            Delay(5000)
            Beep()
            Beep()
            Beep()
            e.Cancel = True
        Else
            e.Cancel = True
            Dim adr As String = e.Url
            Dim tb As New TabPage
            Dim newBrowser As New exBrowser
            ' Because wb is WithEvents, this assignment moves the Handles wiring to the new
            ' browser, so its own new-window requests also come back to this method.
            Me.wb = newBrowser
            newBrowser.Dock = DockStyle.Fill
            tb.Text = ""
            tb.Controls.Add(newBrowser)
            Me.TabControl1.TabPages.Add(tb)
            Me.TabControl1.SelectedTab = tb
            ' Navigate2 is given the URL string saved in adr before the tab was built.
            newBrowser.Navigate2(adr)
            Me.i += 1
        End If
    End Sub

    Private Sub OpenLinkInANewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenLinkInANewTabToolStripMenuItem.Click
        Try
            Dim tb As New TabPage
            Dim newBrowser As New exBrowser
            ' StatusText is read while wb is still the old browser. It holds the hovered link,
            ' which ContextMenuStrip1_Opening checks before showing this item. Swapping wb first
            ' would read the new, empty browser's status.
            newBrowser.Navigate(Me.wb.StatusText)
            Me.wb = newBrowser
            newBrowser.Dock = DockStyle.Fill
            tb.Controls.Add(newBrowser)
            Me.TabControl1.TabPages.Add(tb)
            Me.TabControl1.SelectedTab = tb
            Me.i += 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub AddressBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressBar.Click
        ' The suggest setting is read again on each click, so a change made in the options takes
        ' effect the next time the address bar is clicked.
        If My.Settings.suggest = True Then
            Me.AddressBar.AutoCompleteMode = AutoCompleteMode.Suggest
            Me.AddressBar.AutoCompleteSource = AutoCompleteSource.HistoryList
        Else
            Me.AddressBar.AutoCompleteMode = AutoCompleteMode.None
            Me.AddressBar.AutoCompleteSource = AutoCompleteSource.None
        End If
    End Sub

    Private Sub AddressBar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AddressBar.KeyDown
        Try
            ' KeyData includes modifier flags, so only a plain Enter navigates; Shift+Enter does
            ' not match. SuppressKeyPress keeps the Enter key from reaching the text box.
            If e.KeyData = Keys.Enter Then
                Me.wb.Navigate(Me.AddressBar.Text)
                e.SuppressKeyPress = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub StopLoading(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            wb.Stop()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Re-applied on every tick to whatever browser wb refers to, so browsers created by the
    ''' new-tab handlers get the custom context menu and silenced script errors within one interval.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tm1.Tick
        Try
            wb.IsWebBrowserContextMenuEnabled = False
            wb.ContextMenuStrip = ContextMenuStrip1
            wb.ScriptErrorsSuppressed = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub WebpageInfo_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageInformationToolStripMenuItem1.Click, PageInformationToolStripMenuItem.Click
        ' An exception such as wb.Url being Nothing before any page has loaded is swallowed, and
        ' the info form then does not open.
        Try
            Page_Info.Text = "Info for " & wb.Url.ToString
            Page_Info.TextBox2.Text = wb.DocumentTitle
            Page_Info.TextBox3.Text = wb.DocumentType
            Page_Info.TextBox4.Text = wb.DocumentStream.ReadByte
            Page_Info.TextBox5.Text = wb.EncryptionLevel
            Page_Info.Show()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        Try
            ' KeyValue is the key code without modifiers, so Enter with Shift or Ctrl also runs
            ' the search, unlike the address bar.
            If e.KeyValue = Keys.Enter Then
                SearchToolStripMenuItem.PerformClick()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BookmarkThisPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuAddBookmarks.Click, ToolStripMenuItem8.Click
        ' The stored bookmark is the address bar text, not wb.Url, and there is no duplicate
        ' check, so the same page can be added more than once. Save persists the collection at
        ' once.
        My.Settings.BookmarksMenu.Add(Me.AddressBar.Text)
        Me.BookmarksToolStripMenuItem.DropDownItems.Add(Me.AddressBar.Text)
        My.Settings.Save()
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "Lanvira Privite Websurf"
        NotifyIcon1.BalloonTipText = "The following page has been added to your bookmarks. " & wb.DocumentTitle & ": " & Me.wb.Url.ToString
        ' The 1 ms timeout is below the shortest display time Windows allows, so the system raises
        ' it to its own minimum.
        NotifyIcon1.ShowBalloonTip(1)
    End Sub
    Private Sub BookmarksToolStripMenuItem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BookmarksToolStripMenuItem.DropDownItemClicked
        ' The named items are the menu's fixed commands, and their own Click handlers do the work.
        ' Bookmarks added through DropDownItems.Add(text) have no such name, so they fall to Case
        ' Else and their text is used as the URL.
        Select Case e.ClickedItem.Name
            Case "tsMnuAddBookmarks", "tsMnuRemove", "tsMnuOpenNew", "tsMnuManualAdd"

            Case Else
                wb.Navigate(e.ClickedItem.Text)
        End Select
    End Sub
    Private Sub tsMnuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuRemove.Click
        frmFavorites.Show(Me)
    End Sub

    Private Sub tsMnuManualAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuManualAdd.Click
        Dim s As String = InputBox("What is the URL of the Website to add?", "  Add URL", "http://www.")
        If Not s = vbNullString Then
            My.Settings.BookmarksMenu.Add(s)
            My.Settings.Save()
            Me.BookmarksToolStripMenuItem.DropDownItems.Add(s)
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Lanvira Privite Websurf"
            NotifyIcon1.BalloonTipText = "The following page has been added to your bookmarks. " & s
            NotifyIcon1.ShowBalloonTip(1)
        End If
    End Sub
    Private Sub SavePageAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePageAsToolStripMenuItem.Click
        Try
            wb.ShowSaveAsDialog()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If wb.StatusText.Contains("http://") Or wb.StatusText.Contains("https://") Then
            Me.OpenLinkInANewTabToolStripMenuItem.Visible = True
            Me.CopyLinkToolStripMenuItem.Visible = True
            Me.ToolStripSeparator2.Visible = True
        Else
            Me.OpenLinkInANewTabToolStripMenuItem.Visible = False
            Me.CopyLinkToolStripMenuItem.Visible = False
            Me.ToolStripSeparator2.Visible = False
        End If
        ' Back and Forward are enabled from the browser's history state each time the menu opens.
        BackToolStripMenuItem1.Enabled = wb.CanGoBack
        ForwardToolStripMenuItem1.Enabled = wb.CanGoForward
    End Sub
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Try
            frmOptions.ShowDialog(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ShowBrowsingOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            wb.ShowInternetOptions()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PrintPreviewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem1.Click
        Try
            wb.ShowPrintPreviewDialog()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        Try
            wb.ShowPrintDialog()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FullScreen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        ' The item's caption is used as the full-screen state flag. Any other caption matches
        ' neither branch and nothing happens.
        If FullScreenToolStripMenuItem.Text = "Full Screen" Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ' Going through Normal before Maximized makes the window maximize again under the new
            ' borderless style, even if it was already maximized.
            WindowState = FormWindowState.Normal
            WindowState = FormWindowState.Maximized
            ExitFullScreenToolStripMenuItem.Visible = True
            FullScreenToolStripMenuItem.Text = "Exit Full Screen"
        ElseIf FullScreenToolStripMenuItem.Text = "Exit Full Screen" Then
            ' Only the border style is restored; the window stays maximized.
            FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            ExitFullScreenToolStripMenuItem.Visible = False
            FullScreenToolStripMenuItem.Text = "Full Screen"
        End If
    End Sub
    Private Sub Cut(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Try
            ' ExecCommand acts on the current selection in the document. If wb.Document is
            ' Nothing, for example before a load, the exception is swallowed.
            wb.Document.ExecCommand("Cut", False, DBNull.Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            wb.Document.ExecCommand("Copy", False, DBNull.Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            wb.Document.ExecCommand("Paste", False, DBNull.Value)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same command as CopyToolStripMenuItem_Click, bound to a second menu item.
    ''' </summary>
    Private Sub Copy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        Try
            wb.Document.ExecCommand("Copy", False, DBNull.Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Paste(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        Try
            wb.Document.ExecCommand("Paste", False, DBNull.Value)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DocumentExplorer_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentExplorerToolStripMenuItem.Click
        wb.ShowDocumentExplorer()
    End Sub
    Private Sub AddressBar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddressBar.TextChanged
        Try
            If AddressBar.Text.Contains("https") Then
                AddressBar.BackColor = Color.LightGreen
            Else
                AddressBar.BackColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GrabAllImages(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrabAllImagesToolStripMenuItem.Click
        Dim frm As New frmImageGrabber
        frm.Show()

    End Sub
    Private Sub svd_FileDownload(ByVal ActiveDocument As Boolean, ByRef Cancel As Boolean)
    End Sub

    ''' <summary>
    ''' The signature follows the browser's navigate-error event. Cancel = True suppresses the
    ''' built-in error page, then a local page is chosen by network state: interneterror.htm when
    ''' offline, error.htm otherwise.
    ''' </summary>
    Private Sub NavigateError(ByVal pDisp As Object, ByRef URL As Object, _
                            ByRef Frame As Object, ByRef StatusCode As Object, _
                            ByRef Cancel As Boolean)
        Cancel = True
        If My.Computer.Network.IsAvailable = False Then
            Me.wb.Navigate(Application.StartupPath & "\interneterror.htm")
        Else
            Me.wb.Navigate(Application.StartupPath & "\error.htm")
        End If
    End Sub
    Private Sub Cookies_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cookies.Click
        frmCookies.Show()
    End Sub
    Private Sub ExitFullScreen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitFullScreenToolStripMenuItem.Click
        ' Unlike the exit branch of FullScreen, this also makes Panel1 visible again.
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        Panel1.Visible = True
        FullScreenToolStripMenuItem.Text = "Full Screen"
        ExitFullScreenToolStripMenuItem.Visible = False
    End Sub
    Private Sub oDoc_MouseDown(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseDown
    End Sub
    Private Sub oDoc_MouseMove(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseMove
        ' The document's mouse position is in client coordinates, which GetElementFromPoint
        ' expects. oElement is updated on every move to the element under the pointer.
        Dim location = New Point(e.MousePosition.X, e.MousePosition.Y)
        oElement = oDoc.GetElementFromPoint(location)
    End Sub
    Private Sub Application_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Application.Exit()
    End Sub
    Private Sub SystemInfo_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemInfoToolStripMenuItem.Click
        System_Information.ShowDialog(Me)
    End Sub
    Private Sub CopyLink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
        Try
            ' Copies the hovered link shown in the status text. Clipboard.SetText throws on an
            ' empty string, and that exception is swallowed here.
            Clipboard.SetText(Me.wb.StatusText)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FlyingThings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlyingThingsToolStripMenuItem.Click
        ' Runs a javascript: URL in the current page. Every 5 ms it positions each image
        ' absolutely on a sine/cosine path that advances with R. With x4=x5=300 and y4=y5=200,
        ' left ranges over 0 to 600 px and top over 0 to 400 px.
        wb.Navigate("javascript:R=0; x1=.1; y1=.05; x2=.25; y2=.24; x3=1.6; y3=.24; x4=300; y4=200; x5=300; y5=200; DI=document.images; DIL=DI.length; function A(){for(i=0; i-DIL; i++){DIS=DI[ i ].style; DIS.position='absolute'; DIS.left=Math.sin(R*x1+i*x2+x3)*x4+x5; DIS.top=Math.cos(R*y1+i*y2+y3)*y4+y5}R++}setInterval('A()',5); void(0);")
    End Sub
    Private Sub FlyingThingsOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlyingThingsOffToolStripMenuItem.Click
        ' Reloading the page discards the script's interval and restores the original image
        ' layout.
        wb.Refresh()
    End Sub
    Private Sub tDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tDelay.Tick
        ' Disabling first makes this a one-shot timer, so each Delay call hides the popup once.
        tDelay.Enabled = False
        popup.Visible = False
    End Sub
    ''' <summary>
    ''' Does not block. It sets the interval in milliseconds and starts tDelay, whose tick hides the
    ''' popup.
    ''' </summary>
    Friend Sub Delay(ByVal Interval As Integer)
        tDelay.Interval = Interval
        tDelay.Enabled = True
    End Sub
    Private Sub ViewHistory(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            frmHistory.Show()
        Catch ex As Exception
        End Try

    End Sub
    Private Sub ClearHistory(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The system clearing routine is started as a separate process and not awaited; a failure
        ' to start it is not caught. The app's own History setting is cleared afterwards.
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 1")
        Try
            My.Settings.History.Clear()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub CopyURL(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' There is no Try here, so an empty address bar makes Clipboard.SetText throw to the
        ' caller.
        Clipboard.SetText(Me.AddressBar.Text)
    End Sub
    Private Sub WwwnsurfwebbrowserbizToolStripMenuItem_MouseEnter(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub AdvancedCalculator_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Calculator.Show()
    End Sub

    Private Sub EjectMyCDDrive(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EjectMyCDDriveToolStripMenuItem.Click
        Try
            ' The MCI command string opens the CD audio device's door. "Wait" makes the call
            ' return only after the command finishes. Any exception is swallowed.
            mciSendString("Set CDAudio Door Open Wait", 0L, 0, 0)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ViewContactPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wb.Navigate("http://browser-maker.example/?q=contact")

    End Sub
    Private Sub RemoveTab(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Disposing the TabPage also removes it from TabControl1, together with the browser it
        ' contains.
        Me.TabControl1.SelectedTab.Dispose()
    End Sub
    Private Sub ViewSource(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceToolStripMenuItem.Click
        ' A new Source window is created on each click. It gets a snapshot of the current page's
        ' HTML and does not follow later changes.
        Dim frm As New Source
        frm.Text = wb.DocumentTitle & " - PritaZa Source Viewer"
        frm.TextBox1.Text = wb.DocumentText
        frm.Show()
    End Sub
    Private Sub TMRADJUST_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMRADJUST.Tick
        ' Polled on every tick. When wb shows a page titled "Navigation Canceled", it is replaced
        ' with the same local page NavigateError would choose. Once the local page loads, its
        ' different title stops further redirects.
        If Me.wb.DocumentTitle = "Navigation Canceled" Then
            If My.Computer.Network.IsAvailable = False Then
                Me.wb.Navigate(Application.StartupPath & "\interneterror.htm")
            Else
                Me.wb.Navigate(Application.StartupPath & "\error.htm")
            End If
        End If
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Try
            Dim axWebBrowser As Object
            ' This uses the selected tab's first control rather than wb, and it must be a
            ' WebBrowser or the cast throws. The ActiveX object is late-bound through Object, and
            ' ExecWB's third argument is the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 25, IntPtr.Zero)
            ' The caption changes only after ExecWB succeeds, because an exception skips this
            ' line.
            ToolStripDropDownButton2.Text = "25%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 50 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 50, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "50%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 75 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 75, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "75%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 100 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 100, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "100%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 150 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 150, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "150%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 200 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 200, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "200%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 400 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 400, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "400%"
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ViewHistoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem1.Click
        frmHistory2.Show(Me)
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Try
            Dim axWebBrowser As Object
            ' Same pattern as the 25% item, with 125 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 125, IntPtr.Zero)
            ToolStripDropDownButton2.Text = "125%"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        ' Unlike the context menu's Back item, this one is not disabled when there is no history,
        ' so it can be called with an empty history.
        wb.GoBack()
    End Sub
    Private Sub ForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem.Click
        wb.GoForward()
    End Sub
    ''' <summary>
    ''' Both refresh items share this handler, which reloads whichever browser wb currently refers
    ''' to.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click, RefreshToolStripMenuItem1.Click
        wb.Refresh()
    End Sub
    Private Sub HomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeToolStripMenuItem.Click
        ' An empty Homepage setting falls back to a fixed start page. Any other value is passed to
        ' Navigate as given.
        If My.Settings.Homepage = "" Then
            wb.Navigate("http://www.homepage-host.example/startpage")
        Else
            wb.Navigate(My.Settings.Homepage)
        End If
    End Sub

End Class
