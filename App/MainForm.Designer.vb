Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository

Partial Public Class MainForm
  Inherits RibbonForm

#Region "Components"

  Private appMenuToolBar As RibbonControl
  Private panel1 As Panel
  Private barAndDockingController1 As BarAndDockingController
  Private ribbonStatusBar1 As RibbonStatusBar
  Private barButtonItem1 As BarButtonItem
  Private ribbonPage1 As RibbonPage
  Private mainRibbonPageGroup As RibbonPageGroup
  Private barButtonItem3 As BarButtonItem
  Private popupMenu3 As PopupMenu
  Private barButtonItem2 As BarButtonItem
  Private barButtonItem8 As BarButtonItem
  Private barButtonItem9 As BarButtonItem
  Private barSubItem1 As BarSubItem
  Private barContainer1 As BarLinkContainerItem
  Private barButtonItem4 As BarButtonItem
  Private barButtonItem5 As BarButtonItem
  Private barButtonItem6 As BarButtonItem
  Private barButtonItem7 As BarButtonItem
  Private appMenu1 As ApplicationMenu
  Private largeImageList As ImageList
  Private smallImageList As ImageList
  Private barButtonItem11 As BarButtonItem
  Private barStaticItem1 As BarStaticItem
  Private barButtonGroup1 As BarButtonGroup
  Private repositoryItemMemoEdit1 As RepositoryItemMemoEdit
  Private _timer As Timer
  Private tableLayoutPanel1 As TableLayoutPanel
  Private DockManager1 As DockManager
  Private dockPanel_Inspector As DockPanel
  Private controlContainer1 As ControlContainer
  Private generalpreviewcontrol_Inspector As CatalogStore
  Private bar_Config As BarAndDockingController
  Private autoHideContainer_Inspector As AutoHideContainer
  Private barButtonItem10 As BarButtonItem
  Private popupMenu1 As PopupMenu

  Private components As System.ComponentModel.IContainer = Nothing

#End Region

#Region "Dispose"

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso (Not components Is Nothing) Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

