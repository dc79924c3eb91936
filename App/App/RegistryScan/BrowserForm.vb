' Sets wb's Url, built from ScanStrings prefix, AppInfo.UrlParameter and ScanStrings suffix.
Namespace App.RegistryScan

Partial Public Class BrowserForm

    Public Sub New()
        Me.InitializeComponent()
        wb.Url = New System.Uri(ScanStrings.UrlPrefix() & AppInfo.UrlParameter & ScanStrings.UrlSuffix())
    End Sub

End Class
End Namespace
