Imports DevExpress.XtraEditors

Partial Public Class FileSizeView

    Private sortColumn As Integer = -1
    Private sortAscending As Boolean
    Private groups As List(Of ItemGroup(Of FileEntry))
    Private rows() As RowView
    Private files() As FileEntry

    Public Sub New()
        InitializeComponent()
        AddHandler attach.Click, AddressOf Show_Attach
        AddHandler Me.HandleCreated, AddressOf FileSizeView_HandleCreated
        DirectCast(Me, PageHost).a(ResourceLookup.b(""))
        InitButtons()
    End Sub

    Private Sub InitButtons()
        '
        Me.detach.Appearance.Options.UseForeColor = True
        Me.detach.LookAndFeel.UseDefaultLookAndFeel = False
        Me.detach.Appearance.ForeColor = ThemeColors.k
        '
        Me.scan.Appearance.Options.UseForeColor = True
        Me.scan.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scan.Appearance.ForeColor = ThemeColors.k
    End Sub

    Private Shared Sub Show_Attach(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As New InfoDialog
        f.ShowDialog()
    End Sub

    Private Sub FileSizeView_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs)
        files = DataLoader.a()
        FillFields()
        groups = New List(Of ItemGroup(Of FileEntry))
        Dim row As Integer = 0
        For Each view As RowView In rows
            If view.h IsNot Nothing Then
                Dim group As New ItemGroup(Of FileEntry)(view.c, view.f, view.d, New TextContentSource(view.h.b() & ""), view.e)
                group.i = view
                groups.Add(group)
                Me.paramView.a(group.th, 4, row)
                row += 1
            End If
        Next
        s()
        For Each group As ItemGroup(Of FileEntry) In groups
            group.b(New EventHandler(Of FileEntry)(AddressOf UpdateTotalSize))
        Next
    End Sub

    Private Sub FillFields()
        Me.paramView.BackColor = ThemeColors.i
        Me.paramView.ForeColor = ThemeColors.k
        Me.paramView.Items.Clear()
        Dim items(files.Length - 1) As ListViewItem
        rows = New RowView(files.Length - 1) {}

        For i As Integer = 0 To files.Length - 1
            rows(i) = New RowView(files(i))
            items(i) = New ListViewItem(New String() {"", files(i).g(), files(i).f() & "", "", "", "", "", ""})
        Next

        Me.paramView.Items.AddRange(items)

        For i As Integer = 0 To files.Length - 1
            Me.paramView.a(rows(i).c, 0, i)
            Me.paramView.a(rows(i).d, 3, i)
            Me.paramView.a(rows(i).g, 5, i)
            Me.paramView.a(rows(i).f, 6, i)
            Me.paramView.a(rows(i).e, 7, i)
        Next
    End Sub

    Protected Overrides Function GetGroups() As System.Collections.Generic.List(Of ItemGroup(Of FileEntry))
        Return groups
    End Function

    Protected Overrides Function GetTitle() As String
        Return ResStrings.abk
    End Function

    Protected Overrides Function GetDeleteButton() As DevExpress.XtraEditors.SimpleButton
        Return detach
    End Function

    Protected Overrides Function GetScanButton() As DevExpress.XtraEditors.SimpleButton
        Return scan
    End Function

    Protected Overrides Function GetSearchPatterns() As String()
        Return New String() {ResStrings.abk}
    End Function

    Protected Overrides Sub LogStart()
        Logger.a(ResStrings.АбонСеть_СписокУчастниковОбновлён)
        MyBase.LogStart()
    End Sub

    Protected Overrides Function CanExport() As Boolean
        Return True
    End Function

    Protected Overrides Sub UpdateTotalSize(ByVal sender As Object, ByVal item As FileEntry)
        SyncLock Me.fileView
            Dim group As ItemGroup(Of FileEntry) = CType(sender, ItemGroup(Of FileEntry))
            Dim view As RowView = CType(group.i, RowView)
            Dim total As Long = 0
            For Each entry As FileEntry In group.tk
                total += entry.kv
            Next
            view.g.Text = FormatNumber(total / 1048576.0, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            MyBase.UpdateTotalSize(sender, item)
        End SyncLock
    End Sub

    Protected Overrides Sub Reload()
        t()
    End Sub

    Private Sub FileView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles fileView.Resize
        Me.ch_folder_name.Width = Me.fileView.Width - Me.ch_ext.Width - Me.ch_user_name.Width - Me.ch_name.Width - Me.ColumnHeader1.Width - 30
    End Sub

    Private Sub ParamView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles paramView.Resize
        Me.ColumnHeader6.Width = Me.paramView.Width - Me.ColumnHeader8.Width - Me.ColumnHeader9.Width - Me.ColumnHeader10.Width - Me.ch_warr_for.Width - Me.ch_warr_on.Width - Me.ColumnHeader7.Width - Me.ColumnHeader11.Width - 30
    End Sub

    Protected Overrides Function GetFileList() As SortableListView
        Return Me.fileView
    End Function

    Protected Overrides Function GetActionButton() As IconButton
        Return Me.cmb
    End Function

    Protected Overrides Function GetItemKey(ByVal item As FileEntry) As String
        Return item.ks
    End Function

    Private Sub FileView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles fileView.ColumnClick
        If Me.sortColumn = e.Column Then
            sortAscending = Not sortAscending
        End If
        Me.sortColumn = e.Column
        If e.Column = 2 Then
            Me.fileView.ListViewItemSorter = New NumericColumnComparer(e.Column, sortAscending)
        Else
            Me.fileView.ListViewItemSorter = New TextColumnComparer(e.Column, sortAscending)
        End If
        Me.fileView.Sort()
    End Sub

    Private Class TextColumnComparer
        Implements System.Collections.IComparer

        Private columnIndex As Integer
        Private ascending As Boolean

        Public Sub New(ByVal column As Integer, ByVal isAscending As Boolean)
            columnIndex = column
            ascending = isAscending
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim sign As Integer = If(ascending, 1, -1)
            Return sign * String.Compare(CType(x, ListViewItem).SubItems(columnIndex).Text, CType(y, ListViewItem).SubItems(columnIndex).Text)
        End Function
    End Class

    Private Class NumericColumnComparer
        Implements System.Collections.IComparer

        Private columnIndex As Integer
        Private ascending As Boolean

        Public Sub New(ByVal column As Integer, ByVal isAscending As Boolean)
            columnIndex = column
            ascending = isAscending
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim sign As Integer = If(ascending, 1, -1)
            Dim result As Integer
            Try
                Dim first As Double = Double.Parse(CType(x, ListViewItem).SubItems(columnIndex).Text)
                Dim second As Double = Double.Parse(CType(y, ListViewItem).SubItems(columnIndex).Text)
                result = sign * If(first > second, -1, 1)
            Catch
                result = sign * String.Compare(CType(x, ListViewItem).SubItems(columnIndex).Text, CType(y, ListViewItem).SubItems(columnIndex).Text, StringComparison.Ordinal)
            End Try
            Return result
        End Function
    End Class

End Class
