''' <summary>
''' A page of rows (ItemNode), each with its own items, over a list that shows the items of the rows
''' loaded. The primary button loads every checked row; a row's start button loads that row; the
''' secondary button removes the checked items and reloads; the launcher reloads.
''' </summary>
Public MustInherit Class ItemBrowserBase(Of TItem)
    Inherits UserControl

    Protected TitleLabel As New Label() With {.Location = New Point(0, 0), .Height = 18, .Font = New Font(FontFamily.GenericSansSerif, 9.0F, FontStyle.Bold)}
    Private _wired As Boolean

    Public Sub New()
        Controls.Add(TitleLabel)
    End Sub

    ''' <summary>The page's title, which the designers set apart from the label's text.</summary>
    Public Property Title As String

    Public Sub SetTitle(ByVal title As String)
        Me.Title = title
    End Sub

    Protected MustOverride Function GetItemList() As List(Of ItemNode(Of TItem))
    Protected MustOverride Function GetCaption() As String
    Protected MustOverride Function GetPrimaryButton() As SimpleButton
    Protected MustOverride Function GetSecondaryButton() As SimpleButton
    ''' <summary>The page's file patterns.</summary>
    Protected MustOverride Function GetFileExtensions() As String()
    Protected MustOverride Function AllowsMultiSelect() As Boolean
    Protected MustOverride Sub ReloadData()
    Protected MustOverride Function GetFileList() As ColoredListView
    Protected MustOverride Function GetLauncher() As LauncherButton
    Protected MustOverride Function GetItemName(ByVal item As TItem) As String

    ''' <summary>Each time the page is shown.</summary>
    Public Sub Initialize()
        OnInitialize()
    End Sub

    Protected Overridable Sub OnInitialize()
    End Sub

    ''' <summary>After a row has loaded its items: the subclass shows what it sums.</summary>
    Protected Overridable Sub UpdateTotalSize(ByVal sender As Object, ByVal item As TItem)
    End Sub

    ''' <summary>Joins the rows (and, the first time, the page's buttons) to the page.</summary>
    Protected Sub AddReportButtons()
        For Each node As ItemNode(Of TItem) In GetItemList()
            AddHandler node.StartButton.Click, AddressOf node.Load
            AddHandler node.Selected, AddressOf ShowItems
        Next
        If _wired Then Return
        _wired = True
        GetFileList().MultiSelect = AllowsMultiSelect()
        AddHandler GetPrimaryButton().Click, Sub() LoadChecked()
        AddHandler GetSecondaryButton().Click, Sub() RemoveChecked()
        AddHandler GetLauncher().Click, Sub() ReloadData()
        AddHandler GetFileList().ItemChecked, Sub() GetSecondaryButton().Enabled = GetFileList().CheckedItems.Count > 0
    End Sub

    Private Sub LoadChecked()
        For Each node As ItemNode(Of TItem) In GetItemList()
            If node.GetCheck().Checked Then node.Load()
        Next
    End Sub

    ''' <summary>Lists the items of every row loaded.</summary>
    Private Sub ShowItems(ByVal sender As Object, ByVal item As TItem)
        Dim list As ColoredListView = GetFileList()
        list.BeginUpdate()
        list.Items.Clear()
        For Each node As ItemNode(Of TItem) In GetItemList()
            If node.FilesList Is Nothing Then Continue For
            For Each entry As TItem In node.FilesList
                Dim columns As New List(Of String) From {String.Empty, GetItemName(entry)}
                columns.AddRange(node.Loader.Columns(entry))
                list.Items.Add(New ListViewItem(columns.ToArray()) With {.Tag = entry, .Checked = node.Loader.IsChecked(entry)})
            Next
        Next
        list.EndUpdate()
    End Sub

    Private Sub RemoveChecked()
        Dim checkedItems = GetFileList().CheckedItems.Cast(Of ListViewItem)().Select(Function(row) row.Tag).ToList()
        For Each node As ItemNode(Of TItem) In GetItemList()
            If node.FilesList Is Nothing Then Continue For
            For Each entry As TItem In node.FilesList
                If checkedItems.Contains(entry) Then node.Loader.Remove(entry)
            Next
        Next
        ReloadData()
    End Sub

    ''' <summary>Empties the list and loads again the rows loaded before.</summary>
    Protected Sub DownloadsClear()
        GetFileList().Items.Clear()
        For Each node As ItemNode(Of TItem) In GetItemList()
            If node.FilesList IsNot Nothing Then node.Load()
        Next
    End Sub
End Class

''' <summary>Where a row of ItemBrowserBase takes its items from.</summary>
Public MustInherit Class ItemLoader(Of T)
    ''' <summary>What the row's label shows.</summary>
    Public MustOverride ReadOnly Property Text As String
    Public MustOverride Function Load() As List(Of T)

    ''' <summary>The list's columns after the item's name.</summary>
    Public Overridable Function Columns(ByVal item As T) As String()
        Return New String() {}
    End Function

    Public Overridable Function IsChecked(ByVal item As T) As Boolean
        Return False
    End Function

    Public Overridable Sub Remove(ByVal item As T)
    End Sub
End Class

''' <summary>
''' One row of ItemBrowserBase: its check, label and two buttons (which the page places in its row
''' list), the start button that loads the row, and the items loaded.
''' </summary>
Public Class ItemNode(Of T)
    Private ReadOnly _check As CheckEdit

    Public ReadOnly TextLabel As Label
    Public ReadOnly FirstButton, SecondButton As LauncherButton
    Public ReadOnly StartButton As New LauncherButton()
    Public ReadOnly Loader As ItemLoader(Of T)
    Public Property AssociatedTask As Object
    Public Property FilesList As List(Of T)
    Public Event Selected As EventHandler(Of T)

    Public Sub New(ByVal check As CheckEdit, ByVal firstButton As LauncherButton, ByVal label As Label, ByVal loader As ItemLoader(Of T), ByVal secondButton As LauncherButton)
        _check = check
        Me.FirstButton = firstButton
        TextLabel = label
        Me.Loader = loader
        Me.SecondButton = secondButton
        label.Text = loader.Text
    End Sub

    Public Function GetCheck() As CheckEdit
        Return _check
    End Function

    Public Sub Load()
        FilesList = Loader.Load()
        RaiseEvent Selected(Me, Nothing)
    End Sub
End Class

''' <summary>A list view whose cells can hold controls.</summary>
Public Class ColoredListView
    Inherits ListView

    Private ReadOnly _cells As New Dictionary(Of Control, Point)

    Public Sub New()
        View = View.Details
    End Sub

    ' Looks only: the values are held.
    Public Property GridLineColor As Color
    Public Property HighlightColor As Color
    Public Property TextColor As Color
    Public Property RowCount As Integer

    ''' <summary>Puts a control over the cell at the column and row given.</summary>
    Public Sub SetControl(ByVal control As Control, ByVal column As Integer, ByVal row As Integer)
        _cells(control) = New Point(column, row)
        Controls.Add(control)
        PlaceControls()
    End Sub

    Private Sub PlaceControls()
        If Not IsHandleCreated Then Return
        For Each cell As KeyValuePair(Of Control, Point) In _cells
            If cell.Value.Y >= Items.Count OrElse cell.Value.X >= Columns.Count Then Continue For
            Dim row As Rectangle = Items(cell.Value.Y).Bounds
            Dim left As Integer = row.Left + Columns.Cast(Of ColumnHeader)().Take(cell.Value.X).Sum(Function(column) column.Width)
            cell.Key.Bounds = New Rectangle(left, row.Top, Columns(cell.Value.X).Width, row.Height)
        Next
    End Sub

    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        PlaceControls()
    End Sub

    Protected Overrides Sub OnColumnWidthChanged(ByVal e As ColumnWidthChangedEventArgs)
        MyBase.OnColumnWidthChanged(e)
        PlaceControls()
    End Sub

    Public Sub SetHighlightColor(ByVal color As Color)
        HighlightColor = color
    End Sub

    Public Sub SetTextColor(ByVal color As Color)
        TextColor = color
    End Sub

    Public Sub SetGridLineColor(ByVal color As Color)
        GridLineColor = color
    End Sub

    Public Sub SetRowCount(ByVal rows As Integer)
        RowCount = rows
    End Sub
End Class

''' <summary>A button that starts its launcher, showing its icon.</summary>
Public Class LauncherButton
    Inherits SimpleButton

    Public Property Launcher As IProgramsLauncher

    Public Property ButtonIcon As Icon
        Get
            Return _icon
        End Get
        Set(ByVal value As Icon)
            _icon = value
            Image = If(value Is Nothing, Nothing, value.ToBitmap())
        End Set
    End Property
    Private _icon As Icon

    Public Sub SetButtonIcon(ByVal icon As Icon)
        ButtonIcon = icon
    End Sub

    Public Sub SetLauncher(ByVal launcher As IProgramsLauncher)
        Me.Launcher = launcher
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        Dim item As Launching.LaunchItemBase = TryCast(Launcher, Launching.LaunchItemBase)
        If item IsNot Nothing Then item.Launch()
    End Sub
