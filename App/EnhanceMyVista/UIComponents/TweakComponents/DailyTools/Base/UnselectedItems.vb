' Keeps a table, per type and item name, of true or false flags, stored as text in one file under
' the saved-objects folder. The Instance property loads that file once and falls back to an empty
' object if loading throws. IsIgnored reads the table, and Save writes the current instance back
' to the same file.
Imports System.IO
Imports SeriousBit

Namespace EnhanceMyVista.UIComponents.TweakComponents.DailyTools.Base
    <Serializable()> _
    Public Class UnselectedItems
        Private Shared _instance As UnselectedItems
#Region " Initialization "
        ''' <summary>
        ''' The outer key is a Type and the inner key an item name. The Boolean is the answer
        ''' IsIgnored returns.
        ''' </summary>
        Private items As New Dictionary(Of Type, Dictionary(Of String, Boolean))
        Public Shared ReadOnly Property Instance() As UnselectedItems
            Get
                ' On success Load sets _instance itself, so a fresh empty instance is created here
                ' only when Load fails.
                If _instance Is Nothing Then
                    If Not UnselectedItems.Load() Then
                        _instance = New UnselectedItems
                    End If
                End If
                Return _instance
            End Get
        End Property
#End Region
        Public Function IsIgnored(ByVal t As Type, ByVal itemName As String) As Boolean
            If items.ContainsKey(t) Then
                Dim itemCol As Dictionary(Of String, Boolean) = items(t)
                If itemCol.ContainsKey(itemName) Then
                    Return itemCol(itemName)
                End If
            End If
            ' Unknown types or names count as not ignored, so an empty table gives False for every
            ' query.
            Return False
        End Function
#Region " Loading and saving "
        Private Shared Function Load() As Boolean
            Try
                ' Any exception here, including a missing file, is reported and turns into a False
                ' return.
                Using tw As New StreamReader(Str.Folders.SavedObjects & "#1")
                    Dim text As String = tw.ReadToEnd()
                    _instance = CType(Which.FromString(text), UnselectedItems)
                End Using
                Return True
            Catch ex As Exception
                report.CriticalError(ex)
                Return False
            End Try
        End Function
        Public Shared Sub Save()
            Try
                ' Nothing is written if Instance was never read, so the existing file then stays
                ' as it is.
                If _instance IsNot Nothing Then
                    ' The False argument makes the writer overwrite the file rather than append to
                    ' it.
                    Using tw As New StreamWriter(Str.Folders.SavedObjects & "#1", False)
                        tw.Write(Which.ToString(_instance))
                    End Using
                End If
            Catch ex As Exception
                report.CriticalError(ex)
            End Try
        End Sub
#End Region
    End Class
End Namespace