#Region "Designer"

  Private Sub InitializeComponent()

    ' Components
    Me.components = New System.ComponentModel.Container()
    Dim res As New System.ComponentModel.ComponentResourceManager(GetType(MainForm))

    appMenuToolBar = New RibbonControl()
    appMenu1 = New ApplicationMenu(components)
    barSubItem1 = New BarSubItem()
    barButtonItem4 = New BarButtonItem()
    barButtonItem5 = New BarButtonItem()
    barButtonItem6 = New BarButtonItem()
    barButtonItem7 = New BarButtonItem()
    barButtonItem2 = New BarButtonItem()
    barButtonItem8 = New BarButtonItem()
    barButtonItem9 = New BarButtonItem()
    barButtonItem10 = New BarButtonItem()
    barAndDockingController1 = New BarAndDockingController(components)
    smallImageList = New ImageList(components)
    barContainer1 = New BarLinkContainerItem()
    barButtonItem11 = New BarButtonItem()
    barStaticItem1 = New BarStaticItem()
    largeImageList = New ImageList(components)
    repositoryItemMemoEdit1 = New RepositoryItemMemoEdit()
    ribbonStatusBar1 = New RibbonStatusBar()
    popupMenu3 = New PopupMenu(components)
    panel1 = New System.Windows.Forms.Panel()
    barButtonItem1 = New BarButtonItem()
    ribbonPage1 = New RibbonPage()
    mainRibbonPageGroup = New RibbonPageGroup()
    barButtonItem3 = New BarButtonItem()
    barButtonGroup1 = New BarButtonGroup()
    _timer = New Timer(components)
    tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    DockManager1 = New DockManager(components)
    autoHideContainer_Inspector = New AutoHideContainer()
    dockPanel_Inspector = New DockPanel()
    controlContainer1 = New ControlContainer()
    generalpreviewcontrol_Inspector = New CatalogStore()
    bar_Config = New BarAndDockingController(components)
    popupMenu1 = New PopupMenu(components)
    CType(appMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(barAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(repositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(popupMenu3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tableLayoutPanel1.SuspendLayout()
    CType(DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.autoHideContainer_Inspector.SuspendLayout()
    Me.dockPanel_Inspector.SuspendLayout()
    Me.controlContainer1.SuspendLayout()
    CType(bar_Config, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(popupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()

    ' 
    ' appMenuToolBar
    ' 
    appMenuToolBar.ApplicationButtonDropDownControl = appMenu1
    appMenuToolBar.ApplicationIcon = Nothing
    appMenuToolBar.Categories.AddRange(New BarManagerCategory() {New BarManagerCategory("", Guid.Empty), New BarManagerCategory("", Guid.Empty)})
    appMenuToolBar.Controller = barAndDockingController1
    appMenuToolBar.Images = Me.smallImageList
    appMenuToolBar.Items.AddRange(New BarItem() {barButtonItem2, barButtonItem8, barButtonItem9, barSubItem1, barContainer1, barButtonItem4, barButtonItem5, barButtonItem6, barButtonItem7, barButtonItem11, barStaticItem1, barButtonItem10})
    appMenuToolBar.LargeImages = Me.largeImageList
    appMenuToolBar.Location = New Point(0, 0)
    appMenuToolBar.MaxItemId = 38
    appMenuToolBar.Name = ""
    appMenuToolBar.RepositoryItems.AddRange(New RepositoryItem() {Me.repositoryItemMemoEdit1})
    appMenuToolBar.ShowPageHeadersMode = ShowPageHeadersMode.Hide
    appMenuToolBar.Size = New Size(930, 52)
    appMenuToolBar.StatusBar = Me.ribbonStatusBar1
    appMenuToolBar.Toolbar.ItemLinks.Add(barSubItem1)
    appMenuToolBar.Toolbar.ItemLinks.Add(barButtonItem2)
    appMenuToolBar.Toolbar.ItemLinks.Add(barButtonItem9)
    appMenuToolBar.Toolbar.ItemLinks.Add(barButtonItem10)
    ' 
    ' appMenu1
    ' 
    appMenu1.BottomPaneControlContainer = Nothing
    Me.appMenu1.ItemLinks.Add(Me.barSubItem1)
    Me.appMenu1.ItemLinks.Add(Me.barButtonItem4)
    Me.appMenu1.ItemLinks.Add(Me.barButtonItem2)
    Me.appMenu1.ItemLinks.Add(Me.barButtonItem8)
    Me.appMenu1.ItemLinks.Add(Me.barButtonItem9)
    Me.appMenu1.ItemLinks.Add(Me.barButtonItem10)
    appMenu1.Name = ""
    appMenu1.Ribbon = Me.appMenuToolBar
    appMenu1.RightPaneControlContainer = Nothing
    appMenu1.ShowRightPane = True
    ' 
    ' barSubItem1
    ' 
    Me.barSubItem1.Caption = ""
    Me.barSubItem1.Id = 19
    Me.barSubItem1.ImageIndex = 0
    Me.barSubItem1.LargeImageIndex = 4
    Me.barSubItem1.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(Me.barButtonItem4), New LinkPersistInfo(barButtonItem5), New LinkPersistInfo(barButtonItem6), New LinkPersistInfo(barButtonItem7)})
    Me.barSubItem1.MenuDrawMode = MenuDrawMode.LargeImagesText
    Me.barSubItem1.Name = ""
    Me.barSubItem1.RibbonStyle = RibbonItemStyles.Large
    ' 
    ' barButtonItem4
    ' 
    barButtonItem4.Caption = ""
    Me.barButtonItem4.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem4.Id = 21
    Me.barButtonItem4.Name = ""
    AddHandler Me.barButtonItem4.ItemClick, AddressOf CloseApplication
    ' 
    ' barButtonItem5
    ' 
    barButtonItem5.Caption = ""
    Me.barButtonItem5.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem5.Id = 22
    Me.barButtonItem5.Name = ""
    AddHandler Me.barButtonItem5.ItemClick, AddressOf RestartComputer
    ' 
    ' barButtonItem6
    ' 
    barButtonItem6.Caption = ""
    Me.barButtonItem6.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem6.Id = 23
    Me.barButtonItem6.Name = ""
    AddHandler Me.barButtonItem6.ItemClick, AddressOf LogOffUser
    ' 
    ' barButtonItem7
    ' 
    barButtonItem7.Caption = ""
    Me.barButtonItem7.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem7.Id = 24
    Me.barButtonItem7.Name = ""
    AddHandler Me.barButtonItem7.ItemClick, AddressOf ShutDownComputer
    ' 
    ' barButtonItem2
    ' 
    Me.barButtonItem2.Caption = ""
    Me.barButtonItem2.Id = 16
    Me.barButtonItem2.ImageIndex = 1
    Me.barButtonItem2.LargeImageIndex = 7
    Me.barButtonItem2.Name = ""
    AddHandler Me.barButtonItem2.ItemClick, AddressOf RevertChanges
    ' 
    ' barButtonItem8
    ' 
    Me.barButtonItem8.Caption = ""
    Me.barButtonItem8.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem8.Id = 17
    Me.barButtonItem8.Name = ""
    AddHandler Me.barButtonItem8.ItemClick, AddressOf CreateSystemInfo
    ' 
    ' barButtonItem9
    ' 
    Me.barButtonItem9.Alignment = BarItemLinkAlignment.Right
    Me.barButtonItem9.Caption = ""
    Me.barButtonItem9.Id = 18
    Me.barButtonItem9.ImageIndex = 2
    Me.barButtonItem9.LargeImageIndex = 1
    Me.barButtonItem9.Name = ""
    AddHandler Me.barButtonItem9.ItemClick, AddressOf ShowSettings
    ' 
    ' barButtonItem10
    ' 
    Me.barButtonItem10.Caption = ""
    Me.barButtonItem10.Glyph = CType(res.GetObject(""), Image)
    Me.barButtonItem10.Id = 37
    Me.barButtonItem10.Name = ""
    AddHandler Me.barButtonItem10.ItemClick, AddressOf openHowToPage
    ' 
    ' barAndDockingController1
    ' 
    Me.barAndDockingController1.AppearancesDocking.HidePanelButtonActive.BackColor = Color.FromArgb(255, 255, 128)
    Me.barAndDockingController1.AppearancesDocking.HidePanelButtonActive.Options.UseBackColor = True
    Me.barAndDockingController1.AppearancesDocking.PanelCaptionActive.BackColor = Color.FromArgb(255, 255, 128)
    Me.barAndDockingController1.AppearancesDocking.PanelCaptionActive.Options.UseBackColor = True
    Me.barAndDockingController1.LookAndFeel.SkinName = ""
    Me.barAndDockingController1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.barAndDockingController1.PropertiesBar.AllowLinkLighting = False
    ' 
    ' smallImageList
    ' 
    Me.smallImageList.Images.AddRange(Enumerable.Range(0, 3).Select(Function(i) ImageLoader.Load("")).ToArray())
    Me.smallImageList.TransparentColor = Color.Transparent
    Me.smallImageList.Images.SetKeyName(0, "")
    Me.smallImageList.Images.SetKeyName(1, "")
    Me.smallImageList.Images.SetKeyName(2, "")
    ' 
    ' barContainer1
    ' 
    Me.barContainer1.Caption = ""
    Me.barContainer1.Id = 20
    Me.barContainer1.Name = ""
    ' 
    ' barButtonItem11
    ' 
    Me.barButtonItem11.Alignment = BarItemLinkAlignment.Right
    Me.barButtonItem11.Caption = ""
    Me.barButtonItem11.Description = ""
    Me.barButtonItem11.Id = 25
    Me.barButtonItem11.Name = ""
    AddHandler Me.barButtonItem11.ItemClick, AddressOf ShowRegistration
    ' 
    ' barStaticItem1
    ' 
    Me.barStaticItem1.Caption = ""
    Me.barStaticItem1.Id = 28
    Me.barStaticItem1.Name = ""
    Me.barStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
    AddHandler Me.barStaticItem1.ItemClick, AddressOf OpenRegistration
    ' 
    ' largeImageList
    ' 
    Me.largeImageList.Images.AddRange(Enumerable.Range(0, 8).Select(Function(i) ImageLoader.Load("")).ToArray())
    Me.largeImageList.TransparentColor = Color.Transparent
    Me.largeImageList.Images.SetKeyName(0, "")
    Me.largeImageList.Images.SetKeyName(1, "")
    Me.largeImageList.Images.SetKeyName(2, "")
    Me.largeImageList.Images.SetKeyName(3, "Binary.ico")
    Me.largeImageList.Images.SetKeyName(4, "Performance.ico")
    Me.largeImageList.Images.SetKeyName(5, "")
    Me.largeImageList.Images.SetKeyName(6, "Winxs.ico")
    Me.largeImageList.Images.SetKeyName(7, "trash_128x128.ico")
    ' 
    ' repositoryItemMemoEdit1
    ' 
    Me.repositoryItemMemoEdit1.Name = ""
    ' 
    ' ribbonStatusBar1
    ' 
    Me.ribbonStatusBar1.ForeColor = Color.FromArgb(21, 66, 139)
    ribbonStatusBar1.ItemLinks.Add(Me.barButtonItem11)
    ribbonStatusBar1.ItemLinks.Add(Me.barButtonItem9)
    ribbonStatusBar1.ItemLinks.Add(Me.barStaticItem1)
    ribbonStatusBar1.Location = New Point(0, 639)
    ribbonStatusBar1.Name = ""
    ribbonStatusBar1.Ribbon = Me.appMenuToolBar
    ribbonStatusBar1.Size = New Size(930, 23)
    ' 
    ' popupMenu3
    ' 
    popupMenu3.ItemLinks.Add(barSubItem1)
    popupMenu3.ItemLinks.Add(barButtonItem2)
    popupMenu3.ItemLinks.Add(barButtonItem8)
    popupMenu3.ItemLinks.Add(barButtonItem9)
    popupMenu3.Name = ""
    popupMenu3.Ribbon = appMenuToolBar
    popupMenu3.ShowCaption = True
    ' 
    ' panel1
    ' 
    panel1.AutoScroll = True
    panel1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
    panel1.Dock = System.Windows.Forms.DockStyle.Fill
    panel1.ForeColor = System.Drawing.Color.Red
    panel1.Location = New System.Drawing.Point(3, 3)
    panel1.Name = ""
    panel1.Size = New System.Drawing.Size(924, 562)
    panel1.TabIndex = 1
    ' 
    ' barButtonItem1
    ' 
    Me.barButtonItem1.Caption = ""
    Me.barButtonItem1.Id = 2
    Me.barButtonItem1.Name = ""
    ' 
    ' ribbonPage1
    ' 
    Me.ribbonPage1.Name = ""
    Me.ribbonPage1.Text = ""
    ' 
    ' mainRibbonPageGroup
    ' 
    mainRibbonPageGroup.Name = ""
    mainRibbonPageGroup.ShowCaptionButton = False
    mainRibbonPageGroup.Text = ""
    ' 
    ' barButtonItem3
    ' 
    Me.barButtonItem3.Alignment = BarItemLinkAlignment.Right
    Me.barButtonItem3.Caption = ""
    Me.barButtonItem3.Id = 1
    Me.barButtonItem3.Name = ""
    ' 
    ' barButtonGroup1
    ' 
    Me.barButtonGroup1.Alignment = BarItemLinkAlignment.Right
    Me.barButtonGroup1.Caption = ""
    Me.barButtonGroup1.Id = 29
    Me.barButtonGroup1.Name = ""
    ' 
    ' _timer
    ' 
    Me._timer.Interval = 500
    AddHandler Me._timer.Tick, AddressOf TickTimer
    ' 
    ' tableLayoutPanel1
    ' 
    Me.tableLayoutPanel1.ColumnCount = 1
    Me.tableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0F))
    Me.tableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0F))
    Me.tableLayoutPanel1.Controls.Add(Me.panel1, 0, 0)
    Me.tableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tableLayoutPanel1.Location = New Point(0, 52)
    Me.tableLayoutPanel1.Name = ""
    Me.tableLayoutPanel1.RowCount = 1
    Me.tableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 51.27768F))
    Me.tableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 48.72232F))
    Me.tableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 568.0F))
    Me.tableLayoutPanel1.Size = New Size(930, 568)
    Me.tableLayoutPanel1.TabIndex = 3
    ' 
    ' dockManager1
    ' 
    DockManager1.AutoHideContainers.AddRange(New AutoHideContainer() {autoHideContainer_Inspector})
    Me.DockManager1.Controller = bar_Config
    Me.DockManager1.Form = Me
    Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "", "System.Windows.Forms.StatusBar"})
    ' 
    ' autoHideContainer_Inspector
    ' 
    autoHideContainer_Inspector.BackColor = Color.FromArgb(227, 239, 255)
    autoHideContainer_Inspector.Controls.Add(Me.dockPanel_Inspector)
    autoHideContainer_Inspector.Dock = System.Windows.Forms.DockStyle.Bottom
    autoHideContainer_Inspector.ForeColor = Color.FromArgb(21, 66, 139)
    autoHideContainer_Inspector.Location = New Point(0, 620)
    autoHideContainer_Inspector.Name = ""
    autoHideContainer_Inspector.Size = New Size(930, 19)
    ' 
    ' dockPanel_Inspector
    ' 
    Me.dockPanel_Inspector.Controls.Add(Me.controlContainer1)
    Me.dockPanel_Inspector.Dock = DockingStyle.Bottom
    Me.dockPanel_Inspector.FloatSize = New Size(600, 168)
    Me.dockPanel_Inspector.FloatVertical = True
    Me.dockPanel_Inspector.ForeColor = Color.White
    Me.dockPanel_Inspector.ID = Guid.Empty
    Me.dockPanel_Inspector.Location = New Point(0, 0)
    Me.dockPanel_Inspector.Name = ""
    Me.dockPanel_Inspector.Options.AllowDockFill = False
    Me.dockPanel_Inspector.Options.AllowDockLeft = False
    Me.dockPanel_Inspector.Options.AllowDockRight = False
    Me.dockPanel_Inspector.Options.AllowDockTop = False
    Me.dockPanel_Inspector.Options.AllowFloating = False
    Me.dockPanel_Inspector.Options.FloatOnDblClick = False
    Me.dockPanel_Inspector.Options.ShowCloseButton = False
    Me.dockPanel_Inspector.SavedDock = DockingStyle.Bottom
    Me.dockPanel_Inspector.SavedIndex = 0
    Me.dockPanel_Inspector.Size = New Size(930, 247)
    Me.dockPanel_Inspector.Text = ""
    Me.dockPanel_Inspector.Visibility = DockVisibility.AutoHide
    AddHandler Me.dockPanel_Inspector.MouseMove, AddressOf form1_MouseMove
    ' 
    ' controlContainer1
    ' 
    Me.controlContainer1.Controls.Add(Me.generalpreviewcontrol_Inspector)
    Me.controlContainer1.Location = New Point(3, 29)
    Me.controlContainer1.Name = ""
    Me.controlContainer1.Size = New Size(924, 215)
    Me.controlContainer1.TabIndex = 0
    ' 
    ' generalpreviewcontrol_Inspector
    ' 
    Me.generalpreviewcontrol_Inspector.AutoScroll = True
    Me.generalpreviewcontrol_Inspector.BackColor = Color.WhiteSmoke
    Me.generalpreviewcontrol_Inspector.Dock = System.Windows.Forms.DockStyle.Fill
    Me.generalpreviewcontrol_Inspector.Location = New Point(0, 0)
    Me.generalpreviewcontrol_Inspector.Name = ""
    Me.generalpreviewcontrol_Inspector.Size = New Size(924, 215)
    Me.generalpreviewcontrol_Inspector.TabIndex = 0
    AddHandler Me.generalpreviewcontrol_Inspector.MouseMove, AddressOf form1_MouseMove
    ' 
    ' bar_Config
    ' 
    bar_Config.AppearancesDocking.ActiveTab.ForeColor = Color.Navy
    bar_Config.AppearancesDocking.ActiveTab.Options.UseForeColor = True
    bar_Config.AppearancesDocking.PanelCaptionActive.ForeColor = Color.Navy
    bar_Config.AppearancesDocking.PanelCaptionActive.Options.UseForeColor = True
    bar_Config.LookAndFeel.SkinName = ""
    bar_Config.LookAndFeel.UseDefaultLookAndFeel = False
    bar_Config.PropertiesBar.AllowLinkLighting = False
    ' 
    ' popupMenu1
    ' 
    popupMenu1.Name = ""
    popupMenu1.Ribbon = appMenuToolBar
    ' 
    ' MainForm
    ' 
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0F, 13.0F)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New Size(930, 662)
    Me.Controls.Add(tableLayoutPanel1)
    Me.Controls.Add(autoHideContainer_Inspector)
    Me.Controls.Add(ribbonStatusBar1)
    Me.Controls.Add(appMenuToolBar)
    Me.HelpButton = True
    Me.Icon = CType(res.GetObject(""), System.Drawing.Icon)
    Me.Location = New Point(100, 100)
    Me.Name = ""
    Me.Ribbon = appMenuToolBar
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.StatusBar = ribbonStatusBar1
    Me.Text = ""
    AddHandler Me.HelpButtonClicked, AddressOf openHowToPage
    AddHandler Me.FormClosing, AddressOf form1_FormClosing
    CType(appMenu1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(barAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(repositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(popupMenu3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tableLayoutPanel1.ResumeLayout(False)
    CType(DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.autoHideContainer_Inspector.ResumeLayout(False)
    Me.dockPanel_Inspector.ResumeLayout(False)
    Me.controlContainer1.ResumeLayout(False)
    CType(bar_Config, System.ComponentModel.ISupportInitialize).EndInit()
    CType(popupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
  End Sub

#End Region

End Class
