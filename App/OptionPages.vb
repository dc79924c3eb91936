''' <summary>
''' The panels of TweakBuilder (declared in Tweaks.vb) that hold the option pages: each docks its
''' pages one under the other and shows them each time the panel is shown.
''' </summary>
Friend Module OptionPages
    Public Sub Dock(ByVal node As TweakNode, ByVal ParamArray pages As Control())
        node.AutoSize = False
        node.Height = pages.Sum(Function(page) page.Height)
        For Each page As Control In pages.Reverse()
            page.Dock = DockStyle.Top
            node.Controls.Add(page)
        Next
    End Sub
End Module

''' <summary>The registry scan and the registry hijack scan.</summary>
Partial Public Class RegistryOptionTweak
    Public Sub New()
        OptionPages.Dock(Me, New App.RegistryScan.RegistryScanner(), New App.RegistryScan.RegistryHijackScanner())
    End Sub
End Class

''' <summary>The files of the temporary and internet cache folders.</summary>
Partial Public Class BrowserOptionTweak
    Private ReadOnly _page As New CachePanel()

    Public Sub New()
        OptionPages.Dock(Me, _page)
    End Sub

    Public Overrides Sub Initialize()
        _page.Initialize()
    End Sub
End Class

''' <summary>Common Problems: the seven fixes and the icons.</summary>
Partial Public Class MiscOptionTweak
    Private ReadOnly _page As New SettingsPage()

    Public Sub New()
        OptionPages.Dock(Me, _page)
    End Sub

    Public Overrides Sub Initialize()
        _page.Initialize()
    End Sub
End Class
