Partial Class SplashForm
    Inherits BaseForm

    Private picheader As System.Windows.Forms.PictureBox
    Private lblheader As DevExpress.XtraEditors.LabelControl
    Private butclose As DevExpress.XtraEditors.SimpleButton
    Private butrate As DevExpress.XtraEditors.SimpleButton
    Private timer As System.Windows.Forms.Timer
    Private lblmsg As System.Windows.Forms.Label

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If ((disposing) AndAlso (Not (components) Is Nothing)) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashForm))
        Me.picheader = New System.Windows.Forms.PictureBox()
        Me.lblheader = New DevExpress.XtraEditors.LabelControl()
        Me.butclose = New DevExpress.XtraEditors.SimpleButton()
        Me.butrate = New DevExpress.XtraEditors.SimpleButton()
        Me.timer = New System.Windows.Forms.Timer(Me.components)
        Me.lblmsg = New System.Windows.Forms.Label()
        Me.panel.SuspendLayout()
        CType(Me.picheader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'line
        '
        Me.line.Size = New System.Drawing.Size(494, 1)
        Me.line.Text = "line5"
        '
        'panel
        '
        Me.panel.Controls.Add(Me.lblmsg)
        Me.panel.Controls.Add(Me.butrate)
        Me.panel.Controls.Add(Me.butclose)
        Me.panel.Size = New System.Drawing.Size(494, 83)
        '
        'picheader
        '
        Me.picheader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picheader.Image = CType(resources.GetObject("picheader.Image"), System.Drawing.Image)
        Me.picheader.Location = New System.Drawing.Point(0, 0)
        Me.picheader.Name = "picheader"
        Me.picheader.Size = New System.Drawing.Size(494, 83)
        Me.picheader.TabIndex = 0
        Me.picheader.TabStop = False
        '
        'lblheader
        '
        Me.lblheader.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblheader.Appearance.Options.UseBackColor = True
        Me.lblheader.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblheader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblheader.LineColor = System.Drawing.Color.Transparent
        Me.lblheader.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblheader.Location = New System.Drawing.Point(12, 45)
        Me.lblheader.LookAndFeel.SkinName = "Black"
        Me.lblheader.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblheader.Name = "lblheader"
        Me.lblheader.Size = New System.Drawing.Size(228, 39)
        Me.lblheader.TabIndex = 1
        Me.lblheader.Text = "Please consider rating Firefox on the Mozilla Addons website!"
        '
        'butclose
        '
        Me.butclose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butclose.Location = New System.Drawing.Point(118, 47)
        Me.butclose.LookAndFeel.SkinName = "Black"
        Me.butclose.LookAndFeel.UseDefaultLookAndFeel = False
        Me.butclose.Name = "butclose"
        Me.butclose.Size = New System.Drawing.Size(131, 27)
        Me.butclose.TabIndex = 1
        Me.butclose.Text = "No, thanks!"
        AddHandler Me.butclose.Click, AddressOf Me.butclose_Click
        '
        'butrate
        '
        Me.butrate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butrate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butrate.Enabled = False
        Me.butrate.Location = New System.Drawing.Point(255, 47)
        Me.butrate.LookAndFeel.SkinName = "Black"
        Me.butrate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.butrate.Name = "butrate"
        Me.butrate.Size = New System.Drawing.Size(131, 27)
        Me.butrate.TabIndex = 2
        Me.butrate.Text = "Rate Now"
        AddHandler Me.butrate.Click, AddressOf Me.butvisit_Click
        '
        'timer
        '
        Me.timer.Interval = 1000
        AddHandler Me.timer.Tick, AddressOf Me.InternalTicker
        '
        'lblmsg
        '
        Me.lblmsg.Location = New System.Drawing.Point(3, 0)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(488, 42)
        Me.lblmsg.TabIndex = 3
        Me.lblmsg.Text = "Please consider rating Firefox on the Mozilla Addons website!"
        Me.lblmsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplashForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 83)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblheader)
        Me.Controls.Add(Me.picheader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NotifierForm"
        Me.Text = "Please rate us!"
        Me.Controls.SetChildIndex(Me.picheader, 0)
        Me.Controls.SetChildIndex(Me.lblheader, 0)
        Me.Controls.SetChildIndex(Me.panel, 0)
        Me.Controls.SetChildIndex(Me.line, 0)
        Me.panel.ResumeLayout(False)
        CType(Me.picheader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
