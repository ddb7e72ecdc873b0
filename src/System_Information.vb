''' <summary>
''' Fills a text box with facts about the operating system, machine, user, processors, memory and
''' runtime when the window loads, and closes the window on OK.
''' </summary>
Public Class System_Information

    Private Sub System_Information_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Memory is shown in whole megabytes, because integer division by 1048576 drops the
        ' remainder; for example, 8589934592 bytes shows as 8192 MB.
        txtInfo.Lines = New String() { _
            "Operating system: " & My.Computer.Info.OSFullName, _
            "Version: " & My.Computer.Info.OSVersion, _
            "Platform: " & My.Computer.Info.OSPlatform, _
            "64-bit operating system: " & Environment.Is64BitOperatingSystem, _
            "Machine name: " & Environment.MachineName, _
            "User name: " & Environment.UserName, _
            "Processors: " & Environment.ProcessorCount, _
            "Total memory: " & (My.Computer.Info.TotalPhysicalMemory \ 1048576UL) & " MB", _
            "Available memory: " & (My.Computer.Info.AvailablePhysicalMemory \ 1048576UL) & " MB", _
            "Runtime version: " & Environment.Version.ToString}
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