End Class

''' <summary>A check that shows an option; the two switches the designer sets are held.</summary>
Public Class OptionCheckEdit
    Inherits CheckEdit

    Private _tweaker As IBooleanTweaker
    Private _a, _jb As Boolean

    Public Sub SetTweaker(ByVal tweaker As IBooleanTweaker)
        _tweaker = tweaker
    End Sub

    Public Sub a(ByVal value As Boolean)
        _a = value
    End Sub

    Public Sub jb(ByVal value As Boolean)
        _jb = value
    End Sub
End Class

''' <summary>Opens a file (or folder) with the program the system gives it.</summary>
Public Class FileLauncher
    Implements IProgramsLauncher, Launching.LaunchItemBase

    Private ReadOnly _path, _name As String

    Public Sub New(ByVal path As String, ByVal name As String)
        _path = path
        _name = name
    End Sub

    Public ReadOnly Property Name As String Implements IProgramsLauncher.Name, Launching.LaunchItemBase.Name
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IProgramsLauncher.Description, Launching.LaunchItemBase.Description
        Get
            Return _path
        End Get
    End Property

    Public Sub Launch() Implements Launching.LaunchItemBase.Launch
        Process.Start(_path)
    End Sub
End Class

Public Class FolderLauncher
    Inherits FileLauncher

    Public Sub New(ByVal path As String, ByVal name As String)
        MyBase.New(path, name)
    End Sub
End Class

''' <summary>The colours and folders of the pages.</summary>
Public Class AppPaths
    Public Shared ReadOnly BackgroundColor As Color = Paths.PanelBackColor
    Public Shared ReadOnly ControlLabelsColor As Color = Color.Navy
    ''' <summary>The user's local application data, where the icon cache is kept.</summary>
    Public Shared ReadOnly IconCacheFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
    ''' <summary>
    ''' The icon cache of the default user: no API names that profile's folder, so the folder of
    ''' application data shared by all users stands for it.
    ''' </summary>
    Public Shared ReadOnly DefaultUserIconCacheFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
End Class

''' <summary>Writes a line to the program's log.</summary>
Public Class Logger
    Public Shared Sub Log(ByVal message As String)
        ErrorLogger.WriteLog(message)
    End Sub
End Class
