''' <summary>
''' CachePanel shows each ItemSource as a row of the downloads list, with controls placed into
''' cells, and hands its base class the nodes, buttons and list views it works with through
''' overrides. Loading waits for the window handle: UpdateRegistration fetches the sources,
''' UpdateTaskList rebuilds the rows and the parallel tasks array, and then an ItemNode is made for
''' each row that has a report. Selecting a node runs UpdateTotalSize, which writes that node's
''' total file size in megabytes into its row. Clicking a column header re-sorts the files list with
''' one of the two nested comparers.
''' </summary>
Public Class CachePanel

    ''' <summary>
    ''' Sorts ListViewItems by the numeric value of one subitem, falling back to ordinal text order
    ''' when parsing fails.
    ''' </summary>
    Private Class NumericColumnComparer
        Implements System.Collections.IComparer

        Dim col As Integer
        Dim descending As Boolean

        Public Sub New(ByVal column As Integer, ByVal sortDescending As Boolean)
            col = column
            descending = sortDescending
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim ix As Double
            Dim iy As Double
            Dim factor As Integer

            ' The factor flips every result, so descending order needs no separate comparison
            ' code.
            If (descending = True) Then
                factor = -1
            Else
                factor = 1
            End If

            Try
                ix = Double.Parse(CType(x, ListViewItem).SubItems(col).Text)
                iy = Double.Parse(CType(y, ListViewItem).SubItems(col).Text)
                ' For example, ix=2 and iy=5 gives Math.Sign(-3) = -1, so x sorts first when
                ' ascending and last when descending; equal values give 0.
                If (ix > iy) Then
                    Return factor
                Else
                    Return factor * Math.Sign(ix - iy)
                End If

            Catch
                ' A bare Catch handles any exception raised above, such as text like "n/a" that
                ' Double.Parse rejects, and then both cells are compared ordinally as plain text.
                Return factor * String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text, StringComparison.Ordinal)
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Unlike the numeric fallback, this uses String.Compare's default culture-sensitive,
    ''' case-sensitive comparison.
    ''' </summary>
    Private Class TextColumnComparer
        Implements System.Collections.IComparer

        Dim col As Integer
        Dim descending As Boolean

        Public Sub New(ByVal column As Integer, ByVal sortDescending As Boolean)
            col = column
            descending = sortDescending
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim factor As Integer

            If (descending = True) Then
                factor = -1
            Else
                factor = 1
            End If

            Return factor * String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
        End Function
    End Class

    ''' <summary>
    ''' tasks is parallel to sname by index, and that same index is each row's position in
    ''' DownloadsListView.
    ''' </summary>
    Private tasks As ItemRow()
    Private sname As ItemSource()
    ''' <summary>
    ''' Holds nodes only for rows whose Report is set, so it can be shorter than tasks.
    ''' </summary>
    Private reports As List(Of ItemNode(Of FileEntry))

    Public Sub New()
        InitializeComponent()
        RemoveCompletedButton.LookAndFeel.SkinName = "The Asphalt World"
        DownloadsClearButton.LookAndFeel.SkinName = "The Asphalt World"
        DownloadsViewButton.LookAndFeel.SkinName = "The Asphalt World"
        DownloadsDetailsButton.LookAndFeel.SkinName = "The Asphalt World"

        AddHandler DownloadsViewButton.Click, AddressOf OnDownloadsViewButtonClick
        ' Loading is deferred until the handle exists, so the list and its cell controls are built
        ' only once the control is live.
        AddHandler HandleCreated, AddressOf UpdateRegistration

        SetColorsAndFonts()
    End Sub

    Private Sub SetColorsAndFonts()
        ' set the forecolor of the buttons
        DownloadsDetailsButton.Appearance.Options.UseForeColor = True
        DownloadsDetailsButton.LookAndFeel.UseDefaultLookAndFeel = False
        DownloadsDetailsButton.Appearance.ForeColor = AppPaths.ControlLabelsColor

        DownloadsClearButton.Appearance.Options.UseForeColor = True
        DownloadsClearButton.LookAndFeel.UseDefaultLookAndFeel = False
        DownloadsClearButton.Appearance.ForeColor = AppPaths.ControlLabelsColor

    End Sub

    Private Shared Sub OnDownloadsViewButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Call New SettingsForm().ShowDialog()
    End Sub

    Private Sub UpdateRegistration(ByVal sender As Object, ByVal e As EventArgs)
        sname = ItemSource.GetAll()
        UpdateTaskList()
        reports = New List(Of ItemNode(Of FileEntry))

        ' Add new controls
        Dim taskcount As Integer = 0

        Dim t As ItemRow
        ' taskcount advances for every row, including rows skipped for having no report, so each
        ' start button lands in column 4 of its own row.
        For Each t In tasks
            If Not (t.Report Is Nothing) Then
                Dim s As New ItemNode(Of FileEntry)(t.Status, t.DownloadCount, t.TaskName, New TextProvider(t.Report.Completed() & "Percent"), t.LastResult)
                s.AssociatedTask = t
                reports.Add(s)
                DownloadsListView.SetControl(s.StartButton, 4, taskcount)
            End If
            taskcount += 1
        Next t

        AddReportButtons()

        ' Update task selection
        Dim report As ItemNode(Of FileEntry)
        ' Handlers are attached only after all nodes exist, so every node in reports gets exactly
        ' one UpdateTotalSize subscription per call.
        For Each report In reports
            AddHandler report.Selected, AddressOf UpdateTotalSize
        Next
    End Sub

    Private Sub UpdateTaskList()
        Dim taskcount As Integer

        DownloadsListView.BackColor = AppPaths.BackgroundColor
        DownloadsListView.ForeColor = AppPaths.ControlLabelsColor

        DownloadsListView.Items.Clear()
        ' With no sources, sname.Length - 1 is -1, which makes both arrays empty, and no rows are
        ' added.
        Dim ListItems(sname.Length - 1) As ListViewItem
        ReDim tasks(sname.Length - 1)

        taskcount = 0
        While taskcount < sname.Length
            tasks(taskcount) = New ItemRow(sname(taskcount))
            ' Eight placeholder cells are created; the cells filled below with controls stay empty
            ' here.
            ListItems(taskcount) = New ListViewItem(New String() {"", sname(taskcount).GetName(), sname(taskcount).GetDate() & "Date Format", "", "", "", "", ""})
            taskcount += 1
        End While
        ' The rows are added before SetControl, so each index it is given refers to an existing
        ' row.
        DownloadsListView.Items.AddRange(ListItems)
        taskcount = 0

        While taskcount < sname.Length
            DownloadsListView.SetControl(tasks(taskcount).Status, 0, taskcount)
            DownloadsListView.SetControl(tasks(taskcount).TaskName, 3, taskcount)
            DownloadsListView.SetControl(tasks(taskcount).FileSize, 5, taskcount)
            DownloadsListView.SetControl(tasks(taskcount).DownloadCount, 6, taskcount)
            DownloadsListView.SetControl(tasks(taskcount).LastResult, 7, taskcount)
            taskcount += 1
        End While
    End Sub

    Protected Overrides Function GetItemList() As List(Of ItemNode(Of FileEntry))
        Return reports
    End Function

    Protected Overrides Function GetCaption() As String
        Return "SQL"
    End Function

    Protected Overrides Function GetSecondaryButton() As DevExpress.XtraEditors.SimpleButton
        Return DownloadsDetailsButton
    End Function

    Protected Overrides Function GetPrimaryButton() As DevExpress.XtraEditors.SimpleButton
        Return DownloadsClearButton
    End Function

    Protected Overrides Function GetFileExtensions() As String()
        Return New String() {"SaveReport"}
    End Function

    Protected Overrides Sub OnInitialize()
        Logger.Log("StartTask")
        MyBase.OnInitialize()
    End Sub

    Protected Overrides Function AllowsMultiSelect() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' sender must be an ItemNode whose AssociatedTask is an ItemRow, or the casts throw. SyncLock
    ''' on FilesListView keeps concurrent selections from overlapping.
    ''' </summary>
    Protected Overrides Sub UpdateTotalSize(ByVal sender As Object, ByVal task As FileEntry)
        SyncLock FilesListView
            Dim reportCell As ItemNode(Of FileEntry) = CType(sender, ItemNode(Of FileEntry))
            Dim taskPanel As ItemRow = CType(reportCell.AssociatedTask, ItemRow)

            Dim filesCount As Long = 0

            For Each t As FileEntry In reportCell.FilesList
                filesCount += t.FileSize
            Next t

            ' Bytes are converted to megabytes with two decimals and a leading zero, so 524288
            ' bytes shows 0.50 and 3145728 shows 3.00.
            taskPanel.FileSize.Text = FormatNumber(filesCount / (1024 * 1024), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            MyBase.UpdateTotalSize(sender, task)
        End SyncLock
    End Sub

    Protected Overrides Sub ReloadData()
        DownloadsClear()
    End Sub

    Private Sub ControlResize(ByVal sender As Object, ByVal e As EventArgs)
        ' The type column takes whatever width the other columns leave, minus a 30-pixel margin.
        TypeColumnHeader.Width = FilesListView.Width - StartColumnHeader.Width - DurationColumnHeader.Width - FileSizeColumnHeader.Width - FileColumnHeader.Width - 30
    End Sub

    Private Sub DownloadReportsListResize(ByVal sender As Object, ByVal e As EventArgs)
        ' The percent column fills the remaining width of the downloads list in the same way.
        PercentColumnHeader.Width = DownloadsListView.Width - NumColumnHeader.Width - DNameColumnHeader.Width - ThreadsColumnHeader.Width - UploadedColumnHeader.Width - DownloadedColumnHeader.Width - SizeColumnHeader.Width - REntryCountColumnHeader.Width - 30
    End Sub

    Protected Overrides Function GetFileList() As ColoredListView
        Return FilesListView
    End Function

    Protected Overrides Function GetLauncher() As LauncherButton
        Return RemoveCompletedButton
    End Function

    Protected Overrides Function GetItemName(ByVal report As FileEntry) As String
        Return report.DownloadPath
    End Function

    ''' <summary>
    ''' -1 matches no column, so the first click on any column always sorts ascending.
    ''' </summary>
    Private sortColumn As Integer = -1
    Private sortDescending As Boolean = False

    Private Sub SortColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        ' A new column resets to ascending, while clicking the same column again toggles the
        ' direction.
        If (e.Column <> sortColumn) Then
            ' Set the sort column to the new column.
            sortColumn = e.Column
            ' Set the sort order to ascending by default.
            sortDescending = False
        Else
            ' Reverse the current sort direction for this column.
            sortDescending = Not sortDescending
        End If

        ' Define Types of columns and their comparers
        If (e.Column <> 2) Then
            ' Column 2 is the only one compared numerically. After the check above, sortColumn
            ' equals e.Column, so either comparer reads the clicked column.
            FilesListView.ListViewItemSorter = New TextColumnComparer(sortColumn, sortDescending)
        Else
            FilesListView.ListViewItemSorter = New NumericColumnComparer(sortColumn, sortDescending)
        End If

        ' Perform the sort with these new sort options.
        FilesListView.Sort()
    End Sub
End Class
