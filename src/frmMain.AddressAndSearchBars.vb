' Handles frmMain's browser navigation, search bar and clipboard menus, and opens the splash and
' private-browsing dialogs. The search handler reads the provider name stored in
' My.Settings.Search and sends wb to that provider's query URL with TextBox1's text. It then puts
' the "Search Bar" placeholder back, and TextBox1_Click clears that placeholder when the box is
' clicked. Two sets of Cut, Copy and Paste items share the clipboard but act on different boxes,
' told apart only by the number in each item's name.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The search box; its text is the literal "Search Bar" when it holds no query.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents AddressBar As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Names and values follow the OLE command constants (OLECMDID, OLECMDEXECOPT); the optical
    ''' zoom ID appears in both enums.
    ''' </summary>
    Private Enum Exec
        OLECMDID_OPTICAL_ZOOM = 63    ' (0x3F)
    End Enum

    Private Enum ExecOpt
        OLECMDID_OPTICAL_ZOOM = 63    ' (0x3F)
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Private Sub BackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem1.Click
        ' With no history the browser control stays on the current page.
        wb.GoBack()
    End Sub

    Private Sub ForwardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardToolStripMenuItem1.Click
        wb.GoForward()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' The typed text is escaped for each provider's query string, so &, #, + and % stay in it.
        If My.Settings.Search = "Google" Then ' Search with Google
            ' The provider names are compared exactly, so a setting with different case or spacing
            ' matches no branch. EscapeDataString turns "a&b" into "a%26b".
            wb.Navigate("http://www.google.com/search?sourceid=navclient&ie=UTF-8&rlz=1T4SUNA_enUS296US296&q=" & Uri.EscapeDataString(TextBox1.Text))
        End If
        If My.Settings.Search = "You Tube" Then ' Search with YouTube
            wb.Navigate("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(TextBox1.Text) & "&search_type=&aq=-1&oq=")
        End If
        If My.Settings.Search = "Yahoo!" Then ' Search with Yahoo!
            wb.Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(TextBox1.Text) & "&fr=yfp-t-501&toggle=1&cop=mss&ei=UTF-8&fp_ip=IN&vc=")
        End If
        If My.Settings.Search = "Wikipedia" Then ' Search with Wikipedia
            wb.Navigate("http://en.wikipedia.org/w/index.php?title=Special%3ASearch&search=" & Uri.EscapeDataString(TextBox1.Text))
        End If
        If My.Settings.Search = "Bing" Then ' Search with Bing
            wb.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(TextBox1.Text) & "&go=&form=QBLH&filt=all&qs=n&sk=")
        End If
        If My.Settings.Search = "Ask" Then ' Search with Ask
            wb.Navigate("http://www.ask.com/web?q=" & Uri.EscapeDataString(TextBox1.Text) & "&search=&qsrc=0&o=0&l=dir")
        End If
        ' The reset runs even when no provider matched, so the typed query is lost without any
        ' navigation.
        TextBox1.Text = "Search Bar"
    End Sub

    ''' <summary>
    ''' Clears the placeholder; a click into a half-typed query keeps it.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        ' The text must equal the string set by the search handler character for character, or the
        ' placeholder stays in the box.
        If TextBox1.Text = "Search Bar" Then TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' The numbered menu items split by target. CutToolStripMenuItem1, CopyToolStripMenuItem2 and
    ''' PasteToolStripMenuItem2 act on AddressBar, and the next three act on TextBox1.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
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
        ' A fixed start address, not read from settings.
        wb.Navigate("http://www.browser-home.example")
    End Sub

    Private Sub AboutPritaZaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutPritaZaToolStripMenuItem.Click
        ' Shown modally with the main form as owner, so the main form is blocked until it closes.
        SplashScreen1.ShowDialog(Me)

    End Sub

    Private Sub OpenPrivateBrowsingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPrivateBrowsingToolStripMenuItem.Click
        ' Modal too, but with no owner passed.
        privitesure.ShowDialog()
    End Sub

End Class
