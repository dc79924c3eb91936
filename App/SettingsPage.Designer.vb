Partial Class SettingsPage

  Inherits ItemBrowserBase(Of SetupItem)

  Private Sub InitializeComponent()

      Me.components = New System.ComponentModel.Container
      Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
      Me.Option1Check = New OptionCheckEdit
      Me.Option2Check = New OptionCheckEdit
      Me.Option3Check = New OptionCheckEdit
      Me.Option4Check = New OptionCheckEdit
      Me.Option5Check = New OptionCheckEdit
      Me.Option6Check = New OptionCheckEdit
      Me.Option7Check = New OptionCheckEdit
      Me.InstallButton1 = New LauncherButton
      Me.InstallButton2 = New LauncherButton
      Me.InstallButton3 = New LauncherButton
      Me.InstallButton4 = New LauncherButton
      Me.InstallButton5 = New LauncherButton
      Me.InstallButton6 = New LauncherButton
      Me.InstallButton7 = New LauncherButton
      Me.StatusLabel1 = New System.Windows.Forms.Label
      Me.StatusLabel2 = New System.Windows.Forms.Label
      Me.StatusLabel3 = New System.Windows.Forms.Label
      Me.StatusLabel4 = New System.Windows.Forms.Label
      Me.StatusLabel5 = New System.Windows.Forms.Label
      Me.StatusLabel6 = New System.Windows.Forms.Label
      Me.StatusLabel7 = New System.Windows.Forms.Label
      Me.ExtraButton6 = New LauncherButton
      Me.ExtraButton5 = New LauncherButton
      Me.ExtraButton4 = New LauncherButton
      Me.ExtraButton3 = New LauncherButton
      Me.ExtraButton2 = New LauncherButton
      Me.ExtraButton1 = New LauncherButton
      Me.ExtraButton7 = New LauncherButton
      Me.LeftButton = New DevExpress.XtraEditors.SimpleButton
      Me.RightButton = New DevExpress.XtraEditors.SimpleButton
      Me.ItemsListView = New ColoredListView
      Me.NameColumn = New System.Windows.Forms.ColumnHeader
      Me.PathColumn = New System.Windows.Forms.ColumnHeader
      Me.CategoryColumn = New System.Windows.Forms.ColumnHeader
      Me.StateColumn = New System.Windows.Forms.ColumnHeader
      Me.VersionColumn = New System.Windows.Forms.ColumnHeader
      Me.IconsLabel = New DevExpress.XtraEditors.LabelControl
      Me.OpenIconsCacheButton = New LauncherButton
      Me.OpenDefaultUserIconsCacheButton = New LauncherButton
      Me.IconsListView = New ColoredListView
      Me.IconsCheckColumn = New System.Windows.Forms.ColumnHeader
      Me.IconsNameColumn = New System.Windows.Forms.ColumnHeader
      Me.IconsPathColumn = New System.Windows.Forms.ColumnHeader
      Me.IconsInfoColumn = New System.Windows.Forms.ColumnHeader
      Me.IconsActionButton = New LauncherButton
      CType(Me.Option1Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option2Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option3Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option4Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option5Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option6Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Option7Check.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'cx
      '
      Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
      Me.TitleLabel.Size = New System.Drawing.Size(863, 18)
      Me.TitleLabel.Text = "Color to use"
      '
      'Option1Check
      '
      Me.Option1Check.EditValue = True
      Me.Option1Check.a(False)
      Me.Option1Check.Location = New System.Drawing.Point(6, 31)
      Me.Option1Check.Name = "Option1Check"
      Me.Option1Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option1Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option1Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option1Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option1Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option1Check.Properties.Caption = "Disable Shell Links Warning"
      Me.Option1Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option1Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option1Check.Size = New System.Drawing.Size(173, 18)
      Me.Option1Check.TabIndex = 7
      Me.Option1Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option1Check.jb(True)
      '
      'Option2Check
      '
      Me.Option2Check.EditValue = True
      Me.Option2Check.a(False)
      Me.Option2Check.Location = New System.Drawing.Point(6, 67)
      Me.Option2Check.Name = "Option2Check"
      Me.Option2Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option2Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option2Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option2Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option2Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option2Check.Properties.Caption = "Sync Calls into MSN Messenger"
      Me.Option2Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option2Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option2Check.Size = New System.Drawing.Size(163, 18)
      Me.Option2Check.TabIndex = 9
      Me.Option2Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option2Check.jb(True)
      '
      'Option3Check
      '
      Me.Option3Check.EditValue = True
      Me.Option3Check.a(False)
      Me.Option3Check.Location = New System.Drawing.Point(6, 103)
      Me.Option3Check.Name = "Option3Check"
      Me.Option3Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option3Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option3Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option3Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option3Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option3Check.Properties.Caption = "Tweak UAC"
      Me.Option3Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option3Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option3Check.Size = New System.Drawing.Size(141, 18)
      Me.Option3Check.TabIndex = 11
      Me.Option3Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option3Check.jb(True)
      '
      'Option4Check
      '
      Me.Option4Check.EditValue = True
      Me.Option4Check.a(False)
      Me.Option4Check.Location = New System.Drawing.Point(6, 139)
      Me.Option4Check.Name = "Option4Check"
      Me.Option4Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option4Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option4Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option4Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option4Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option4Check.Properties.Caption = "Fix 'My Network Places'"
      Me.Option4Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option4Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option4Check.Size = New System.Drawing.Size(153, 18)
      Me.Option4Check.TabIndex = 12
      Me.Option4Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option4Check.jb(True)
      '
      'Option5Check
      '
      Me.Option5Check.EditValue = True
      Me.Option5Check.a(False)
      Me.Option5Check.Location = New System.Drawing.Point(6, 175)
      Me.Option5Check.Name = "Option5Check"
      Me.Option5Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option5Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option5Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option5Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option5Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option5Check.Properties.Caption = "Fix 'Search'"
      Me.Option5Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option5Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option5Check.Size = New System.Drawing.Size(163, 18)
      Me.Option5Check.TabIndex = 13
      Me.Option5Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option5Check.jb(True)
      '
      'Option6Check
      '
      Me.Option6Check.EditValue = True
      Me.Option6Check.a(False)
      Me.Option6Check.Location = New System.Drawing.Point(6, 211)
      Me.Option6Check.Name = "Option6Check"
      Me.Option6Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option6Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option6Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option6Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option6Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option6Check.Properties.Caption = "Tweak IE"
      Me.Option6Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option6Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option6Check.Size = New System.Drawing.Size(65, 18)
      Me.Option6Check.TabIndex = 14
      Me.Option6Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option6Check.jb(True)
      '
      'Option7Check
      '
      Me.Option7Check.EditValue = True
      Me.Option7Check.a(False)
      Me.Option7Check.Location = New System.Drawing.Point(6, 247)
      Me.Option7Check.Name = "Option7Check"
      Me.Option7Check.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.Option7Check.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
      Me.Option7Check.Properties.Appearance.Options.UseBackColor = True
      Me.Option7Check.Properties.Appearance.Options.UseForeColor = True
      Me.Option7Check.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
      Me.Option7Check.Properties.Caption = "Tweak RU"
      Me.Option7Check.Properties.LookAndFeel.SkinName = "Black"
      Me.Option7Check.Properties.LookAndFeel.UseDefaultLookAndFeel = False
      Me.Option7Check.Size = New System.Drawing.Size(66, 18)
      Me.Option7Check.TabIndex = 15
      Me.Option7Check.SetTweaker(CType(Nothing, EnhanceMyVista.Interfaces.IBooleanTweaker))
      Me.Option7Check.jb(True)
      '
      'InstallButton1
      '
      Me.InstallButton1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton1.Appearance.Options.UseForeColor = True
      Me.InstallButton1.Appearance.Options.UseTextOptions = True
      Me.InstallButton1.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton1.Enabled = False
      Me.InstallButton1.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton1.Location = New System.Drawing.Point(316, 33)
      Me.InstallButton1.LookAndFeel.SkinName = "Black"
      Me.InstallButton1.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton1.Name = "InstallButton1"
      Me.InstallButton1.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton1.TabIndex = 17
      Me.InstallButton1.Text = "Install"
      Me.InstallButton1.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton2
      '
      Me.InstallButton2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton2.Appearance.Options.UseForeColor = True
      Me.InstallButton2.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton2.Enabled = False
      Me.InstallButton2.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton2.Location = New System.Drawing.Point(316, 66)
      Me.InstallButton2.LookAndFeel.SkinName = "Black"
      Me.InstallButton2.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton2.Name = "InstallButton2"
      Me.InstallButton2.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton2.TabIndex = 18
      Me.InstallButton2.Text = "Install"
      Me.InstallButton2.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton3
      '
      Me.InstallButton3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton3.Appearance.Options.UseForeColor = True
      Me.InstallButton3.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton3.Enabled = False
      Me.InstallButton3.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton3.Location = New System.Drawing.Point(316, 104)
      Me.InstallButton3.LookAndFeel.SkinName = "Black"
      Me.InstallButton3.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton3.Name = "InstallButton3"
      Me.InstallButton3.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton3.TabIndex = 20
      Me.InstallButton3.Text = "Install"
      Me.InstallButton3.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton4
      '
      Me.InstallButton4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton4.Appearance.Options.UseForeColor = True
      Me.InstallButton4.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton4.Enabled = False
      Me.InstallButton4.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton4.Location = New System.Drawing.Point(316, 140)
      Me.InstallButton4.LookAndFeel.SkinName = "Black"
      Me.InstallButton4.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton4.Name = "InstallButton4"
      Me.InstallButton4.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton4.TabIndex = 21
      Me.InstallButton4.Text = "Install"
      Me.InstallButton4.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton5
      '
      Me.InstallButton5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton5.Appearance.Options.UseForeColor = True
      Me.InstallButton5.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton5.Enabled = False
      Me.InstallButton5.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton5.Location = New System.Drawing.Point(316, 176)
      Me.InstallButton5.LookAndFeel.SkinName = "Black"
      Me.InstallButton5.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton5.Name = "InstallButton5"
      Me.InstallButton5.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton5.TabIndex = 22
      Me.InstallButton5.Text = "Install"
      Me.InstallButton5.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton6
      '
      Me.InstallButton6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton6.Appearance.Options.UseForeColor = True
      Me.InstallButton6.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton6.Enabled = False
      Me.InstallButton6.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton6.Location = New System.Drawing.Point(316, 212)
      Me.InstallButton6.LookAndFeel.SkinName = "Black"
      Me.InstallButton6.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton6.Name = "InstallButton6"
      Me.InstallButton6.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton6.TabIndex = 23
      Me.InstallButton6.Text = "Install"
      Me.InstallButton6.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'InstallButton7
      '
      Me.InstallButton7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.InstallButton7.Appearance.Options.UseForeColor = True
      Me.InstallButton7.Cursor = System.Windows.Forms.Cursors.Default
      Me.InstallButton7.Enabled = False
      Me.InstallButton7.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.InstallButton7.Location = New System.Drawing.Point(316, 246)
      Me.InstallButton7.LookAndFeel.SkinName = "Black"
      Me.InstallButton7.LookAndFeel.UseDefaultLookAndFeel = False
      Me.InstallButton7.Name = "InstallButton7"
      Me.InstallButton7.Size = New System.Drawing.Size(60, 25)
      Me.InstallButton7.TabIndex = 24
      Me.InstallButton7.Text = "Install"
      Me.InstallButton7.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'StatusLabel1
      '
      Me.StatusLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel1.AutoEllipsis = True
      Me.StatusLabel1.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel1.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel1.Location = New System.Drawing.Point(382, 33)
      Me.StatusLabel1.Name = "StatusLabel1"
      Me.StatusLabel1.Size = New System.Drawing.Size(469, 13)
      Me.StatusLabel1.TabIndex = 26
      Me.StatusLabel1.Text = "x"
      '
      'StatusLabel2
      '
      Me.StatusLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel2.AutoEllipsis = True
      Me.StatusLabel2.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel2.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel2.Location = New System.Drawing.Point(382, 69)
      Me.StatusLabel2.Name = "StatusLabel2"
      Me.StatusLabel2.Size = New System.Drawing.Size(469, 13)
      Me.StatusLabel2.TabIndex = 27
      Me.StatusLabel2.Text = "x"
      '
      'StatusLabel3
      '
      Me.StatusLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel3.AutoEllipsis = True
      Me.StatusLabel3.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel3.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel3.Location = New System.Drawing.Point(382, 105)
      Me.StatusLabel3.Name = "StatusLabel3"
      Me.StatusLabel3.Size = New System.Drawing.Size(471, 13)
      Me.StatusLabel3.TabIndex = 29
      Me.StatusLabel3.Text = "x"
      '
      'StatusLabel4
      '
      Me.StatusLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel4.AutoEllipsis = True
      Me.StatusLabel4.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel4.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel4.Location = New System.Drawing.Point(382, 141)
      Me.StatusLabel4.Name = "StatusLabel4"
      Me.StatusLabel4.Size = New System.Drawing.Size(471, 13)
      Me.StatusLabel4.TabIndex = 30
      Me.StatusLabel4.Text = "x"
      '
      'StatusLabel5
      '
      Me.StatusLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel5.AutoEllipsis = True
      Me.StatusLabel5.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel5.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel5.Location = New System.Drawing.Point(382, 177)
      Me.StatusLabel5.Name = "StatusLabel5"
      Me.StatusLabel5.Size = New System.Drawing.Size(469, 13)
      Me.StatusLabel5.TabIndex = 31
      Me.StatusLabel5.Text = "x"
      '
      'StatusLabel6
      '
      Me.StatusLabel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel6.AutoEllipsis = True
      Me.StatusLabel6.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel6.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel6.Location = New System.Drawing.Point(382, 213)
      Me.StatusLabel6.Name = "StatusLabel6"
      Me.StatusLabel6.Size = New System.Drawing.Size(470, 13)
      Me.StatusLabel6.TabIndex = 32
      Me.StatusLabel6.Text = "x"
      '
      'StatusLabel7
      '
      Me.StatusLabel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.StatusLabel7.AutoEllipsis = True
      Me.StatusLabel7.BackColor = System.Drawing.Color.Transparent
      Me.StatusLabel7.ForeColor = System.Drawing.Color.Navy
      Me.StatusLabel7.Location = New System.Drawing.Point(382, 249)
      Me.StatusLabel7.Name = "StatusLabel7"
      Me.StatusLabel7.Size = New System.Drawing.Size(469, 13)
      Me.StatusLabel7.TabIndex = 33
      Me.StatusLabel7.Text = "x"
      '
      'ExtraButton6
      '
      Me.ExtraButton6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton6.Appearance.Options.UseForeColor = True
      Me.ExtraButton6.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton6.Enabled = False
      Me.ExtraButton6.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton6.Location = New System.Drawing.Point(250, 212)
      Me.ExtraButton6.LookAndFeel.SkinName = "Black"
      Me.ExtraButton6.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton6.Name = "ExtraButton6"
      Me.ExtraButton6.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton6.TabIndex = 39
      Me.ExtraButton6.Text = "Install"
      Me.ExtraButton6.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton5
      '
      Me.ExtraButton5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton5.Appearance.Options.UseForeColor = True
      Me.ExtraButton5.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton5.Enabled = False
      Me.ExtraButton5.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton5.Location = New System.Drawing.Point(250, 176)
      Me.ExtraButton5.LookAndFeel.SkinName = "Black"
      Me.ExtraButton5.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton5.Name = "ExtraButton5"
      Me.ExtraButton5.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton5.TabIndex = 38
      Me.ExtraButton5.Text = "Install"
      Me.ExtraButton5.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton4
      '
      Me.ExtraButton4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton4.Appearance.Options.UseForeColor = True
      Me.ExtraButton4.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton4.Enabled = False
      Me.ExtraButton4.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton4.Location = New System.Drawing.Point(250, 140)
      Me.ExtraButton4.LookAndFeel.SkinName = "Black"
      Me.ExtraButton4.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton4.Name = "ExtraButton4"
      Me.ExtraButton4.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton4.TabIndex = 37
      Me.ExtraButton4.Text = "Install"
      Me.ExtraButton4.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton3
      '
      Me.ExtraButton3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton3.Appearance.Options.UseForeColor = True
      Me.ExtraButton3.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton3.Enabled = False
      Me.ExtraButton3.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton3.Location = New System.Drawing.Point(250, 104)
      Me.ExtraButton3.LookAndFeel.SkinName = "Black"
      Me.ExtraButton3.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton3.Name = "ExtraButton3"
      Me.ExtraButton3.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton3.TabIndex = 36
      Me.ExtraButton3.Text = "Install"
      Me.ExtraButton3.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton2
      '
      Me.ExtraButton2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton2.Appearance.Options.UseForeColor = True
      Me.ExtraButton2.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton2.Enabled = False
      Me.ExtraButton2.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton2.Location = New System.Drawing.Point(250, 66)
      Me.ExtraButton2.LookAndFeel.SkinName = "Black"
      Me.ExtraButton2.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton2.Name = "ExtraButton2"
      Me.ExtraButton2.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton2.TabIndex = 35
      Me.ExtraButton2.Text = "Install"
      Me.ExtraButton2.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton1
      '
      Me.ExtraButton1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton1.Appearance.Options.UseForeColor = True
      Me.ExtraButton1.Appearance.Options.UseTextOptions = True
      Me.ExtraButton1.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton1.Enabled = False
      Me.ExtraButton1.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton1.Location = New System.Drawing.Point(249, 33)
      Me.ExtraButton1.LookAndFeel.SkinName = "Black"
      Me.ExtraButton1.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton1.Name = "ExtraButton1"
      Me.ExtraButton1.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton1.TabIndex = 34
      Me.ExtraButton1.Text = "Install"
      Me.ExtraButton1.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'ExtraButton7
      '
      Me.ExtraButton7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
      Me.ExtraButton7.Appearance.Options.UseForeColor = True
      Me.ExtraButton7.Cursor = System.Windows.Forms.Cursors.Default
      Me.ExtraButton7.Enabled = False
      Me.ExtraButton7.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.ExtraButton7.Location = New System.Drawing.Point(250, 246)
      Me.ExtraButton7.LookAndFeel.SkinName = "Black"
      Me.ExtraButton7.LookAndFeel.UseDefaultLookAndFeel = False
      Me.ExtraButton7.Name = "ExtraButton7"
      Me.ExtraButton7.Size = New System.Drawing.Size(60, 25)
      Me.ExtraButton7.TabIndex = 40
      Me.ExtraButton7.Text = "Install"
      Me.ExtraButton7.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'LeftButton
      '
      Me.LeftButton.Location = New System.Drawing.Point(6, 30)
      Me.LeftButton.LookAndFeel.SkinName = "Black"
      Me.LeftButton.LookAndFeel.UseDefaultLookAndFeel = False
      Me.LeftButton.Name = "LeftButton"
      Me.LeftButton.Size = New System.Drawing.Size(157, 31)
      Me.LeftButton.TabIndex = 42
      Me.LeftButton.Text = "Warning"
      '
      'RightButton
      '
      Me.RightButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.RightButton.Location = New System.Drawing.Point(701, 30)
      Me.RightButton.LookAndFeel.SkinName = "Black"
      Me.RightButton.LookAndFeel.UseDefaultLookAndFeel = False
      Me.RightButton.Name = "RightButton"
      Me.RightButton.Size = New System.Drawing.Size(157, 31)
      Me.RightButton.TabIndex = 43
      Me.RightButton.Text = "Warning"
      '
      'ItemsListView
      '
      Me.ItemsListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.ItemsListView.BackColor = System.Drawing.SystemColors.Window
      Me.ItemsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.PathColumn, Me.CategoryColumn, Me.StateColumn, Me.VersionColumn})
      Me.ItemsListView.FullRowSelect = True
      Me.ItemsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
      Me.ItemsListView.SetGridLineColor(System.Drawing.SystemColors.Highlight)
      Me.ItemsListView.SetHighlightColor(System.Drawing.SystemColors.HighlightText)
      Me.ItemsListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7})
      Me.ItemsListView.Location = New System.Drawing.Point(6, 64)
      Me.ItemsListView.Name = "ItemsListView"
      Me.ItemsListView.SetRowCount(25)
      Me.ItemsListView.Size = New System.Drawing.Size(852, 218)
      Me.ItemsListView.TabIndex = 59
      Me.ItemsListView.SetTextColor(System.Drawing.SystemColors.Control)
      Me.ItemsListView.UseCompatibleStateImageBehavior = False
      AddHandler Me.ItemsListView.Resize, AddressOf Me.ItemsListView_Resize
      '
      'NameColumn
      '
      Me.NameColumn.Text = "Name/CLSID/ProgID/Description"
      Me.NameColumn.Width = 187
      '
      'PathColumn
      '
      Me.PathColumn.Text = "Path/File"
      Me.PathColumn.Width = 445
      '
      'CategoryColumn
      '
      Me.CategoryColumn.Text = "Categories"
      '
      'StateColumn
      '
      Me.StateColumn.Text = "State"
      Me.StateColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.StateColumn.Width = 70
      '
      'VersionColumn
      '
      Me.VersionColumn.Text = "Version"
      Me.VersionColumn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
      Me.VersionColumn.Width = 77
      '
      'IconsLabel
      '
      Me.IconsLabel.Location = New System.Drawing.Point(19, 296)
      Me.IconsLabel.Name = "IconsLabel"
      Me.IconsLabel.Size = New System.Drawing.Size(32, 13)
      Me.IconsLabel.TabIndex = 61
      Me.IconsLabel.Text = "Icons"
      '
      'OpenIconsCacheButton
      '
      Me.OpenIconsCacheButton.Appearance.ForeColor = System.Drawing.Color.Black
      Me.OpenIconsCacheButton.Appearance.Options.UseForeColor = True
      Me.OpenIconsCacheButton.Cursor = System.Windows.Forms.Cursors.Default
      Me.OpenIconsCacheButton.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.OpenIconsCacheButton.Location = New System.Drawing.Point(208, 30)
      Me.OpenIconsCacheButton.LookAndFeel.SkinName = "Black"
      Me.OpenIconsCacheButton.LookAndFeel.UseDefaultLookAndFeel = False
      Me.OpenIconsCacheButton.Name = "OpenIconsCacheButton"
      Me.OpenIconsCacheButton.Size = New System.Drawing.Size(168, 31)
      Me.OpenIconsCacheButton.TabIndex = 62
      Me.OpenIconsCacheButton.Text = "Open Icons Cache folder"
      Me.OpenIconsCacheButton.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      AddHandler Me.OpenIconsCacheButton.Click, AddressOf Me.OpenIconsCacheButton_Click
      '
      'OpenDefaultUserIconsCacheButton
      '
      Me.OpenDefaultUserIconsCacheButton.Appearance.ForeColor = System.Drawing.Color.Black
      Me.OpenDefaultUserIconsCacheButton.Appearance.Options.UseForeColor = True
      Me.OpenDefaultUserIconsCacheButton.Cursor = System.Windows.Forms.Cursors.Default
      Me.OpenDefaultUserIconsCacheButton.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.OpenDefaultUserIconsCacheButton.Location = New System.Drawing.Point(403, 30)
      Me.OpenDefaultUserIconsCacheButton.LookAndFeel.SkinName = "Black"
      Me.OpenDefaultUserIconsCacheButton.LookAndFeel.UseDefaultLookAndFeel = False
      Me.OpenDefaultUserIconsCacheButton.Name = "OpenDefaultUserIconsCacheButton"
      Me.OpenDefaultUserIconsCacheButton.Size = New System.Drawing.Size(168, 31)
      Me.OpenDefaultUserIconsCacheButton.TabIndex = 63
      Me.OpenDefaultUserIconsCacheButton.Text = "Open DEFAULT USER Icons Cache folder"
      Me.OpenDefaultUserIconsCacheButton.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'IconsListView
      '
      Me.IconsListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                  Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.IconsListView.BackColor = System.Drawing.SystemColors.Window
      Me.IconsListView.CheckBoxes = True
      Me.IconsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IconsCheckColumn, Me.IconsNameColumn, Me.IconsPathColumn, Me.IconsInfoColumn})
      Me.IconsListView.FullRowSelect = True
      Me.IconsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
      Me.IconsListView.SetGridLineColor(System.Drawing.SystemColors.Highlight)
      Me.IconsListView.SetHighlightColor(System.Drawing.SystemColors.HighlightText)
      Me.IconsListView.Location = New System.Drawing.Point(6, 315)
      Me.IconsListView.Name = "IconsListView"
      Me.IconsListView.Size = New System.Drawing.Size(852, 175)
      Me.IconsListView.TabIndex = 64
      Me.IconsListView.SetTextColor(System.Drawing.SystemColors.Control)
      Me.IconsListView.UseCompatibleStateImageBehavior = False
      AddHandler Me.IconsListView.Resize, AddressOf Me.IconsListView_Resize
      '
      'IconsCheckColumn
      '
      Me.IconsCheckColumn.Text = ""
      Me.IconsCheckColumn.Width = 24
      '
      'IconsNameColumn
      '
      Me.IconsNameColumn.Text = ""
      Me.IconsNameColumn.Width = 372
      '
      'IconsPathColumn
      '
      Me.IconsPathColumn.Text = ""
      Me.IconsPathColumn.Width = 228
      '
      'IconsInfoColumn
      '
      Me.IconsInfoColumn.Text = ""
      Me.IconsInfoColumn.Width = 194
      '
      'IconsActionButton
      '
      Me.IconsActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.IconsActionButton.Appearance.ForeColor = System.Drawing.Color.Black
      Me.IconsActionButton.Appearance.Options.UseForeColor = True
      Me.IconsActionButton.Cursor = System.Windows.Forms.Cursors.Default
      Me.IconsActionButton.SetButtonIcon(CType(Nothing, System.Drawing.Icon))
      Me.IconsActionButton.Location = New System.Drawing.Point(701, 283)
      Me.IconsActionButton.LookAndFeel.SkinName = "Black"
      Me.IconsActionButton.LookAndFeel.UseDefaultLookAndFeel = False
      Me.IconsActionButton.Name = "IconsActionButton"
      Me.IconsActionButton.Size = New System.Drawing.Size(157, 31)
      Me.IconsActionButton.TabIndex = 65
      Me.IconsActionButton.Text = "Warning"
      Me.IconsActionButton.SetLauncher(CType(Nothing, EnhanceMyVista.Interfaces.IProgramsLauncher))
      '
      'SettingsPage
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.SetTitle("")
      Me.Controls.Add(Me.IconsActionButton)
      Me.Controls.Add(Me.IconsListView)
      Me.Controls.Add(Me.OpenDefaultUserIconsCacheButton)
      Me.Controls.Add(Me.OpenIconsCacheButton)
      Me.Controls.Add(Me.IconsLabel)
      Me.Controls.Add(Me.ItemsListView)
      Me.Controls.Add(Me.LeftButton)
      Me.Controls.Add(Me.StatusLabel7)
      Me.Controls.Add(Me.RightButton)
      Me.Controls.Add(Me.StatusLabel6)
      Me.Controls.Add(Me.ExtraButton7)
      Me.Controls.Add(Me.ExtraButton6)
      Me.Controls.Add(Me.ExtraButton5)
      Me.Controls.Add(Me.ExtraButton4)
      Me.Controls.Add(Me.ExtraButton3)
      Me.Controls.Add(Me.ExtraButton2)
      Me.Controls.Add(Me.ExtraButton1)
      Me.Controls.Add(Me.StatusLabel5)
      Me.Controls.Add(Me.StatusLabel4)
      Me.Controls.Add(Me.StatusLabel3)
      Me.Controls.Add(Me.StatusLabel2)
      Me.Controls.Add(Me.StatusLabel1)
      Me.Controls.Add(Me.Option7Check)
      Me.Controls.Add(Me.InstallButton3)
      Me.Controls.Add(Me.InstallButton7)
      Me.Controls.Add(Me.InstallButton6)
      Me.Controls.Add(Me.InstallButton5)
      Me.Controls.Add(Me.InstallButton4)
      Me.Controls.Add(Me.Option6Check)
      Me.Controls.Add(Me.InstallButton2)
      Me.Controls.Add(Me.InstallButton1)
      Me.Controls.Add(Me.Option5Check)
      Me.Controls.Add(Me.Option4Check)
      Me.Controls.Add(Me.Option3Check)
      Me.Controls.Add(Me.Option2Check)
      Me.Controls.Add(Me.Option1Check)
      Me.Name = "SettingsPage"
      Me.Size = New System.Drawing.Size(863, 493)
      Me.Controls.SetChildIndex(Me.Option1Check, 0)
      Me.Controls.SetChildIndex(Me.Option2Check, 0)
      Me.Controls.SetChildIndex(Me.Option3Check, 0)
      Me.Controls.SetChildIndex(Me.Option4Check, 0)
      Me.Controls.SetChildIndex(Me.Option5Check, 0)
      Me.Controls.SetChildIndex(Me.InstallButton1, 0)
      Me.Controls.SetChildIndex(Me.InstallButton2, 0)
      Me.Controls.SetChildIndex(Me.Option6Check, 0)
      Me.Controls.SetChildIndex(Me.InstallButton4, 0)
      Me.Controls.SetChildIndex(Me.InstallButton5, 0)
      Me.Controls.SetChildIndex(Me.InstallButton6, 0)
      Me.Controls.SetChildIndex(Me.InstallButton7, 0)
      Me.Controls.SetChildIndex(Me.InstallButton3, 0)
      Me.Controls.SetChildIndex(Me.Option7Check, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel1, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel2, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel3, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel4, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel5, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton1, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton2, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton3, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton4, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton5, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton6, 0)
      Me.Controls.SetChildIndex(Me.ExtraButton7, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel6, 0)
      Me.Controls.SetChildIndex(Me.RightButton, 0)
      Me.Controls.SetChildIndex(Me.StatusLabel7, 0)
      Me.Controls.SetChildIndex(Me.LeftButton, 0)
      Me.Controls.SetChildIndex(Me.TitleLabel, 0)
      Me.Controls.SetChildIndex(Me.ItemsListView, 0)
      Me.Controls.SetChildIndex(Me.IconsLabel, 0)
      Me.Controls.SetChildIndex(Me.OpenIconsCacheButton, 0)
      Me.Controls.SetChildIndex(Me.OpenDefaultUserIconsCacheButton, 0)
      Me.Controls.SetChildIndex(Me.IconsListView, 0)
      Me.Controls.SetChildIndex(Me.IconsActionButton, 0)
      CType(Me.Option1Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option2Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option3Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option4Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option5Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option6Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Option7Check.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

    End Sub

  Private components As System.ComponentModel.IContainer
  Friend WithEvents Option1Check As OptionCheckEdit
  Friend WithEvents Option2Check As OptionCheckEdit
  Friend WithEvents Option3Check As OptionCheckEdit
  Friend WithEvents Option4Check As OptionCheckEdit
  Friend WithEvents Option5Check As OptionCheckEdit
  Friend WithEvents Option6Check As OptionCheckEdit
  Friend WithEvents Option7Check As OptionCheckEdit
  Friend WithEvents InstallButton1 As LauncherButton
  Friend WithEvents InstallButton2 As LauncherButton
  Friend WithEvents InstallButton3 As LauncherButton
  Friend WithEvents InstallButton4 As LauncherButton
  Friend WithEvents InstallButton5 As LauncherButton
  Friend WithEvents InstallButton6 As LauncherButton
  Friend WithEvents InstallButton7 As LauncherButton
  Friend WithEvents StatusLabel1 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel3 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel4 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel5 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel6 As System.Windows.Forms.Label
  Friend WithEvents StatusLabel7 As System.Windows.Forms.Label
  Friend WithEvents ExtraButton1 As LauncherButton
  Friend WithEvents ExtraButton2 As LauncherButton
  Friend WithEvents ExtraButton3 As LauncherButton
  Friend WithEvents ExtraButton4 As LauncherButton
  Friend WithEvents ExtraButton5 As LauncherButton
  Friend WithEvents ExtraButton6 As LauncherButton
  Friend WithEvents ExtraButton7 As LauncherButton
  Friend WithEvents LeftButton As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents RightButton As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents ItemsListView As ColoredListView
  Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents PathColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents CategoryColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents StateColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents VersionColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents IconsLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents OpenIconsCacheButton As LauncherButton
  Friend WithEvents OpenDefaultUserIconsCacheButton As LauncherButton
  Friend WithEvents IconsListView As ColoredListView
  Friend WithEvents IconsCheckColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents IconsNameColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents IconsPathColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents IconsInfoColumn As System.Windows.Forms.ColumnHeader
  Friend WithEvents IconsActionButton As LauncherButton

End Class
