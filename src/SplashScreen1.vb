''' <summary>
''' Small about dialog: clicking its link passes a web address to Process.Start, which opens it with
''' the system's default handler, and its button closes the form.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.sample-programs.example")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
