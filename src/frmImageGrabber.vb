' Saves the images from the page open in frmMain's browser into the folder named in txtPath, as
' numbered JPEG files. btnStart_Click goes through the document's image list and passes each src
' to GetWebImage. GetWebImage downloads the bytes with WebClient, decodes them and returns Nothing
' on any failure, so failed images are skipped. btnPath_Click fills txtPath. After the loop the
' folder is opened if it exists, and the form closes.
Imports System.Drawing.Imaging
Imports System.Drawing
Public Class frmImageGrabber


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' This needs a page already loaded in frmMain's browser, because wDoc.Images is read at
        ' once; before that there is nothing to grab.
        Dim wDoc As HtmlDocument = frmMain.wb.Document
        If wDoc Is Nothing Then Exit Sub
        pBar.Visible = True
        ' With zero images the loop does not run, and the folder is still opened.
        pBar.Maximum = wDoc.Images.Count
        For r = 0 To wDoc.Images.Count - 1
            Dim img As Image = GetWebImage(wDoc.Images(r).GetAttribute("src"))
            If Not IsNothing(img) Then
                Dim name() As String = Split(wDoc.Images(r).GetAttribute("src"), "/")
                ' The file name comes from the index r, not the src, so skipped images leave gaps
                ' (Image0, Image2). Every file is re-encoded as JPEG, whatever the source format.
                img.Save(IO.Path.Combine(txtPath.Text, "Image" & r & ".jpg"), ImageFormat.Jpeg)
                lblStatus.Text = "Saving " & name(UBound(name)).ToString & "..."
                img.Dispose()
            End If
            pBar.Value = r + 1
            ' DoEvents lets the bar and the status label repaint while the loop holds the UI
            ' thread.
            Application.DoEvents()
            img = Nothing
        Next
        If IO.Directory.Exists(txtPath.Text) Then
            Process.Start(txtPath.Text)
        End If
        Me.Close()
    End Sub
    Public Shared Function GetWebImage(ByVal ImageURL As String) As Image
        Dim imageURLE As String = Trim(ImageURL)
        Try
            If Not imageURLE.ToLower.StartsWith("http://") AndAlso Not imageURLE.ToLower.StartsWith("https://") Then
                imageURLE = "http://" & imageURLE
            End If
            Dim wc As New System.Net.WebClient
            Dim ms As New IO.MemoryStream(wc.DownloadData(imageURLE))
            ' The stream is left open, because Image.FromStream needs it for the life of the
            ' image.
            Dim img As Image = Image.FromStream(ms)
            Return img
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub btnPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPath.Click
        Dim a As New FolderBrowserDialog
        ' Cancelling keeps the folder chosen before.
        If a.ShowDialog() = DialogResult.OK Then txtPath.Text = a.SelectedPath
    End Sub
End Class
