' Stand-in for user32's ExitWindowsEx: it records the action asked for and never acts on the machine.
Public Class NativeMethods
    Public Shared ReadOnly Requested As New List(Of Integer)

    Public Shared Function ExitWindowsEx(ByVal flags As Integer, ByVal reason As Integer) As Boolean
        Requested.Add(flags)
        ErrorLogger.c("ExitWindowsEx " & CType(flags, PowerManager.ExitAction).ToString())
        Return True
    End Function
End Class
