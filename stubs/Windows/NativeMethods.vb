' Stand-in for user32's ExitWindowsEx: it logs the action asked for and never acts on the machine.
Public Class NativeMethods
    Public Shared Function ExitWindowsEx(ByVal flags As Integer, ByVal reason As Integer) As Boolean
        ErrorLogger.WriteLog("ExitWindowsEx " & CType(flags, PowerManager.ExitAction).ToString())
        Return True
    End Function
End Class
