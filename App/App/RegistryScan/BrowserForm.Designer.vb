Namespace App.RegistryScan

Partial Public Class BrowserForm
    Inherits BaseForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.PanelForClientControls.SuspendLayout()
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedConfigButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        Me.PanelUnderHeaderControls.Size = New System.Drawing.Size(608, 18)
        Me.PanelUnderHeaderControls.Text = ScanStrings.BrowserTitle()
        Me.PanelForClientControls.Controls.Add(Me.wb)
        Me.PanelForClientControls.Size = New System.Drawing.Size(608, 425)
        Me.CloseButton.Location = New System.Drawing.Point(587, 0)
        Me.AdvancedConfigButton.Location = New System.Drawing.Point(569, 0)
        Me.AdvancedConfigButton.Visible = False

        Me.wb.Anchor = (System.Windows.Forms.AnchorStyles.Top Or _
            System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.wb.Location = New System.Drawing.Point(3, 20)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = ScanStrings.BrowserName()
        Me.wb.ScrollBarsEnabled = False
        Me.wb.Size = New System.Drawing.Size(600, 400)
        Me.wb.TabIndex = 0

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        MyBase.SetClientSize(New System.Drawing.Size(608, 425))
        Me.Name = ScanStrings.FormName()
        Me.Text = ScanStrings.BrowserTitle()
        Me.PanelForClientControls.ResumeLayout(False)
        CType(Me.CloseButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedConfigButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents wb As System.Windows.Forms.WebBrowser

End Class
End Namespace
