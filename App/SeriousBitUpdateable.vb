''' <summary>
''' Assembly-level attribute that cannot be inherited and is hidden from COM. It records a folder
''' string, an integer protos value and a no-subfolders flag passed to its constructor. Each value
''' is stored once and exposed through a read-only property of the matching name.
''' </summary>
<System.AttributeUsage(System.AttributeTargets.Assembly), System.Runtime.InteropServices.ComVisible(False)> _
Public NotInheritable Class SeriousBitUpdateable
    Inherits System.Attribute

    Private _folder As String
    Private _noSubFolders As Boolean
    Private _protos As Integer

    Public Sub New(ByVal folder As String, ByVal protos As Integer, ByVal noSubFolders As Boolean)
        _folder = folder
        _protos = protos
        _noSubFolders = noSubFolders
    End Sub

    Public ReadOnly Property Folder() As String
        Get
            Return _folder
        End Get
    End Property

    Public ReadOnly Property NoSubFolders() As Boolean
        Get
            Return _noSubFolders
        End Get
    End Property
    Public ReadOnly Property protos() As Integer
        Get
            Return _protos
        End Get
    End Property
End Class
