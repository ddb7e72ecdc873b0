Imports System.IO
Imports System.Net

Public Class frmDownload

    Public DLURL As String
    Dim WithEvents wc As WebClient

    Private Sub frmDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtURL.Text = DLURL
        ' The file is offered in the Downloads folder when there is one, else in Documents, under
        ' the last part of the address.
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
        If Not Directory.Exists(folder) Then
            folder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        Dim name As String = Path.GetFileName(New Uri(DLURL).LocalPath)
        If name = "" Then name = "download"
        txtSaveTo.Text = Path.Combine(folder, name)
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(txtSaveTo.Text)
        SaveFileDialog1.FileName = Path.GetFileName(txtSaveTo.Text)
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            txtSaveTo.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' WebClient goes through the default proxy, so the http_proxy environment variable applies.
    ''' Its events come back on this form's thread.
    ''' </summary>
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        btnDownload.Enabled = False
        btnBrowse.Enabled = False
        wc = New WebClient
        Try
            wc.DownloadFileAsync(New Uri(DLURL), txtSaveTo.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            btnDownload.Enabled = True
            btnBrowse.Enabled = True
        End Try
    End Sub

    Private Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        prgDownload.Value = e.ProgressPercentage
    End Sub

    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        ' Cancelled only when the window was closed during the download.
        If e.Cancelled Then Exit Sub
        If e.Error Is Nothing Then
            prgDownload.Value = 100
            MsgBox("Download complete: " & txtSaveTo.Text, MsgBoxStyle.Information)
        Else
            ' The file was already created; a failed download leaves it empty.
            File.Delete(txtSaveTo.Text)
            MsgBox("The download failed: " & e.Error.Message, MsgBoxStyle.Exclamation)
        End If
        Me.Close()
    End Sub

    Private Sub frmDownload_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If wc IsNot Nothing AndAlso wc.IsBusy Then wc.CancelAsync()
    End Sub
End Class
