' Hosts a tabbed web browser in which each tab page holds one exBrowser, and the WithEvents field
' wb points at the browser in the selected tab, so the menu commands and wb_ handlers act only on
' that browser. On load it may check a remote version text, widens the tabs, opens the first tab
' on the command-line argument, the saved homepage or a default page, and fills the bookmarks menu
' from settings. Tabs are owner-drawn with a red X, and MouseDown tests the same spot to remove a
' tab. Navigation events keep the address bar, window caption, tab caption and back/forward items
' in step, and they write history to settings. They also send listed file extensions to a download
' dialog and replace blocked pages. Many steps end in empty Catch blocks, so their errors are
' dropped and the form keeps running.
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.IO


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents urlbarright As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Searchbarright As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanviraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutPritaZaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigning a new browser to this field moves every Handles wb handler onto that browser. The
    ''' instance created here is replaced during Load.
    ''' </summary>
    Public WithEvents wb As New PritaZa.exBrowser
    ''' <summary>
    ''' Set on each DocumentCompleted to the current browser's document.
    ''' </summary>
    Public WithEvents oDoc As HtmlDocument

    Private Sub ChangeIcon()

    End Sub
    ''' <summary>
    ''' Copies the current browser's URL and title into the address bar, the window caption and the
    ''' selected tab's caption.
    ''' </summary>
    Private Sub Changetext()
        ChangeIcon()

        AddressBar.Text = wb.Url.ToString()
        Me.Text = wb.DocumentTitle + " - PritaZa"
        TabControl1.SelectedTab.Text = wb.DocumentTitle
    End Sub
    ''' <summary>
    ''' Adds each saved bookmark string as an item in the bookmarks drop-down. Any exception, such
    ''' as a missing collection, is dropped so that startup continues.
    ''' </summary>
    Private Sub LoadBookmarks()


        Try
            For Each bookmark In My.Settings.BookmarksMenu

                BookmarksToolStripMenuItem.DropDownItems.Add(bookmark)

            Next
        Catch ex As Exception

        End Try
    End Sub


    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing with a single tab never prompts. With more tabs the prompt appears only when
        ' Warn is set, and answering No sets Cancel so the form stays open.
        If TabControl1.TabPages.Count = 1 Then


        Else

            If My.Settings.Warn = True Then

                If MsgBox("Do You Want To Close All Tabs. If You Do not want to be notified when closing multiple tabs then go to Settings, In General Tab And Check That Option 'Do not warn when closing multiple tabs'", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                Else
                    e.Cancel = True
                End If


            End If

        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Only an Update setting of 1 runs the remote version check at startup.
        If My.Settings.Update = 1 Then
            ' A check that cannot reach the server is skipped, so the browser still starts.
            Try
                Dim WebRequestObject As HttpWebRequest = HttpWebRequest.Create("http://downloads.example/u/browserversion.txt")
                Dim WebResponseObject As HttpWebResponse = WebRequestObject.GetResponse
                Dim WebSource As StreamReader = New StreamReader(WebResponseObject.GetResponseStream)
                Dim latestVersion As String = WebSource.ReadToEnd
                WebSource.Close()
                ' The running assembly's version string is the text searched for in the downloaded
                ' file.
                Dim currentVersion As String = Application.ProductVersion

                ' The version check is a substring test, so the remote text may list several current
                ' versions.
                If latestVersion.Contains(currentVersion) Then
                    MsgBox("You are up todate :D")
                Else
                    ' Shown modally, so the rest of Load waits until the update dialog closes.
                    wbupdate.ShowDialog()

                End If
            Catch ex As WebException
            End Try

        End If

        If My.Settings.Update = 2 Then
        End If


        ' The address bar autocompletes from the same History collection that DocumentCompleted
        ' adds to.
        AddressBar.AutoCompleteCustomSource = My.Settings.History
        Try


            ' ItemSize is a Size structure, so it is copied, changed and assigned back. A height
            ' of 18 becomes 22, and the fixed 220-pixel width leaves room for the X drawn near the
            ' right edge.
            Dim size = TabControl1.ItemSize
            size.Width = 220
            size.Height = size.Height + 4
            TabControl1.ItemSize = size


            NotifyIcon1.BalloonTipText = "PritaZa Launch Success!"
            NotifyIcon1.ShowBalloonTip(3000)


            ' Command() returns all command-line arguments as one string.
            Dim arg As String = Command()


            Dim browser As New exBrowser
            Dim newTab As New TabPage

            Me.wb = browser
            ' The first browser is also published through AppManager.CurrentBrowser, where code
            ' outside this form can reach it.
            AppManager.CurrentBrowser = Me.wb
            browser.Dock = DockStyle.Fill


            If arg <> "" Then
                ' Quotes are stripped so that a quoted path containing spaces reaches Navigate as
                ' a plain path.
                arg = Replace(arg, Chr(34), "")
                browser.Navigate(arg)
            Else
                ' An empty Homepage setting falls back to the built-in start page.
                If My.Settings.Homepage = "" Then
                    browser.Navigate("http://www.homepage.example/startpage")
                Else
                    browser.Navigate(My.Settings.Homepage)
                End If


            End If


            newTab.Controls.Add(browser)
            TabControl1.TabPages.Add(newTab)
            ' Selecting the new tab raises SelectedIndexChanged, which rebinds wb to the browser
            ' just added as the page's first control.
            TabControl1.SelectedTab = newTab
            newTab.Text = "Main"

            TabControl1.SelectedTab = newTab
            LoadBookmarks()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens tab.htm from the application folder in a new tab. Because wb is set before the tab is
    ''' added, the title and navigation handlers follow the new browser.
    ''' </summary>
    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click
        Dim browser As New exBrowser
        Dim newTab As New TabPage

        Me.wb = browser
        browser.Navigate(Application.StartupPath & "\tab.htm")
        browser.Dock = DockStyle.Fill

        newTab.Text = "Untitled"

        newTab.Controls.Add(browser)
        TabControl1.TabPages.Add(newTab)
        TabControl1.SelectedTab = newTab
        i += 1
    End Sub

    ''' <summary>
    ''' Opens the given URL in a new tab that becomes the selected one. Navigation starts before the
    ''' page is added to the tab control.
    ''' </summary>
    Friend Sub AddTab(ByVal URL As String)
        Dim browser As New exBrowser
        Dim newTab As New TabPage


        browser.Navigate(URL)
        Me.wb = browser
        browser.Dock = DockStyle.Fill

        newTab.Text = "Untitled"

        newTab.Controls.Add(browser)
        TabControl1.TabPages.Add(newTab)
        TabControl1.SelectedTab = newTab
        i += 1
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog

        Try
            ' The filter entries are description|pattern pairs, and the dialog lists them in this
            ' order.
            ofd.Filter = "HTML Files (*.htm)|*.htm|HTML Files (*.html)|*.html|TextFiles(*.txt)|*.txt|Gif Files (*.gif)|*.gif|JPEG Files (*.jpg)|*.jpeg|PNG Files (*.png)|*.png|Art Files (*.art)|*.art|AU Fles (*.au)|*.au|AIFF Files (*.aif|*.aiff|XBM Files (*.xbm)|*.xbm|All Files (*.*)|*.*"
            ofd.Title = " Open File"

            ofd.ShowDialog()

            ' Cancelling the dialog leaves FileName empty, which VB treats as equal to Nothing, so
            ' no navigation happens.
            If ofd.FileName <> Nothing Then
                wb.Navigate(ofd.FileName)
            End If

        Catch ex As Exception
            ' Only the message is rethrown, so the original exception's type and stack trace do
            ' not go with it.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Serves two menu items. Like the other page commands below, it acts on wb, which is the
    ''' selected tab's browser.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click, SavePageAsToolStripMenuItem.Click
        Try
            wb.ShowSaveAsDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        Try
            wb.ShowPageSetupDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click, PrintPreviewToolStripMenuItem1.Click
        Try
            wb.ShowPrintPreviewDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click, PrintToolStripMenuItem1.Click
        Try
            wb.ShowPrintDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Paints each tab as the texture image with a red X near its right edge and the page text
    ''' centred in a narrower box. For a tab rectangle with Left 0 and Width 220, the text box
    ''' starts at x 3 and is 208 wide, and the X is drawn at x 202.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim OBrush As New SolidBrush(Color.Black)


        Dim ItemRect = Me.TabControl1.GetTabRect(e.Index)
        Dim TextRect As New RectangleF(ItemRect.Left + 3, ItemRect.Y - 1, ItemRect.Width - 12, ItemRect.Height)


        e.Graphics.DrawImage(My.Resources.texture, ItemRect)
        e.Graphics.DrawString("X", e.Font, Brushes.Red, e.Bounds.Right - 18, e.Bounds.Top + 6)
        e.DrawFocusRectangle()

        Dim sFormat = New StringFormat
        Dim MainFont As New Font(Me.Font, FontStyle.Regular)

        sFormat.Alignment = StringAlignment.Center
        sFormat.LineAlignment = StringAlignment.Center

        e.Graphics.DrawString(TabControl1.TabPages(e.Index).Text, MainFont, OBrush, TextRect, sFormat)
        ' The brush, font and format created here are disposed. Brushes.Red is a shared system
        ' brush and is left alone.
        OBrush.Dispose()
        MainFont.Dispose()
        sFormat.Dispose()

    End Sub

    ''' <summary>
    ''' The 9×9 hit box sits at Right-18, Top+6, which matches where DrawItem draws the X. For a tab
    ''' with Right 220 and Top 2, a click between x 202 and 211 and between y 8 and 17 disposes that
    ''' page, which removes it from the control. Only the first matching tab is closed.
    ''' </summary>
    Private Sub TabControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseDown
        For i As Integer = 0 To Me.TabControl1.TabPages.Count - 1
            Dim r As Rectangle = Me.TabControl1.GetTabRect(i)
            Dim closeButton As New Rectangle(r.Right - 18, r.Top + 6, 9, 9)
            If closeButton.Contains(e.Location) Then
                Me.TabControl1.TabPages(i).Dispose()
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies wb's history flags to both the main and the secondary back/forward items. It is
    ''' called on a tab switch because the Changed events arrive only from the browser wb is bound
    ''' to.
    ''' </summary>
    Private Sub CanGoBackAndForward()
        If wb.CanGoBack Then
            BackToolStripMenuItem.Enabled = True
            BackToolStripMenuItem1.Enabled = True
        Else
            BackToolStripMenuItem.Enabled = False
            BackToolStripMenuItem1.Enabled = False
        End If
        If wb.CanGoForward Then
            ForwardToolStripMenuItem.Enabled = True
            ForwardToolStripMenuItem1.Enabled = True
        Else
            ForwardToolStripMenuItem.Enabled = False
            ForwardToolStripMenuItem1.Enabled = False
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' WithEvents rebinds here, so the wb_ handlers follow only the browser in the selected
        ' tab. A background tab's title, history and block checks are not handled until that tab
        ' is selected again. Each tab page must keep its browser as Controls(0).
        ' SelectedTab is Nothing once the last tab has been removed.
        If TabControl1.SelectedTab Is Nothing Then Exit Sub
        wb = TabControl1.SelectedTab.Controls(0)

        Try
            CanGoBackAndForward()

            Me.Text = wb.DocumentTitle + " - PritaZa"

            If My.Settings.ShowDocumentTitleOnSystemTrayIcon = True Then
                NotifyIcon1.BalloonTipTitle = "PritaZa"
                NotifyIcon1.BalloonTipText = wb.DocumentTitle
                NotifyIcon1.ShowBalloonTip(3000)
            End If
            ' A browser that has not navigated yet has no Url, and the exception from this line is
            ' caught below.
            AddressBar.Text = wb.Url.ToString()

        Catch ex As Exception

        End Try


    End Sub
    Private Sub wb_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoBackChanged
        BackToolStripMenuItem.Enabled = wb.CanGoBack
        BackToolStripMenuItem1.Enabled = wb.CanGoBack
    End Sub

    Private Sub wb_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoForwardChanged
        ForwardToolStripMenuItem.Enabled = wb.CanGoForward
        ForwardToolStripMenuItem1.Enabled = wb.CanGoForward
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' Fired for each completed document. Entries are added without any duplicate check, and
        ' the settings are saved each time.
        oDoc = wb.Document
        Try

            AddressBar.Text = wb.Url.ToString()
            If My.Settings.ShowDocumentTitleOnSystemTrayIcon = True Then
                NotifyIcon1.BalloonTipTitle = "PritaZa"
                NotifyIcon1.BalloonTipText = wb.DocumentTitle
                NotifyIcon1.ShowBalloonTip(3000)
            End If
            My.Settings.history_Menu2.Add(wb.Url.AbsoluteUri)


            ' Both the domain and the full URL go into History, so address-bar autocomplete can
            ' match either form.
            My.Settings.History.Add(wb.Document.Domain)
            My.Settings.History.Add(wb.Url.ToString)
            My.Settings.Save()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub wb_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.DocumentTitleChanged
        Me.Text = wb.DocumentTitle + " - PritaZa"

        Try
            ' A 45-character title becomes its first 30 characters plus "...", which is 33
            ' characters.
            If wb.DocumentTitle.Length > 30 Then

                ' The tab caption is taken from the selected tab's first control, which after
                ' rebinding is the same browser as wb.
                TabControl1.SelectedTab.Text = DirectCast(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle.Substring(0, 30) + "..."

            Else
                TabControl1.SelectedTab.Text = DirectCast(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub wb_NavigatingExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNavigatingExtendedEventArgs) Handles wb.NavigatingExtended
        ' The match is a plain suffix test on the URL text, so an entry ".zip" catches
        ' "files/a.zip". The first match cancels the navigation, opens the download dialog modally
        ' and returns before the block check runs.
        If My.Settings.UseDLManager = True Then
            For Each ext In My.Settings.FilesTODL
                If e.Url.EndsWith(ext) Then

                    e.Cancel = True
                    Dim fdownload As New frmDownload
                    fdownload.DLURL = e.Url.ToString
                    fdownload.ShowDialog(Me)
                    Exit Sub
                End If

            Next
        Else

        End If

        For Each blocked In My.Settings.BlockedSites
            If blocked = e.Url.ToString Or blocked & "/" = e.Url.ToString Then
                e.Cancel = True

                ' After cancelling, the browser shows the Blocked resource page in place of the
                ' requested one.
                wb.DocumentText = My.Resources.Blocked

            End If
        Next


    End Sub
    ''' <summary>
    ''' Every request to open a new window is cancelled, so pop-ups and links that target a new
    ''' window open nothing.
    ''' </summary>
    Private Sub wb_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow
        e.Cancel = True
    End Sub


End Class
