''' <summary>
''' Lets the user edit preferences kept in My.Settings. Each time the dialog becomes visible, its
''' controls are refilled from the settings. OK copies them back, saves and closes, while Cancel
''' only closes, so discarded edits are replaced on the next showing.
''' </summary>
Public Class frmOptions

    ' The default instance is hidden, not disposed, when the dialog closes, so Load runs only
    ' once. The controls are filled each time the form becomes visible instead.
    Private Sub frmOptions_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            txtHomepage.Text = My.Settings.Homepage
            cboSearch.SelectedItem = My.Settings.Search
            ' Update holds 1 when checked and 2 otherwise; any other stored value, such as 0,
            ' shows as unchecked.
            chkUpdate.Checked = (My.Settings.Update = 1)
            chkNoWarn.Checked = Not My.Settings.Warn
            chkShowTitle.Checked = My.Settings.ShowDocumentTitleOnSystemTrayIcon
            chkSuggest.Checked = My.Settings.suggest
            chkUseDLManager.Checked = My.Settings.UseDLManager
            txtFilesToDL.Lines = My.Settings.FilesTODL.Cast(Of String)().ToArray()
            chkPopUp.Checked = My.Settings.PopUp
            txtBlockedSites.Lines = My.Settings.BlockedSites.Cast(Of String)().ToArray()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.Homepage = txtHomepage.Text
        ' The typed text is saved, and a search runs only if it exactly matches one of the engine
        ' names the search handler checks.
        My.Settings.Search = cboSearch.Text
        If chkUpdate.Checked Then
            My.Settings.Update = 1
        Else
            My.Settings.Update = 2
        End If
        My.Settings.Warn = Not chkNoWarn.Checked
        My.Settings.ShowDocumentTitleOnSystemTrayIcon = chkShowTitle.Checked
        My.Settings.suggest = chkSuggest.Checked
        My.Settings.UseDLManager = chkUseDLManager.Checked
        My.Settings.PopUp = chkPopUp.Checked
        ' Blank lines are left out: an empty ending would match every address.
        My.Settings.FilesTODL.Clear()
        For Each s As String In txtFilesToDL.Lines
            ' Trimming stores " .zip " as ".zip", which the download handler matches
            ' case-sensitively against URL endings.
            If s.Trim <> "" Then My.Settings.FilesTODL.Add(s.Trim)
        Next
        My.Settings.BlockedSites.Clear()
        For Each s As String In txtBlockedSites.Lines
            If s.Trim <> "" Then My.Settings.BlockedSites.Add(s.Trim)
        Next
        ' Without Save, the changes would last only for this session.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
