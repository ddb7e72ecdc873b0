''' <summary>
''' Lists the plain-text cookie files in the current user's Cookies folder as tree nodes, shows a
''' file's text when its node is left-clicked, and deletes one or all of those files. Each node's
''' Tag holds the file's full path, which the viewer and the single-delete routine read back.
''' Selecting a node stores it in SelNode and enables the second toolbar button, so single deletion
''' acts on the last selected node.
''' </summary>
Public Class frmCookies

    Private Sub frmCookies_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim dirInfo As System.IO.FileInfo
        Dim strIndex As String
        Dim cookiesDir As String = Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)
        Dim cookieFiles As String() = System.IO.Directory.GetFiles(cookiesDir)
        For Each strIndex In cookieFiles
            ' Only names ending in ".txt" are listed; the check is case-sensitive, so ".TXT" files
            ' are skipped.
            If strIndex.EndsWith(".txt") = True Then
                dirInfo = New System.IO.FileInfo(strIndex)
                Dim trNode As New TreeNode()
                trNode.Text = dirInfo.Name
                ' The full path kept here is what ViewCookie loads and DeleteSelectedCookie
                ' deletes.
                trNode.Tag = strIndex
                trNode.ImageIndex = 0
                trNode.SelectedImageIndex = 0
                tvCookies.Nodes.Add(trNode)
            End If
        Next
    End Sub
    
#Region "View Cookie"
    Private Sub ViewCookie(name As TreeNode)
        Try
            rtbView.LoadFile(name.Tag, RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            MsgBox("Error", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub tvCookies_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvCookies.NodeMouseClick
        ' Any other button only selects the node, which through AfterSelect enables single
        ' deletion without loading the file.
        If e.Button = MouseButtons.Left Then
            ViewCookie(e.Node)
        Else
            tvCookies.SelectedNode = e.Node
        End If
    End Sub

    Dim SelNode As TreeNode

    Private Sub tvCookies_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvCookies.AfterSelect
        SelNode = e.Node
        ToolStripButton2.Enabled = True
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Select Case MessageBox.Show("Are You Sure You want To Delete Cookies", "Delete All Cookies", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Case Windows.Forms.DialogResult.Yes
                Try
                    Dim cookiesDir As String = Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies)
                    ' Only ".txt" files are deleted, matching what the load step listed; the first
                    ' failing delete ends the loop, its exception is ignored, and the tree is then
                    ' left uncleared.
                    For Each f As String In System.IO.Directory.GetFiles(cookiesDir)
                        If f.EndsWith(".txt") Then
                            System.IO.File.Delete(f)
                        End If
                    Next
                    tvCookies.Nodes.Clear()
                Catch ex As Exception
                End Try
        End Select
    End Sub
#End Region

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        DeleteSelectedCookie()
    End Sub

    Private Sub DeleteSelectedCookie()
        Try
            If Not IsNothing(SelNode) Then
                Select Case MessageBox.Show("Are You Sure That You want to Delete Cookie" & CStr(tvCookies.SelectedNode.Text) & "?", _
                                            "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    Case Windows.Forms.DialogResult.Yes
                        ' The node is removed from the tree only after its file is deleted; if the
                        ' delete throws, the node stays and the error is ignored.
                        System.IO.File.Delete(SelNode.Tag)
                        tvCookies.SelectedNode.Remove()
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
