''' <summary>What the program lists can start, and the icons of the programs they name.</summary>
Public Class Launching
    Public Interface LaunchItemBase
        ReadOnly Property Name As String
        ReadOnly Property Description As String
        Sub Launch()
    End Interface

    Public Interface ILaunchItem
        ReadOnly Property Description As String
        ReadOnly Property Icon As Icon
    End Interface

    Public Enum IconSize
        Small
        Large
    End Enum

    ''' <summary>The icon of a file, at the size asked for; Nothing where it has none.</summary>
    Public Shared Function ExtractIcon(ByVal path As String, ByVal size As IconSize, ByVal fallback As Icon) As Icon
        Try
            Dim found As Icon = Icon.ExtractAssociatedIcon(path)
            If found Is Nothing Then Return fallback
            Dim side As Integer = If(size = IconSize.Small, 16, 32)
            Return New Icon(found, side, side)
        Catch ex As Exception
            Return fallback
        End Try
    End Function
End Class
