''' <summary>
''' BrowserForm's part of the dialog base: a header strip with the title and the caption buttons
''' (close, advanced settings), and the area under it for the form's own controls. They are made
''' when a form first uses them, so the splash, which does not, stays as it is.
''' </summary>
Partial Public Class BaseForm
    Private _header, _client As Panel
    Private _close, _advanced As PictureBox

    Protected ReadOnly Property PanelUnderHeaderControls As Panel
        Get
            If _header Is Nothing Then
                _header = New Panel() With {.Dock = DockStyle.Top, .Height = 18}
                Controls.Add(_header)
            End If
            Return _header
        End Get
    End Property

    Protected ReadOnly Property PanelForClientControls As Panel
        Get
            If _client Is Nothing Then
                _client = New Panel() With {.Dock = DockStyle.Fill}
                Controls.Add(_client)
                _client.BringToFront()
            End If
            Return _client
        End Get
    End Property

    Protected ReadOnly Property CloseButton As PictureBox
        Get
            If _close Is Nothing Then
                _close = New PictureBox() With {.Size = New Size(18, 18), .Image = ImageLoader.Load("Close")}
                AddHandler _close.Click, Sub() Close()
                PanelUnderHeaderControls.Controls.Add(_close)
            End If
            Return _close
        End Get
    End Property

    Protected ReadOnly Property AdvancedConfigButton As PictureBox
        Get
            If _advanced Is Nothing Then
                _advanced = New PictureBox() With {.Size = New Size(18, 18), .Image = ImageLoader.Load("AdvancedConfig")}
                PanelUnderHeaderControls.Controls.Add(_advanced)
            End If
            Return _advanced
        End Get
    End Property

    Protected Sub SetClientSize(ByVal size As Size)
        ClientSize = size
    End Sub
End Class

''' <summary>What the program puts into the address of BrowserForm's page: nothing.</summary>
Public Class AppInfo
    Public Shared ReadOnly UrlParameter As String = String.Empty
End Class

Namespace u
    ''' <summary>
    ''' The dialog base of DetailsForm: a caption line with its icon and four caption buttons over the
    ''' form's own controls. The buttons hold their place and do nothing.
    ''' </summary>
    Public Class BaseForm
        Inherits Form

        Protected CaptionLabel As New Label() With {.Location = New Point(0, 0), .Height = 18}
        Protected IconPanel As New Panel() With {.Dock = DockStyle.Left, .Width = 30}
        Protected CaptionButton1, CaptionButton2, CaptionButton3, CaptionButton4 As PictureBox

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            CaptionButton1 = CaptionButton()
            CaptionButton2 = CaptionButton()
            CaptionButton3 = CaptionButton()
            CaptionButton4 = CaptionButton()
            Controls.Add(IconPanel)
            Controls.Add(CaptionLabel)
        End Sub

        Private Function CaptionButton() As PictureBox
            Dim button As New PictureBox() With {.Size = New Size(18, 18), .Image = ImageLoader.Load("CaptionButton")}
            Controls.Add(button)
            Return button
        End Function

        Protected Sub SetFormSize(ByVal size As Size)
            ClientSize = size
        End Sub
    End Class
End Namespace
