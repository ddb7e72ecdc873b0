' Drives the browser form's tabs, navigation, search box and edit menus. The shared field wb holds
' the browser that Back, Forward, search and the site link act on. Adding a tab creates an
' exBrowser, makes it wb and selects its page. Searching picks a query URL by the engine name in
' My.Settings.Search, appends the escaped search text, then restores the "Search Bar" prompt,
' which a click on the box clears.
Imports System.Environment
Imports System.Net.NetworkInformation

Partial Public Class frmPrivite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values match the OLE command-target constants of the same names: one command ID followed by
    ''' the four execution options.
    ''' </summary>
    Private Enum ExecOpt As Integer
        OLECMDID_OPTICAL_ZOOM = 63
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Private Enum Exec As Integer
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum

    Private Sub AddTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTabToolStripMenuItem.Click
        ' The new browser becomes wb before it navigates, so later Back, Forward and search clicks
        ' act on this tab rather than the previous one.
        Dim newBrowser As New exBrowser
        Dim newPage As New TabPage
        wb = newBrowser
        ' Loads tab.htm from the application's startup folder as the new tab's first page.
        newBrowser.Navigate(Application.StartupPath + "\" + "tab.htm")
        newBrowser.Dock = DockStyle.Fill
        newPage.Text = "Untitled"
        newPage.Controls.Add(newBrowser)
        TabControl1.TabPages.Add(newPage)
        TabControl1.SelectedTab = newPage
        ' Counts tabs added through this handler.
        i = i + 1
    End Sub

    Private Sub BackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem1.Click
        wb.GoBack()
    End Sub

    Private Sub ForwardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem1.Click
        wb.GoForward()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' Each engine name is tested separately against the exact setting string; if none matches,
        ' nothing navigates but the box is still reset below. EscapeDataString percent-encodes the
        ' typed text, so "a b&c" becomes "a%20b%26c" and cannot break the query string.
        If My.Settings.Search = "Google" Then
            wb.Navigate("http://www.google.com/search?sourceid=navclient&ie=UTF-8&rlz=1T4SUNA_enUS296US296&q=" + Uri.EscapeDataString(TextBox1.Text))
        End If
        If My.Settings.Search = "You Tube" Then
            wb.Navigate("http://www.youtube.com/results?search_query=" + Uri.EscapeDataString(TextBox1.Text) + "&search_type=&aq=-1&oq=")
        End If
        If My.Settings.Search = "Yahoo!" Then
            wb.Navigate("http://search.yahoo.com/search?p=" + Uri.EscapeDataString(TextBox1.Text) + "&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8&fp_ip=IN&vc=")
        End If
        If My.Settings.Search = "Wikipedia" Then
            wb.Navigate("http://en.wikipedia.org/w/index.php?title=Special%3ASearch&search=" + Uri.EscapeDataString(TextBox1.Text))
        End If
        If My.Settings.Search = "Bing" Then
            wb.Navigate("http://www.bing.com/search?q=" + Uri.EscapeDataString(TextBox1.Text) + "&go=&form=QBLH&filt=all&qs=n&sk=")
        End If
        If My.Settings.Search = "Ask" Then
            wb.Navigate("http://www.ask.com/web?q=" + Uri.EscapeDataString(TextBox1.Text) + "&search=&qsrc=0&o=0&l=dir")
        End If
        ' Restores the prompt text that TextBox1_Click recognises and clears.
        TextBox1.Text = "Search Bar"
    End Sub

    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' Clears the prompt; text already typed stays.
        If TextBox1.Text = "Search Bar" Then TextBox1.Text = ""
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' These three handlers send the edit menu's clipboard commands to the address bar; the
        ' next three do the same for the search box.
        AddressBar.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem2.Click
        AddressBar.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem2.Click
        AddressBar.Paste()
    End Sub

    Private Sub CutToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem2.Click
        TextBox1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem3.Click
        TextBox1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem3.Click
        TextBox1.Paste()
    End Sub

    Private Sub LanviraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanviraToolStripMenuItem.Click
        wb.Navigate("http://www.sample-programs.example")
    End Sub

    Private Sub AboutPritaZaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutPritaZaToolStripMenuItem.Click
        ' Shows the splash form modally with this form as owner; the splash form's own button
        ' closes it.
        SplashScreen1.ShowDialog(Me)
    End Sub

    Private Sub OpenPrivateBrowsingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPrivateBrowsingToolStripMenuItem.Click
        ' Opens the other form modally, so this form waits until it closes.
        mainsure.ShowDialog()
    End Sub
End Class
