Namespace EnhanceMyVista.UIComponents.TweakComponents.DailyTools.Base
    Partial Public Class UnselectedItems
        ''' <summary>At exit: keeps the list for the next start and lets go of it.</summary>
        Public Shared Sub Clear()
            Save()
            _instance = Nothing
        End Sub
    End Class
End Namespace
