' Runs a tabbed browser window in which each tab page holds one exBrowser docked to fill it. The
' shared field wb is set to the browser of the tab being created or selected, so menu commands and
' the wb event handlers act on that browser alone. Tabs come from form load, the New Tab menu and
' AddTab, and switching tabs reassigns wb, which rebinds the Handles wb handlers. Tab headers are
' drawn by hand with a red X, and a mouse press inside that X disposes the tab. Settings drive
' update checks, bookmarks, address autocomplete, download interception and site blocking.
Imports System.Net
Imports System.IO
Partial Public Class frmPrivite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to the current document on every completed load; being WithEvents, its events can be
    ''' handled with Handles oDoc.
    ''' </summary>
    Public WithEvents oDoc As HtmlDocument

    Private Sub ChangeIcon()

    End Sub
    ''' <summary>
    ''' Copies the current browser's URL and title to the address bar, window caption and selected
    ''' tab header, which assumes wb belongs to the selected tab.
    ''' </summary>
    Private Sub Changetext()

        ChangeIcon()

        AddressBar.Text = wb.Url.ToString
        Me.Text = wb.DocumentTitle & " - Lanvira Privite Websurf"

        TabControl1.SelectedTab.Text = wb.DocumentTitle

    End Sub
    ''' <summary>
    ''' Each stored string becomes a plain drop-down item. Any exception is swallowed so that the
    ''' load path goes on, including when the setting is Nothing and For Each throws.
    ''' </summary>
    Private Sub LoadBookmarks()
        Try
            For Each mem As String In My.Settings.BookmarksMenu


                BookmarksToolStripMenuItem.DropDownItems.Add(mem)

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A window with a single tab closes without a prompt. With several tabs and Warn on, Yes lets
    ''' the close proceed and No sets e.Cancel so the form stays open.
    ''' </summary>
    Private Sub frmPrivite_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.TabControl1.TabPages.Count = 1 Then Exit Sub
        If My.Settings.Warn = True Then


            If MsgBox("Do You Want To Close All Tabs. If You Do not want to be notified when closing multiple tabs then go to Settings, In General Tab And Check That Option 'Do not warn when closing multiple tabs'", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, Nothing) = MsgBoxResult.Yes Then
                Exit Sub
            Else
                e.Cancel = True

                Exit Sub
            End If
        End If
    End Sub

    Private Sub frmPrivite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If My.Settings.Update = 1 Then
            ' A check that cannot reach the server is skipped, so the window still opens.
            Try
                Dim request As HttpWebRequest = DirectCast(WebRequest.Create("http://updates.example/browserversion.txt"), HttpWebRequest)
                Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                Dim reader As New StreamReader(response.GetResponseStream())
                Dim latestVersion As String = reader.ReadToEnd()
                reader.Close()
                Dim currentVersion As String = Application.ProductVersion


                If latestVersion.Contains(currentVersion) Then
                    MsgBox("You are up todate :D")
                Else
                    wbupdate.ShowDialog()
                End If
            Catch ex As WebException
            End Try
        End If

        If My.Settings.Update = 2 Then

        End If


        ' The address bar suggests entries from the stored history collection.
        AddressBar.AutoCompleteCustomSource = My.Settings.History

        Try
            Dim _ItemSize As Size = TabControl1.ItemSize


            ' Widens every tab to 220 px and makes it 4 px taller, giving the title and the
            ' hand-drawn X room in DrawItem.
            _ItemSize.Width = 220
            _ItemSize.Height = _ItemSize.Height + 4
            TabControl1.ItemSize = _ItemSize
            NotifyIcon1.BalloonTipText = "Lanvira Privite Websurf Launch Success!"

            NotifyIcon1.ShowBalloonTip(3000)

            ' Command() returns the raw command line. Quotes are stripped so that a quoted path
            ' with spaces can be navigated. An empty line falls back to the saved homepage, or to
            ' the built-in start page when none is saved.
            Dim Url As String = Command()


            Dim browser As New exBrowser
            Dim newTab As New TabPage

            ' The first browser is published both to wb and to AppManager.CurrentBrowser.
            wb = browser
            AppManager.CurrentBrowser = wb
            browser.Dock = DockStyle.Fill

            If Url <> "" Then
                Url = Replace(Url, Chr(34), "")
                browser.Navigate(Url)
            Else
                If My.Settings.Homepage = "" Then
                    browser.Navigate("http://startpage.example/startpage")
                Else
                    browser.Navigate(My.Settings.Homepage)

                End If

            End If

            newTab.Controls.Add(browser)
            TabControl1.TabPages.Add(newTab)
            ' Selecting the page raises SelectedIndexChanged, which assigns wb again from the
            ' page's first control.
            TabControl1.SelectedTab = newTab
            newTab.Text = "Main"
            TabControl1.SelectedTab = newTab

            ' Runs inside the same Try, so an exception in any earlier step leaves the bookmarks
            ' menu empty.
            LoadBookmarks()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens tab.htm from the application's startup folder in a new selected tab. wb is set before
    ''' the page is added, so later commands target the new browser.
    ''' </summary>
    Private Sub NewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTabToolStripMenuItem.Click

        Dim browser As New exBrowser
        Dim newTab As New TabPage
        wb = browser
        browser.Navigate(Windows.Forms.Application.StartupPath & "\tab.htm")
        browser.Dock = DockStyle.Fill
        newTab.Text = "Untitled"
        newTab.Controls.Add(browser)
        TabControl1.TabPages.Add(newTab)
        TabControl1.SelectedTab = newTab
        i += 1
    End Sub
    ''' <summary>
    ''' Friend, so other code in the assembly can open a URL in a new selected tab. Navigation
    ''' starts before the browser is placed on its page.
    ''' </summary>
    Friend Sub AddTab(ByVal URL As String)

        Dim browser As New exBrowser
        Dim newTab As New TabPage

        browser.Navigate(URL)
        wb = browser
        browser.Dock = DockStyle.Fill
        newTab.Text = "Untitled"
        newTab.Controls.Add(browser)
        TabControl1.TabPages.Add(newTab)
        TabControl1.SelectedTab = newTab
        i += 1

    End Sub


    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        Dim o As New OpenFileDialog
        Try
            ' Each filter is a description|pattern pair.
            o.Filter = "HTML Files (*.htm)|*.htm|HTML Files (*.html)|*.html|TextFiles(*.txt)|*.txt|Gif Files (*.gif)|*.gif|JPEG Files (*.jpg)|*.jpeg|PNG Files (*.png)|*.png|Art Files (*.art)|*.art|AU Fles (*.au)|*.au|AIFF Files (*.aif|*.aiff|XBM Files (*.xbm)|*.xbm|All Files (*.*)|*.*"
            o.Title = " Open File"
            o.ShowDialog()

            ' Comparing a string with Nothing treats Nothing as an empty string, so this holds
            ' only when a file was picked; Cancel leaves FileName empty. The file opens in the
            ' current tab's browser.
            If o.FileName > Nothing Then
                wb.Navigate(o.FileName)
                Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Serves both Save menu items. Dialog failures are ignored here and in the print handlers
    ''' below.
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
    ''' Owner-drawn tab header: a texture image fills the tab rectangle, a red X sits 18 px left of
    ''' the right edge and 6 px down, and the title is centered in TextRect. For a tab spanning x 0
    ''' to 220, the X is drawn at x 202 and the text box is 208 px wide, starting TAB_MARGIN px in.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim ItemRect As Rectangle = TabControl1.GetTabRect(e.Index)

        ' The text box starts 1 px above the tab top and is 12 px narrower, which leaves
        ' room for the drawn "X".
        Dim TextRect As New RectangleF(ItemRect.Left + TAB_MARGIN, ItemRect.Y - 1, ItemRect.Width - 12, ItemRect.Height)

        e.Graphics.DrawImage(My.Resources.Resources.texture, ItemRect)
        e.Graphics.DrawString("X",
                              e.Font,
                              Brushes.Red,
                              e.Bounds.Right - 18,
                              e.Bounds.Top + 6)


        e.DrawFocusRectangle()

        ' The brush, font and format are created on each paint and disposed at the end of the
        ' handler.
        Dim TabTextBrush As New SolidBrush(Color.Black)
        Dim TabFont As Font
        Dim stringF As StringFormat

        stringF = New StringFormat

        TabFont = New Font(Me.Font, FontStyle.Regular)
        stringF.Alignment = StringAlignment.Center
        stringF.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(TabControl1.TabPages.Item(e.Index).Text, TabFont, TabTextBrush, TextRect, stringF)
        TabTextBrush.Dispose()
        TabFont.Dispose()
        stringF.Dispose()



    End Sub

    ''' <summary>
    ''' The hit box repeats the X position from DrawItem as a 9 by 9 square. For a tab from x 0 to
    ''' 220 with top 2, it covers x 202 to 210 and y 8 to 16. Disposing the TabPage also removes it
    ''' from the control.
    ''' </summary>
    Private Sub TabControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseDown
        For index As Integer = 0 To TabControl1.TabPages.Count - 1
            ' Get the rectangle that represents the X button

            Dim XButton As Rectangle = TabControl1.GetTabRect(index)


            XButton = New Rectangle(XButton.Right - 18, XButton.Top + 6, 9, 9)

            ' Check if the mouse pointer lies in the bounds of the XButton
            If XButton.Contains(e.Location) Then
                ' Remove the tab, and free it and its browser
                TabControl1.TabPages(index).Dispose()
                ' Stop after the first hit, because removing a tab shifts the indexes of the
                ' remaining tabs.
                Exit Sub
            End If
        Next

    End Sub
    ''' <summary>
    ''' Sets both Back items and both Forward items from the current browser's history state.
    ''' </summary>
    Sub CanGoBackAndForward()

        If wb.CanGoBack = True Then
            BackToolStripMenuItem.Enabled = True
            BackToolStripMenuItem1.Enabled = True
        Else
            BackToolStripMenuItem.Enabled = False
            BackToolStripMenuItem1.Enabled = False
        End If

        If wb.CanGoForward = True Then
            ForwardToolStripMenuItem.Enabled = True
            ForwardToolStripMenuItem1.Enabled = True
        Else
            ForwardToolStripMenuItem.Enabled = False
            ForwardToolStripMenuItem1.Enabled = False
        End If

    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' SelectedTab is Nothing once no tab is left.
        If TabControl1.SelectedTab Is Nothing Then Exit Sub

        ' The browser is the first control added to each page. Assigning it to wb moves every
        ' Handles wb handler to this browser, so events from background tabs stop reaching them.
        wb = TabControl1.SelectedTab.Controls(0)

        Try

            CanGoBackAndForward()

            Me.Text = wb.DocumentTitle & " - Lanvira Privite Websurf"
            If My.Settings.ShowDocumentTitleOnSystemTrayIcon = True Then
                NotifyIcon1.BalloonTipTitle = "Lanvira Privite Websurf"
                NotifyIcon1.BalloonTipText = wb.DocumentTitle
                NotifyIcon1.ShowBalloonTip(3000)
            End If

            AddressBar.Text = wb.Url.ToString
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Fires only for the browser currently held in wb.
    ''' </summary>
    Private Sub wb_CanGoBackChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wb.CanGoBackChanged
        BackToolStripMenuItem.Enabled = wb.CanGoBack
        BackToolStripMenuItem1.Enabled = wb.CanGoBack

    End Sub

    Private Sub wb_CanGoForwardChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wb.CanGoForwardChanged
        ForwardToolStripMenuItem.Enabled = wb.CanGoForward
        ForwardToolStripMenuItem1.Enabled = wb.CanGoForward
    End Sub

    ''' <summary>
    ''' Also refreshes the address bar and the optional tray balloon. Settings are saved after each
    ''' completed document.
    ''' </summary>
    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted

        oDoc = wb.Document
        Try
            AddressBar.Text = wb.Url.ToString


            If My.Settings.ShowDocumentTitleOnSystemTrayIcon = True Then
                NotifyIcon1.BalloonTipTitle = "Lanvira Privite Websurf"
                NotifyIcon1.BalloonTipText = wb.DocumentTitle
                NotifyIcon1.ShowBalloonTip(3000)
            End If

            My.Settings.Save()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub wb_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.DocumentTitleChanged

        Me.Text = wb.DocumentTitle & " - Lanvira Privite Websurf"


        Try

            ' Titles longer than 30 characters keep their first 30 plus "...", so a 45-character
            ' title shows as 33 characters. The text is read from the selected tab's browser.
            If wb.DocumentTitle.Length > 30 Then

                TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle.Substring(0, 30) + "..."

            Else

                TabControl1.SelectedTab.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle

            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' With the download manager on, the first FilesTODL suffix that the URL ends with, such as an
    ''' extension, cancels navigation. frmDownload then opens modally with that URL, and the
    ''' blocked-site check is skipped.
    ''' </summary>
    Private Sub wb_NavigatingExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNavigatingExtendedEventArgs) Handles wb.NavigatingExtended

        If My.Settings.UseDLManager = True Then


            For Each s As String In My.Settings.FilesTODL
                If e.Url.EndsWith(s) Then
                    e.Cancel = True
                    Dim frmdown As New frmDownload
                    frmdown.DLURL = e.Url.ToString
                    frmdown.ShowDialog(Me)
                    Exit Sub
                End If

            Next
        End If

        For Each s As String In My.Settings.BlockedSites

            ' An entry S blocks the URL S exactly and S followed by "/". The page is then replaced
            ' with the Blocked resource, and the loop keeps checking the remaining entries.
            If s = e.Url.ToString Or s & "/" = e.Url.ToString Then
                e.Cancel = True
                wb.DocumentText = My.Resources.Blocked
            End If


        Next


    End Sub

    ''' <summary>
    ''' Every new-window request is cancelled, so pop-ups and links targeting a new window do not
    ''' open a separate window.
    ''' </summary>
    Private Sub wb_NewWindow(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow

        e.Cancel = True

    End Sub

  End Class
