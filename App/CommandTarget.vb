''' <summary>
''' The panel of one command: a caption over its tweak nodes, docked in the main window.
''' </summary>
Public Class CommandTarget
    Inherits UserControl

    Private ReadOnly _items As TweakNode()
    Private ReadOnly _caption As New Label() With {.Dock = DockStyle.Top, .Height = 28, .Font = New Font(FontFamily.GenericSansSerif, 11.0F, FontStyle.Bold)}
    Private ReadOnly _hint As New Label() With {.Dock = DockStyle.Top, .Height = 20}
    Private ReadOnly _body As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
    Private _loaded As Boolean

    Public Sub New(ByVal items As TweakNode())
        Me.New(False, items)
    End Sub

    Public Sub New(ByVal requiresRegistration As Boolean, ByVal items As TweakNode())
        Me.RequiresRegistration = requiresRegistration
        _items = items
        BackColor = Paths.PanelBackColor
        Controls.Add(_body)
        Controls.Add(_hint)
        Controls.Add(_caption)
        _body.Controls.AddRange(items)
    End Sub

    Public ReadOnly Property RequiresRegistration As Boolean

    ''' <summary>Sets the caption.</summary>
    Public Sub SetCaption(ByVal caption As String)
        _caption.Text = caption
    End Sub

    ''' <summary>The hint under the caption.</summary>
    Public Property Hint As String
        Get
            Return _hint.Text
        End Get
        Set(ByVal value As String)
            _hint.Text = value
        End Set
    End Property

    Public Function GetItems() As TweakNode()
        Return _items
    End Function

    ''' <summary>Each time the panel is shown: the nodes show the current values.</summary>
    Public Sub Initialize()
        For Each node As TweakNode In _items
            node.Width = Math.Max(node.Width, _body.ClientSize.Width - 25)
            node.Initialize()
        Next
    End Sub

    ''' <summary>The first time the panel is shown: the nodes load what they list.</summary>
    Public Sub Preload()
        If _loaded Then Return
        _loaded = True
        For Each node As TweakNode In _items
            node.Preload()
        Next
    End Sub
End Class

''' <summary>One part of a command's panel.</summary>
Public Class TweakNode
    Inherits UserControl

    Public Sub New()
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        MinimumSize = New Size(600, 40)
    End Sub

    Public Overridable Sub Initialize()
    End Sub

    Public Overridable Sub Preload()
    End Sub
End Class

