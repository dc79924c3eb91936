' Shows seven setup steps as rows of a list view and feeds them, along with its caption, buttons,
' icons list and launcher, to the ItemBrowserBase class through overrides. Each row is an ItemNode
' that binds a check box, install button, status label, step handler and extra button. The
' constructor skins the controls, builds the nodes, adds report buttons and places the rows, then
' makes sure the default user icon cache folder exists. Checking an entry in the icons list writes
' the new state into the IBooleanTweaker held in that entry's Tag.
Imports System.IO
Imports EnhanceMyVista.Interfaces

''' <summary>
''' Common Problems
''' </summary>
Partial Public Class SettingsPage

  Inherits ItemBrowserBase(Of SetupItem)

  ''' <summary>
  ''' The order of this list sets each step's row in ItemsListView, and GetItemList hands out this
  ''' same list instance.
  ''' </summary>
  Private itemNodes As List(Of ItemNode(Of SetupItem))

  Public Sub New()

    Call InitializeComponent()

    Me.Option1Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option2Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option3Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option4Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option5Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option6Check.Properties.LookAndFeel.SkinName = "Black"
    Me.Option7Check.Properties.LookAndFeel.SkinName = "Black"

    Me.InstallButton1.LookAndFeel.SkinName = "Black"
    Me.InstallButton2.LookAndFeel.SkinName = "Black"
    Me.InstallButton3.LookAndFeel.SkinName = "Black"
    Me.InstallButton4.LookAndFeel.SkinName = "Black"
    Me.InstallButton5.LookAndFeel.SkinName = "Black"
    Me.InstallButton6.LookAndFeel.SkinName = "Black"
    Me.InstallButton7.LookAndFeel.SkinName = "Black"
    Me.ExtraButton6.LookAndFeel.SkinName = "Black"
    Me.ExtraButton5.LookAndFeel.SkinName = "Black"
    Me.ExtraButton4.LookAndFeel.SkinName = "Black"
    Me.ExtraButton3.LookAndFeel.SkinName = "Black"
    Me.ExtraButton2.LookAndFeel.SkinName = "Black"
    Me.ExtraButton1.LookAndFeel.SkinName = "Black"
    Me.ExtraButton7.LookAndFeel.SkinName = "Black"
    Me.OpenIconsCacheButton.LookAndFeel.SkinName = "Black"
    Me.OpenDefaultUserIconsCacheButton.LookAndFeel.SkinName = "Black"
    Me.LeftButton.LookAndFeel.SkinName = "Black"
    Me.RightButton.LookAndFeel.SkinName = "Black"
    Me.IconsActionButton.LookAndFeel.SkinName = "Black"

    ' The nodes can only be built after InitializeComponent has created the controls they
    ' reference, and the list must be filled before InitializeItems, which walks it.
    Me.itemNodes = New List(Of ItemNode(Of SetupItem))( _
            New ItemNode(Of SetupItem)() { _
               New ItemNode(Of SetupItem)(Me.Option1Check, Me.InstallButton1, Me.StatusLabel1, New FirstStepHandler(), Me.ExtraButton1), _
               New ItemNode(Of SetupItem)(Me.Option2Check, Me.InstallButton2, Me.StatusLabel2, New SecondStepHandler(), Me.ExtraButton2), _
               New ItemNode(Of SetupItem)(Me.Option3Check, Me.InstallButton3, Me.StatusLabel3, New ThirdStepHandler(), Me.ExtraButton3), _
               New ItemNode(Of SetupItem)(Me.Option4Check, Me.InstallButton4, Me.StatusLabel4, New FourthStepHandler(), Me.ExtraButton4), _
               New ItemNode(Of SetupItem)(Me.Option5Check, Me.InstallButton5, Me.StatusLabel5, New FifthStepHandler(), Me.ExtraButton5), _
               New ItemNode(Of SetupItem)(Me.Option6Check, Me.InstallButton6, Me.StatusLabel6, New SixthStepHandler(), Me.ExtraButton6), _
               New ItemNode(Of SetupItem)(Me.Option7Check, Me.InstallButton7, Me.StatusLabel7, New SeventhStepHandler(), Me.ExtraButton7) })

    Call Me.AddReportButtons()
    Call Me.InitializeItems()

    Me.OpenIconsCacheButton.SetLauncher(New FileLauncher(AppPaths.IconCacheFolder, "Open Icons Cache folder"))

    Me.OpenDefaultUserIconsCacheButton.SetLauncher(New FolderLauncher(AppPaths.DefaultUserIconCacheFolder, "Open DEFAULT USER Icons Cache folder"))

    ' Creates the default user icon cache folder if it is missing, along with any missing parent
    ' folders, so the folder is there for the button that opens it.
    If (Not Directory.Exists(AppPaths.DefaultUserIconCacheFolder)) Then

      Call Directory.CreateDirectory(AppPaths.DefaultUserIconCacheFolder)

    End If

  End Sub

  ''' <summary>
  ''' Places each node's controls in columns 0 to 4 of the row matching the node's position, so the
  ''' third node fills row 2. It also wires the icons list's ItemCheck event.
  ''' </summary>
  Private Sub InitializeItems()

    ItemsListView.BackColor = AppPaths.BackgroundColor
    ItemsListView.ForeColor = AppPaths.ControlLabelsColor

    AddHandler Me.IconsListView.ItemCheck, AddressOf Me.IconsListView_ItemCheck

    Dim index As Int32 = 0

    For Each node As ItemNode(Of SetupItem) In Me.itemNodes

      Me.ItemsListView.SetControl(node.GetCheck(), 0, index)
      Me.ItemsListView.SetControl(node.TextLabel, 1, index)
      Me.ItemsListView.SetControl(node.FirstButton, 2, index)
      Me.ItemsListView.SetControl(node.SecondButton, 3, index)
      Me.ItemsListView.SetControl(node.StartButton, 4, index)

      index += 1

    Next

  End Sub

  ''' <summary>
  ''' ItemCheck fires before the new check state is applied, so e.NewValue is read instead of the
  ''' item's current Checked value. Each icons-list item is expected to carry an IBooleanTweaker in
  ''' its Tag.
  ''' </summary>
  Private Sub IconsListView_ItemCheck(ByVal sender As Object, _
           ByVal e As ItemCheckEventArgs)

    Dim tweaker As IBooleanTweaker = Me.IconsListView.Items(e.Index).Tag

    ' This is read as Value = (NewValue = Checked), so both Unchecked and Indeterminate set the
    ' tweaker to False.
    tweaker.Value = e.NewValue = CheckState.Checked

  End Sub

  Protected Overrides Function GetItemList() As List(Of ItemNode(Of SetupItem))

    Return Me.itemNodes

  End Function

  Protected Overrides Function GetCaption() As String

    Return "Common Problems"

  End Function

  Protected Overrides Function GetSecondaryButton() As DevExpress.XtraEditors.SimpleButton

    Return Me.RightButton

  End Function

  Protected Overrides Function GetPrimaryButton() As DevExpress.XtraEditors.SimpleButton

    Return Me.LeftButton

  End Function

  ''' <summary>
  ''' The base class receives a single extension entry, "Icons".
  ''' </summary>
  Protected Overrides Function GetFileExtensions() As String()

    Return New String() {"Icons"}

  End Function

  Protected Overrides Function AllowsMultiSelect() As Boolean

    Return True

  End Function

  ''' <summary>
  ''' Column 1 takes whatever width the other four columns leave, less a 10-pixel margin. For
  ''' example, a width of 600 with the others at 30, 80, 80 and 80 gives 600 - 10 - 270 = 320.
  ''' </summary>
  Private Sub ItemsListView_Resize(ByVal sender As Object, _
            ByVal e As EventArgs)

    Me.ItemsListView.Columns(1).Width = Me.ItemsListView.Width - _
        10 - _
         ( _
          Me.ItemsListView.Columns(0).Width + _
          Me.ItemsListView.Columns(2).Width + _
          Me.ItemsListView.Columns(3).Width + _
          Me.ItemsListView.Columns(4).Width _
         )

  End Sub

  ''' <summary>
  ''' Column 1 of the icons list gets the rest of the width after columns 0, 2 and 3, less a
  ''' 30-pixel margin.
  ''' </summary>
  Private Sub IconsListView_Resize(ByVal sender As Object, _
          ByVal e As EventArgs)

    Me.IconsListView.Columns(1).Width = Me.IconsListView.Width - _
        Me.IconsListView.Columns(0).Width - _
        Me.IconsListView.Columns(3).Width - _
        Me.IconsListView.Columns(2).Width - _
        30

  End Sub

  ''' <summary>
  ''' A reload on this page only clears the downloads and rebuilds nothing else.
  ''' </summary>
  Protected Overrides Sub ReloadData()

    Call Me.DownloadsClear()

  End Sub

  Protected Overrides Function GetFileList() As ColoredListView

    Return Me.IconsListView

  End Function

  Protected Overrides Function GetLauncher() As LauncherButton

    Return Me.IconsActionButton

  End Function

  ''' <summary>
  ''' The three parts are joined with no separator, so the parts "A", "B" and "C" give "ABC".
  ''' </summary>
  Protected Overrides Function GetItemName(ByVal item As SetupItem) As String

    Return item.GetName() & item.GetKind() & item.GetDetail()

  End Function

  Private Sub OpenIconsCacheButton_Click(ByVal sender As Object, _
          ByVal e As EventArgs)

  End Sub

End Class
