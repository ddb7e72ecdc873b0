''' <summary>
''' Asks the user to confirm: Yes shows frmPrivite and closes this dialog, No only closes it.
''' </summary>
Public Class privitesure

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        frmPrivite.Show()
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub
End Class
