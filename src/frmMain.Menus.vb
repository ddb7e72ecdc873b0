Imports System.Runtime.InteropServices
Imports System.Timers
Imports Microsoft.VisualBasic.Devices
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'What happens when user wants to open a new window in a new tab.
    Private Sub wb_NewWindowExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNewWindowExtendedEventArgs) Handles wb.NewWindowExtended

        ' A URL whose ending matches a download type is handed to a new download form instead of
        ' opening in a tab or being treated as a pop-up.
        If My.Settings.UseDLManager = True Then
            'If the user wants to use the download manager, instead of doing the tabs then check to see if we should open the download manager
            Dim ext As String
            For Each ext In My.Settings.FilesTODL()
                If e.Url.EndsWith(ext) Then
                    e.Cancel = True
                    Dim dld As New frmDownload()
                    dld.DLURL = e.Url.ToString()
                    dld.ShowDialog(Me)
                    ' Leaving here means a matched download skips both the pop-up blocker and the
                    ' new-tab logic below.
                    Exit Sub
                End If
            Next
        End If

        ' When blocking is on, the new window is cancelled and no tab is created. The notice panel
        ' is shown and the beeps sound at once.
        If My.Settings.PopUp = True Then
            'If the user wants to disable pop-ups, let them do it even if new windows are set to open in a new tab
            '...it will notify the user if a pop-up is blocked
            popup.Visible = True
            ' Delay only starts tDelay and returns right away. The panel is hidden by tDelay_Tick
            ' about 5000 ms later.
            Delay(5000)
            Beep()
            Beep()
            Beep()
            e.Cancel = True
        Else
            'Cancel the window.open and begin to open a new tab
            e.Cancel = True
            Dim url2open As String
            url2open = e.Url
            'Create the tab page that will hold the browser
            Dim newtab As New TabPage()
            ' wb is the field whose events these handlers catch. Assigning a new browser to a
            ' WithEvents field moves the handlers onto it, so the earlier tabs' browsers stop
            ' raising them here. From now on every handler that uses wb works on this browser.
            Dim newBrowser As New exBrowser()
            'Make sure whats happening is happening to the new browser, not the original WebBrowser on tab1
            wb = newBrowser
            'Make the new browser fill the form
            newBrowser.Dock = DockStyle.Fill
            'Get rid of the title
            newtab.Text = ""
            'Add the new web browser to the new tab page
            newtab.Controls.Add(newBrowser)
            'Add the tab page to the tab control on the form
            TabControl1.TabPages.Add(newtab)
            'And make the new tab the selcted tab
            TabControl1.SelectedTab = newtab
            'Navigate the new browser to the Url specfied
            newBrowser.Navigate2(url2open)
            'Increase the amount of tabs
            i += 1
        End If
    End Sub
    'What happens when the user opts to open a link in a new tab
    Private Sub OpenLinkInANewTabToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenLinkInANewTabToolStripMenuItem.Click
        'Just perform the above operations, this time on click
        Try
            Dim newtab As New TabPage()
            Dim newBrowser As New exBrowser()
            ' The link address is read from the old browser's status text before wb is pointed at
            ' the new browser. Swapping these two lines would read the new, empty browser instead.
            newBrowser.Navigate(wb.StatusText)
            wb = newBrowser
            newBrowser.Dock = DockStyle.Fill
            newtab.Controls.Add(newBrowser)
            TabControl1.TabPages.Add(newtab)
            TabControl1.SelectedTab = newtab
            'Remember number of tabs
            i += 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The mode is set again on every click, so a change to the suggest setting takes effect the
    ''' next time the box is clicked.
    ''' </summary>
    Private Sub AddressBar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddressBar.Click
        'Suggestion for the address bar's AutoSuggest mode
        If My.Settings.suggest = True Then
            AddressBar.AutoCompleteMode = AutoCompleteMode.Suggest
            AddressBar.AutoCompleteSource = AutoCompleteSource.HistoryList     'Auto Suggesting
        Else
            AddressBar.AutoCompleteMode = AutoCompleteMode.None
            AddressBar.AutoCompleteSource = AutoCompleteSource.None
        End If
    End Sub
    Private Sub AddressBar_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles AddressBar.KeyDown 'As Address bar is pressed
        'If user presses 'Enter' while on the textbox, then navigate to the URL typed inside
        Try
            ' KeyData includes modifier keys, so only a plain Enter navigates and Shift+Enter or
            ' Ctrl+Enter do not. Suppressing the key press keeps the Enter from also reaching the
            ' box.
            If e.KeyData = (Keys.Enter) Then
                wb.Navigate(AddressBar.Text)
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
    ''' Browsers created for new tabs do not get these settings when they are made. Each tick
    ''' applies them to whichever browser wb refers to at that moment.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tm1.Tick
        Try
            wb.IsWebBrowserContextMenuEnabled = False
            wb.ContextMenuStrip = ContextMenuStrip1
            wb.ScriptErrorsSuppressed = True
            'allows the webbrowser control to be easier to manage
        Catch ex As Exception

        End Try
    End Sub
    Private Sub WebpageInfo_Show(ByVal sender As Object, ByVal e As EventArgs) Handles PageInformationToolStripMenuItem1.Click, PageInformationToolStripMenuItem.Click
        'Reason by Microsoft for access denied to webpages: security
        'Only shows info because we cannot add webbrowser classes to our component
        Try
            Page_Info.Text = "Info for " & wb.Url.ToString()
            Page_Info.TextBox2.Text = wb.DocumentTitle
            Page_Info.TextBox3.Text = wb.DocumentType
            ' ReadByte shows one byte value as a number, or -1 when the stream is already at its
            ' end.
            Page_Info.TextBox4.Text = wb.DocumentStream.ReadByte()
            Page_Info.TextBox5.Text = wb.EncryptionLevel
            Page_Info.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyDown
        Try

            If e.KeyValue = Keys.Enter Then
                SearchToolStripMenuItem.PerformClick()
            End If
            'Presssing enter searches the page
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The text is added without checking for duplicates, so bookmarking the same page twice lists
    ''' it twice in the settings and in the menu.
    ''' </summary>
    Private Sub BookmarkThisPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuAddBookmarks.Click, ToolStripMenuItem8.Click
        'We'll grab the saved string with My.Settings.BookmarksMenu and add the address bar text.

        My.Settings.BookmarksMenu.Add(AddressBar.Text)
        'First off updates the list while the app is open
        BookmarksToolStripMenuItem.DropDownItems.Add(AddressBar.Text)
        'Then save the settings
        My.Settings.Save()
        'Finally, show notification and show that they do have bookmarks

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "PritaZa"
        NotifyIcon1.BalloonTipText = "The following page has been added to your bookmarks. " & wb.DocumentTitle & ": " & wb.Url.ToString()
        ' The balloon timeout is in milliseconds. The system keeps the tip up for its own minimum
        ' time.
        NotifyIcon1.ShowBalloonTip(1)
    End Sub

    Private Sub BookmarksToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BookmarksToolStripMenuItem.DropDownItemClicked
        Dim itemName As String = e.ClickedItem.Name
        ' These four names are the fixed command items of the menu. Every other item is a saved
        ' bookmark whose text is its URL, so any new fixed item must be added to this list or it
        ' will be navigated to as a URL.
        If itemName <> "tsMnuAddBookmarks" And itemName <> "tsMnuRemove" And itemName <> "tsMnuOpenNew" And itemName <> "tsMnuManualAdd" Then
            wb.Navigate(e.ClickedItem.Text)
        End If
    End Sub

    Private Sub tsMnuRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuRemove.Click
        frmFavorites.Show(Me)
    End Sub
    Private Sub tsMnuManualAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsMnuManualAdd.Click
        Dim s As String = InputBox("What is the URL of the Website to add?", "  Add URL", "http://www.")
        ' InputBox returns an empty string on Cancel. In Visual Basic an empty string compares
        ' equal to Nothing, so both Cancel and an empty entry add nothing.
        If Not s = Nothing Then
            My.Settings.BookmarksMenu.Add(s)
            My.Settings.Save()
            BookmarksToolStripMenuItem.DropDownItems.Add(s)
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "PritaZa"
            NotifyIcon1.BalloonTipText = "The following page has been added to your bookmarks. " + s
            NotifyIcon1.ShowBalloonTip(1)
        End If
    End Sub
    Private Sub SavePageAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePageAsToolStripMenuItem.Click
        'Shows the save dialog
        Try
            wb.ShowSaveAsDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If wb.StatusText.Contains("http://") = False And wb.StatusText.Contains("https://") = False Then
            OpenLinkInANewTabToolStripMenuItem.Visible = False
            CopyLinkToolStripMenuItem.Visible = False
            ToolStripSeparator2.Visible = False
        Else
            OpenLinkInANewTabToolStripMenuItem.Visible = True
            CopyLinkToolStripMenuItem.Visible = True
            ToolStripSeparator2.Visible = True
        End If

        ' Back and forward are enabled from the current browser's history each time the menu
        ' opens.
        BackToolStripMenuItem1.Enabled = wb.CanGoBack
        ForwardToolStripMenuItem1.Enabled = wb.CanGoForward


        'different items visible when the status has a link
    End Sub
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Try
            frmOptions.ShowDialog(Me)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ShowBrowsingOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Shows the browser options dialog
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
        'Shows the print dialog

        Try
            wb.ShowPrintDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FullScreen(ByVal sender As Object, ByVal e As System.EventArgs) Handles FullScreenToolStripMenuItem.Click
        'Show full screen
        'Maximize window
        'Hide controls
        If FullScreenToolStripMenuItem.Text = "Full Screen" Then
            Me.FormBorderStyle = FormBorderStyle.None
            ' Dropping to Normal before Maximized makes the now borderless window maximize again,
            ' so it lays itself out over the full screen.
            Me.WindowState = FormWindowState.Normal
            Me.WindowState = FormWindowState.Maximized
            ExitFullScreenToolStripMenuItem.Visible = True
            FullScreenToolStripMenuItem.Text = "Exit Full Screen"
        ElseIf FullScreenToolStripMenuItem.Text = "Exit Full Screen" Then
            ' Leaving full screen restores the border but leaves the window maximized.
            Me.FormBorderStyle = FormBorderStyle.Sizable
            ExitFullScreenToolStripMenuItem.Visible = False
            FullScreenToolStripMenuItem.Text = "Full Screen"
        End If
    End Sub
    Private Sub Cut(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Try
            ' ExecCommand runs on the loaded document. With no document loaded the call fails and
            ' the catch ignores it.
            wb.Document.ExecCommand("Cut", False, System.DBNull.Value)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Try
            wb.Document.ExecCommand("Copy", False, System.DBNull.Value)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Try
            wb.Document.ExecCommand("Paste", False, System.DBNull.Value)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Copy(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        Try
            wb.Document.ExecCommand("Copy", False, System.DBNull.Value)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Paste(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        Try
            wb.Document.ExecCommand("Paste", False, System.DBNull.Value)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DocumentExplorer_Show(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentExplorerToolStripMenuItem.Click
        'Displays the document explorer dev by Microsoft (HTML Explorer IE Dev)
        wb.ShowDocumentExplorer()
    End Sub
    Private Sub AddressBar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBar.TextChanged
        Try
            ' "https" anywhere in the text turns the box green, not only at the start of the
            ' address.
            If AddressBar.Text.Contains("https") Then
                AddressBar.BackColor = System.Drawing.Color.LightGreen
            Else
                AddressBar.BackColor = System.Drawing.Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GrabAllImages(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrabAllImagesToolStripMenuItem.Click
        Dim frmimg As New PritaZa.frmImageGrabber
        frmimg.Show()
    End Sub

    Private Sub svd_FileDownload(ByVal ActiveDocument As Boolean, ByRef Cancel As Boolean)
        'Another event detailing what happens when a file is downloaded
    End Sub
    ''' <summary>
    ''' Setting Cancel stops the failed navigation before the local page is loaded. Both pages must
    ''' sit in the application's startup folder.
    ''' </summary>
    Private Sub NavigateError(ByVal pDisp As Object, ByRef URL As Object, ByRef Frame As Object, ByRef StatusCode As Object, ByRef Cancel As Boolean)

        'Navigate to error page if there is no internet or if the page cannot be found ......... possibilities
        Cancel = True
        If My.Computer.Network.IsAvailable = False Then
            wb.Navigate(Application.StartupPath & "\interneterror.htm")
        Else
            wb.Navigate(Application.StartupPath & "\error.htm")
        End If

        'Error page code is stored within the startup path of the application
    End Sub

    Private Sub Cookies_Show(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cookies.Click
        'Loads form to view the cookies
        frmCookies.Show()
    End Sub
    Private Sub ExitFullScreen(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitFullScreenToolStripMenuItem.Click
        'Exit the full screen mode
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Panel1.Visible = True
        FullScreenToolStripMenuItem.Text = "Full Screen"
        ExitFullScreenToolStripMenuItem.Visible = False
    End Sub
    Private Sub oDoc_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseDown
    End Sub
    ''' <summary>
    ''' oElement is replaced on every mouse move, so it always holds the element under the last
    ''' pointer position.
    ''' </summary>
    Private Sub oDoc_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseMove
        'Keep track of mouse movement
        Dim Current As New Point(e.MousePosition.X, e.MousePosition.Y)
        'Get element at the current point
        oElement = oDoc.GetElementFromPoint(Current)
    End Sub
    Private Sub Application_Close(ByVal sender As Object, ByVal e As EventArgs) Handles CloseToolStripMenuItem.Click
        'Exit the application if the user clicks to Exit from the menu items
        Application.Exit()
    End Sub
    Private Sub SystemInfo_Show(ByVal sender As Object, ByVal e As EventArgs) Handles SystemInfoToolStripMenuItem.Click
        'Show the system info
        System_Information.ShowDialog(Me)
    End Sub

    Private Sub CopyLink(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
        'Copy the link shown in status to the clipboard
        Try
            Clipboard.SetText(wb.StatusText)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The script keeps moving every image on a 5 ms interval until the page is reloaded.
    ''' FlyingThingsOff does that reload.
    ''' </summary>
    Private Sub FlyingThings(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlyingThingsToolStripMenuItem.Click
        'Run any javascript we want on the WebBrowser 'wb'

        'All images will fly weirdly, all over the screen
        wb.Navigate("javascript:R=0; x1=.1; y1=.05; x2=.25; y2=.24; x3=1.6; y3=.24; x4=300; y4=200; x5=300; y5=200; DI=document.images; DIL=DI.length; function A(){for(i=0; i-DIL; i++){DIS=DI[ i ].style; DIS.position='absolute'; DIS.left=Math.sin(R*x1+i*x2+x3)*x4+x5; DIS.top=Math.cos(R*y1+i*y2+y3)*y4+y5}R++}setInterval('A()',5); void(0);")

    End Sub
    Private Sub FlyingThingsOff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlyingThingsOffToolStripMenuItem.Click
        'Again executing Javascript
        'This turns the javascript off, by refreshing the page
        wb.Refresh()
    End Sub
    Private Sub tDelay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tDelay.Tick
        'Stop the timer



        'Hide popup
        tDelay.Enabled = False
        ' The timer is switched off first so that the notice is hidden once and the tick does not
        ' repeat.
        popup.Visible = False


    End Sub
    ''' <summary>
    ''' Interval is in milliseconds. This call does not wait: it arms tDelay and returns at once.
    ''' </summary>
    Friend Sub Delay(ByVal Interval As Integer)
        tDelay.Interval = Interval
        tDelay.Enabled = True

        'Start the timer
    End Sub
    Private Sub ViewHistory(ByVal sender As Object, ByVal e As EventArgs)
        'Display history form each time item the user views history item is clicked off the 'History' menu
        'We use try - catch because, the user might click 'History' and then click 'View History' again in less than a second and it may throw an error when the second instance loads. While the first is still loading. If they are both loading it results in Index deiminsions of the height..... not equal or something ...... to confusing for me to describe....
        Try
            frmHistory.Show()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub ClearHistory(ByVal sender As Object, ByVal e As EventArgs)
        'Clears the history folder
        'Because the folder will not be created unless the app is closed first we can just delete the folder

        'Clear the folder that stores history
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 1")

        Try
            ' Only the in-memory settings list is cleared here. It is not saved to disk in this
            ' method.
            My.Settings.History.Clear() 'Clear the settings history
        Catch ex As Exception

        End Try

    End Sub
    Private Sub CopyURL(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Copy the address bar text to the clipboard
        Clipboard.SetText(AddressBar.Text)
    End Sub
    Private Sub WwwnsurfwebbrowserbizToolStripMenuItem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub AdvancedCalculator_Show(ByVal sender As Object, ByVal e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Loads the form AdvancedCalculator
        Calculator.Show()
    End Sub
    Private Sub EjectMyCDDrive(ByVal sender As Object, ByVal e As EventArgs) Handles EjectMyCDDriveToolStripMenuItem.Click
        'Opens the CD Door. Kind of useless
        Try
            ' The "Wait" flag makes the command return only after the drive has finished opening.
            mciSendString("Set CDAudio Door Open Wait", 0L, 0, 0)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub ViewContactPage(ByVal sender As Object, ByVal e As EventArgs)
        'View the contact page 
        wb.Navigate("http://www.browser-contact.example/?q=contact")
    End Sub
    Private Sub RemoveTab(ByVal sender As Object, ByVal e As EventArgs)
        'Close the tab button
        TabControl1.SelectedTab.Dispose()
    End Sub
    ''' <summary>
    ''' The source shown is DocumentText of the browser wb refers to, which may not be the selected
    ''' tab.
    ''' </summary>
    Private Sub ViewSource(ByVal sender As Object, ByVal e As EventArgs) Handles SourceToolStripMenuItem.Click
        'View the source of the page
        'That was easy 
        Dim SourceViewer As New Source
        SourceViewer.Text = wb.DocumentTitle & " - PritaZa Source Viewer"
        SourceViewer.TextBox1.Text = wb.DocumentText
        SourceViewer.Show()
    End Sub
    ''' <summary>
    ''' The check compares the exact title text and runs again on every tick. While that title stays
    ''' showing, the error page is requested again.
    ''' </summary>
    Private Sub TMRADJUST_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMRADJUST.Tick
        'If the page title is navigation cancelled then it will navigate to the offline page
        'If this text appears it means the user left the page before it loaded and that the page does not exist 
        'For if the user is offline, we need to disclose that
        If wb.DocumentTitle = "Navigation Canceled" Then
            'Load the error pages to tackle the situation
            If My.Computer.Network.IsAvailable = False Then
                'Load offline page
                'Offline page has to written in the exact location specified from Application.StartupPath
                wb.Navigate(Application.StartupPath & "\interneterror.htm")
            Else
                'Load error page
                wb.Navigate(Application.StartupPath & "\error.htm")
            End If
        End If
    End Sub

    'Everything below = zoom.
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        'Set the webbrowser to change to 25%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            ' Zoom acts on the first control of the selected tab, not on wb. If that control is
            ' not a WebBrowser, the cast throws and the catch skips the rest. ExecWB is late-bound
            ' through Object.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 25, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "25%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        'Set the webbrowser to change to 50%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            ' Same steps as the 25% item, with 50 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 50, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "50%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        'Set the webbrowser to change to 75%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 75, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "75%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        'Set the webbrowser to change to 100%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 100, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "100%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        'Set the webbrowser to change to 150%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 150, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "150%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        'Set the webbrowser to change to 200%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 200, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "200%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        'Set the webbrowser to change to 400%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 400, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "400%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ViewHistoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHistoryToolStripMenuItem1.Click
        frmHistory2.Show(Me)
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        'Set the webbrowser to change to 125%
        Try
            'set the web browser
            Dim axWebBrowser As Object
            ' Same steps as the other zoom items, with 125 as the zoom percentage.
            axWebBrowser = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ActiveXInstance

            'Call the function of zoom value
            axWebBrowser.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, ExecOpt.OLECMDEXECOPT_PROMPTUSER, 125, IntPtr.Zero)

            'Ok done!
            ToolStripDropDownButton2.Text = "125%"
        Catch ex As Exception

        End Try
    End Sub
    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        'Browses to the last page in history
        wb.GoBack()
    End Sub
    Private Sub ForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem.Click
        'Opens next page in history. When the user clicks 'forward'
        wb.GoForward()
    End Sub
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click, RefreshToolStripMenuItem1.Click
        'Reload the page by calling the refresh function from WebBrowser[wb]
        wb.Refresh()
    End Sub
    ''' <summary>
    ''' An empty homepage opens the built-in start page. A homepage that is Nothing also compares
    ''' equal to "" in Visual Basic, so it gets the same page.
    ''' </summary>
    Private Sub HomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeToolStripMenuItem.Click
        'Detrmines whether the user has set a new url for a homepage or not.
        'It might have been changed and set to NULL or EMPTY (Different) if the user deletes the default settings.
        'If the user has set an empty string as the value instead of NULL then we open the default page.
        If My.Settings.Homepage = "" Then
            wb.Navigate("http://www.browser-home.example/startpage")
        Else
            wb.Navigate(My.Settings.Homepage)
        End If
    End Sub
    Private Sub AddTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTabToolStripMenuItem.Click
        'Create dynamic objects. As in: Objects created at run-time that are dynamically added.

        'Create a new webbrowser
        Dim browser As New exBrowser()
        'Since we want the tab to show same as others we create a new tab.
        Dim browserpage As New TabPage()
        'Make the new browser the current one.
        wb = browser
        'Now mess around
        browser.Navigate(Application.StartupPath & "\tab.htm")
        'Dock the browser to the tab
        browser.Dock = DockStyle.Fill
        'Give a text so the developer knows what tab thier on
        browserpage.Text = "Untitled"
        'Add the browser into the tab
        browserpage.Controls.Add(browser)
        'Add the tab
        TabControl1.TabPages.Add(browserpage)
        'Make sure you go to the new tab page
        TabControl1.SelectedTab = browserpage
        'Remember number of tabs
        i += 1
    End Sub
End Class