''' <summary>A captioned group of tweak controls.</summary>
Public Class TweakCategory
    Inherits TweakNode

    Private ReadOnly _group As New GroupBox()
    Private ReadOnly _flow As New FlowLayoutPanel() With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Location = New Point(6, 18),
        .FlowDirection = FlowDirection.TopDown, .WrapContents = False}

    Public Sub New(ByVal caption As String, ByVal controls As Control())
        _group.Text = caption
        AddHandler _flow.SizeChanged, AddressOf FitGroup
        _flow.Controls.AddRange(controls)
        _group.Controls.Add(_flow)
        Me.Controls.Add(_group)
    End Sub

    ''' <summary>The group takes the size of what it holds, again whenever that changes.</summary>
    Private Sub FitGroup()
        _group.Size = New Size(Math.Max(600, _flow.Width + 12), _flow.Height + 26)
    End Sub

    Public Sub New(ByVal caption As String, ByVal control As Control)
        Me.New(caption, New Control() {control})
    End Sub

    ''' <summary>A group whose controls stand in columns of the given width.</summary>
    Public Sub New(ByVal columnWidth As Integer, ByVal caption As String, ByVal controls As Control())
        Me.New(caption, controls)
        _flow.FlowDirection = FlowDirection.LeftToRight
        _flow.WrapContents = True
        _flow.MaximumSize = New Size(Math.Max(columnWidth, 4 * (columnWidth + 12)), 0)
    End Sub
End Class

''' <summary>Makes the control that shows and sets one tweak.</summary>
Public Class TweakControlFactory
    Public Shared Function CreateControl(ByVal tweak As IBooleanTweaker) As Control
        Dim box As New CheckBox() With {.Text = tweak.Name, .AutoSize = True, .Checked = tweak.Value}
        AddHandler box.CheckedChanged, Sub()
                                           Dim old As Boolean = tweak.Value
                                           tweak.Value = box.Checked
                                           ChangeTracker.Record(tweak.Name, old, box.Checked, Sub() box.Checked = old)
                                       End Sub
        Return Described(box, tweak.Description)
    End Function

    Public Shared Function CreateControl(ByVal launcher As IProgramsLauncher) As Control
        Return Described(New Label() With {.Text = launcher.Name, .AutoSize = True}, launcher.Description)
    End Function

    ''' <summary>An interval tweak: a slider over its range.</summary>
    Public Shared Function CreateControl(ByVal tweak As F.RangeOptionBase, Optional ByVal width As Integer = 200) As Control
        Dim range As Object = tweak
        Dim bar As New TrackBar() With {.Minimum = range.MinVal, .Maximum = range.MaxVal, .SmallChange = range.Step,
            .LargeChange = range.Step, .TickFrequency = range.Step, .Width = width}
        Dim panel As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .Width = width}
        panel.Controls.Add(New Label() With {.Text = range.Name, .AutoSize = True})
        panel.Controls.Add(bar)
        Dim last As Integer = bar.Value
        AddHandler bar.ValueChanged, Sub()
                                         Dim old As Integer = last
                                         last = bar.Value
                                         ChangeTracker.Record(range.Name, old, bar.Value, Sub() bar.Value = old)
                                     End Sub
        Return panel
    End Function

    ''' <summary>A list of programs to start: a double click starts one.</summary>
    Public Shared Function CreateControl(ByVal items As Launching.ILaunchItem()) As Control
        Dim icons As New ImageList() With {.ImageSize = New Size(16, 16)}
        Dim list As New ListView() With {.View = View.Details, .SmallImageList = icons, .FullRowSelect = True, .Size = New Size(600, 180)}
        list.Columns.Add("Program", 220)
        list.Columns.Add("Description", 360)
        For Each item As Launching.ILaunchItem In items
            If item.Icon IsNot Nothing Then icons.Images.Add(item.Icon)
            list.Items.Add(New ListViewItem(New String() {DirectCast(item, Launching.LaunchItemBase).Name, item.Description},
                If(item.Icon IsNot Nothing, icons.Images.Count - 1, -1)) With {.Tag = item})
        Next
        AddHandler list.ItemActivate, Sub()
                                          For Each selected As ListViewItem In list.SelectedItems
                                              DirectCast(selected.Tag, Launching.LaunchItemBase).Launch()
                                          Next
                                      End Sub
        Return list
    End Function

    ''' <summary>An item that starts something: a button.</summary>
    Public Shared Function CreateControl(ByVal item As Launching.LaunchItemBase) As Control
        Dim button As New Button() With {.Text = item.Name, .AutoSize = True}
        AddHandler button.Click, Sub()
                                     Try
                                         item.Launch()
                                     Catch ex As Exception
                                         ErrorLogger.ShowError(ex)
                                     End Try
                                 End Sub
        Return Described(button, item.Description)
    End Function

    ''' <summary>A select tweak: a list of its options.</summary>
    Public Shared Function CreateControl(ByVal tweak As ISelectTweaker) As Control
        Dim box As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 200}
        box.Items.AddRange(tweak.Options)
        box.SelectedIndex = tweak.Value
        AddHandler box.SelectedIndexChanged, Sub()
                                                 Dim old As Integer = tweak.Value
                                                 tweak.Value = box.SelectedIndex
                                                 ChangeTracker.Record(tweak.Name, old, box.SelectedIndex, Sub() box.SelectedIndex = old)
                                             End Sub
        Dim panel As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown}
        panel.Controls.Add(New Label() With {.Text = tweak.Name, .AutoSize = True})
        panel.Controls.Add(box)
        Return Described(panel, tweak.Description)
    End Function

    Private Shared Function Described(ByVal control As Control, ByVal description As String) As Control
        If String.IsNullOrEmpty(description) Then Return control
        Dim panel As New FlowLayoutPanel() With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown}
        panel.Controls.Add(control)
        panel.Controls.Add(New Label() With {.Text = description, .AutoSize = True, .ForeColor = SystemColors.GrayText})
        Return panel
    End Function
End Class

''' <summary>The program lists of the ProgramList and ProgramGroups commands.</summary>
Public Class ProgramLauncherList
    Private Shared _tool, _admin, _panel, _setting, _utility As Launching.ILaunchItem()

    Public Shared Sub Fill()
        If _tool IsNot Nothing Then Return
        _tool = Launchers.ProgramItem.GetWindowsTools()
        _admin = Launchers.ProgramItem.GetAdminTools()
        _panel = Launchers.ProgramItem.GetLegacyTools()
        _setting = Launchers.ProgramItem.GetNetworkTools()
        _utility = Launchers.ProgramItem.GetOptionalTools()
    End Sub

    Public Shared Function GetToolLaunchers() As Launching.ILaunchItem()
        Fill()
        Return _tool
    End Function

    Public Shared Function GetAdminLaunchers() As Launching.ILaunchItem()
        Fill()
        Return _admin
    End Function

    Public Shared Function GetPanelLaunchers() As Launching.ILaunchItem()
        Fill()
        Return _panel
    End Function

    Public Shared Function GetSettingLaunchers() As Launching.ILaunchItem()
        Fill()
        Return _setting
    End Function

    Public Shared Function GetUtilityLaunchers() As Launching.ILaunchItem()
        Fill()
        Return _utility
    End Function
End Class
