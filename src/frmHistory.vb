' Lists the entries of the shell's History folder in a list box and lets the user open them or
' clear history. Each fill creates a COM shell object from a fixed CLSID and walks the History
' special folder three levels deep, reading detail columns 0, 1 and 2 of each entry. Load shows
' column 1, and each radio button's handler refills the list with one column. A double-click
' passes the selected text to frmMain.wb.Navigate.
Imports Shell32


Public Class frmHistory

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Runs the ClearMyTracksByProcess entry of InetCpl.cpl through rundll32 with argument 1 in
        ' its own process; nothing waits for it, so the list is emptied at once.
        Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 1")
        ListBox1.Items.Clear()
    End Sub

    Private Sub frmHistory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Load clears the list again on the next open, so no entry carries over either way.
        ListBox1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Always lists column 1, the address, which matches RadioButton1 (URL) being checked by
    ''' default in the designer.
    ''' Keep the two in step if either changes.
    ''' </summary>
    Private Sub frmHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        Dim c As New Guid("13709620-C279-11CE-A49E-444553540000")
        Dim shl As Shell32.Shell
        ' The CLSID is resolved to a COM type, instantiated and cast to Shell32.Shell; every
        ' handler that fills the list repeats these steps.
        shl = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(c)), Shell32.Shell)
        Dim hf As Folder
        hf = shl.NameSpace(ShellSpecialFolderConstants.ssfHISTORY)
        ' Each top-level item is opened as a folder, each child not named Computer is opened
        ' again, and the items inside that are the entries whose columns are read.
        For Each fi As FolderItem In hf.Items
            For Each sfi As FolderItem In DirectCast(fi.GetFolder, Shell32.Folder).Items

                If Not sfi.Name = "Computer" Then
                    Dim shf As Shell32.Folder
                    shf = sfi.GetFolder
                    For Each item As FolderItem In shf.Items

                        Dim shName As String = shf.GetDetailsOf(item, 0)
                        Dim shUrl As String = shf.GetDetailsOf(item, 1)
                        Dim shDate As String = shf.GetDetailsOf(item, 2)
                        ListBox1.Items.Add(shUrl)

                    Next
                End If
            Next
        Next
        ' Only the shell object is released; the Folder and FolderItem objects obtained through it
        ' are left to the runtime.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(shl)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking; when unchecked, the list is still
    ''' cleared and the whole history walked, but the Checked test adds nothing.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ListBox1.Items.Clear()
        Dim c As New Guid("13709620-C279-11CE-A49E-444553540000")
        Dim shl As Shell32.Shell
        shl = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(c)), Shell32.Shell)
        Dim hf As Folder
        hf = shl.NameSpace(ShellSpecialFolderConstants.ssfHISTORY)
        For Each fi As FolderItem In hf.Items
            For Each sfi As FolderItem In DirectCast(fi.GetFolder, Shell32.Folder).Items

                If Not sfi.Name = "Computer" Then
                    Dim shf As Shell32.Folder
                    shf = sfi.GetFolder
                    For Each item As FolderItem In shf.Items

                        Dim shName As String = shf.GetDetailsOf(item, 0)
                        Dim shUrl As String = shf.GetDetailsOf(item, 1)
                        Dim shDate As String = shf.GetDetailsOf(item, 2)
                        If RadioButton1.Checked Then
                            ListBox1.Items.Add(shUrl)

                        End If
                    Next
                End If
            Next
        Next
        System.Runtime.InteropServices.Marshal.ReleaseComObject(shl)
    End Sub

    ''' <summary>
    ''' Same walk, adding column 0; since every radio handler clears first, the list holds only what
    ''' the last handler to run added.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ListBox1.Items.Clear()
        Dim c As New Guid("13709620-C279-11CE-A49E-444553540000")
        Dim shl As Shell32.Shell
        shl = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(c)), Shell32.Shell)
        Dim hf As Folder
        hf = shl.NameSpace(ShellSpecialFolderConstants.ssfHISTORY)
        For Each fi As FolderItem In hf.Items
            For Each sfi As FolderItem In DirectCast(fi.GetFolder, Shell32.Folder).Items

                If Not sfi.Name = "Computer" Then
                    Dim shf As Shell32.Folder
                    shf = sfi.GetFolder
                    For Each item As FolderItem In shf.Items

                        Dim shName As String = shf.GetDetailsOf(item, 0)
                        Dim shUrl As String = shf.GetDetailsOf(item, 1)
                        Dim shDate As String = shf.GetDetailsOf(item, 2)
                        If RadioButton2.Checked Then
                            ListBox1.Items.Add(shName)

                        End If
                    Next
                End If
            Next
        Next
        System.Runtime.InteropServices.Marshal.ReleaseComObject(shl)

    End Sub

    ''' <summary>
    ''' Same walk and clearing, adding column 2 of each entry when checked.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ListBox1.Items.Clear()
        Dim c As New Guid("13709620-C279-11CE-A49E-444553540000")
        Dim shl As Shell32.Shell
        shl = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(c)), Shell32.Shell)
        Dim hf As Folder
        hf = shl.NameSpace(ShellSpecialFolderConstants.ssfHISTORY)
        For Each fi As FolderItem In hf.Items
            For Each sfi As FolderItem In DirectCast(fi.GetFolder, Shell32.Folder).Items

                If Not sfi.Name = "Computer" Then
                    Dim shf As Shell32.Folder
                    shf = sfi.GetFolder
                    For Each item As FolderItem In shf.Items

                        Dim shName As String = shf.GetDetailsOf(item, 0)
                        Dim shUrl As String = shf.GetDetailsOf(item, 1)
                        Dim shDate As String = shf.GetDetailsOf(item, 2)
                        If RadioButton3.Checked Then
                            ListBox1.Items.Add(shDate)

                        End If
                    Next
                End If
            Next
        Next
        System.Runtime.InteropServices.Marshal.ReleaseComObject(shl)
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
            ' The selected item goes through unchanged, so it is an address only while column 1 is
            ' listed; names or dates from the other views reach Navigate as they are.
            frmMain.wb.Navigate(ListBox1.SelectedItem)
    End Sub
End Class
