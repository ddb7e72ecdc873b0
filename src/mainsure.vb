Public Class mainsure

    ''' <summary>
    ''' Mono drops a Close of another window while this dialog is modal, so the switch is queued
    ''' on frmMain and runs once the dialog has gone.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.Close()
        frmMain.BeginInvoke(New MethodInvoker(AddressOf BackToMain))
    End Sub

    Private Sub BackToMain()
        frmMain.Show()
        frmMain.Activate()
        frmPrivite.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub
End Class
