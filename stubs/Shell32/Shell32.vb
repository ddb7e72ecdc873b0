' Stand-in for the Windows shell's automation library (Shell32), which is not to be had here.
' It holds only the members that frmHistory calls, so that the program builds; there is no
' shell behind it.
Namespace Global.Shell32
    Public Interface Shell
        Function [NameSpace](ByVal vDir As Object) As Folder
    End Interface

    Public Interface Folder
        Function Items() As IEnumerable
        Function GetDetailsOf(ByVal vItem As Object, ByVal iColumn As Integer) As String
    End Interface

    Public Interface FolderItem
        ReadOnly Property Name() As String
        ReadOnly Property GetFolder() As Object
    End Interface

    Public Enum ShellSpecialFolderConstants
        ssfHISTORY = 34
    End Enum
End Namespace
