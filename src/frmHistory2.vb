Public Class frmHistory2

    Private Sub frmHistory2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstHistory.Items.Clear()
        For Each s As String In My.Settings.history_Menu2
            lstHistory.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' The owner is either browser window; both have a Public wb field, reached late-bound.
    ''' </summary>
    Private Sub lstHistory_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstHistory.DoubleClick
        If lstHistory.SelectedIndex = -1 Then Exit Sub
        Dim o As Object = Owner
        o.wb.Navigate(CStr(lstHistory.SelectedItem))
    End Sub
End Class
