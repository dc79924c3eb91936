' Stand-in for the native disk engine's NTFS setting commands (Windows only): each is recorded and logged, and never acts on a disk.
Public Class ToolCommands
    Public Shared ReadOnly Requested As New List(Of String)

    Public Shared Sub NTFSLongFiles()
        Run(NameOf(NTFSLongFiles))
    End Sub

    Public Shared Sub NTFSAlternateStreams()
        Run(NameOf(NTFSAlternateStreams))
    End Sub

    Public Shared Sub MFTZonePerc()
        Run(NameOf(MFTZonePerc))
    End Sub

    Private Shared Sub Run(ByVal command As String)
        Requested.Add(command)
        ErrorLogger.WriteLog("ToolCommands " & command)
    End Sub
End Class
