''' <summary>A dialog with a button panel at its foot, over a separating line.</summary>
Public Class BaseForm
    Inherits Form

    Protected panel As New Panel() With {.Dock = DockStyle.Bottom}
    Protected line As New Label() With {.Dock = DockStyle.Bottom, .BorderStyle = BorderStyle.Fixed3D, .Height = 2}

    Public Sub New()
        Controls.Add(line)
        Controls.Add(panel)
    End Sub
End Class
