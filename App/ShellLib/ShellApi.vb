Namespace Launchers
  Public Class ShellApi
    ''' <summary>The shell's STRRET: the name that IShellFolder.GetDisplayNameOf hands back.</summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Size:=272)>
    Public Structure STRRET
      Public uType As UInteger
      Public pOleStr As IntPtr
    End Structure
  End Class
End Namespace
