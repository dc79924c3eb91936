Partial Class CachePanel
    Inherits ItemBrowserBase(Of FileEntry)

#Region "IDisposable"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.DownloadsClearButton = New DevExpress.XtraEditors.SimpleButton
        Me.DownloadsViewButton = New DevExpress.XtraEditors.SimpleButton
        Me.DownloadsDetailsButton = New DevExpress.XtraEditors.SimpleButton
        Me.FilesListView = New ColoredListView
        Me.FileColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.FileSizeColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.StartColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.DurationColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.TypeColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.DFilesLabel = New DevExpress.XtraEditors.LabelControl
        Me.DownloadsListView = New ColoredListView
        Me.NumColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.DNameColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.ThreadsColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.PercentColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.UploadedColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.DownloadedColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.SizeColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.REntryCountColumnHeader = New System.Windows.Forms.ColumnHeader
        Me.RemoveCompletedButton = New LauncherButton
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Size = New System.Drawing.Size(863, 18)
        Me.TitleLabel.Text = "External Files (last download date)"
        '
        'DownloadsClearButton
        '
        Me.DownloadsClearButton.Location = New System.Drawing.Point(6, 30)
        Me.DownloadsClearButton.LookAndFeel.SkinName = "The Asphalt World"
        Me.DownloadsClearButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DownloadsClearButton.Name = "DownloadsClearButton"
        Me.DownloadsClearButton.Size = New System.Drawing.Size(157, 31)
        Me.DownloadsClearButton.TabIndex = 30
        Me.DownloadsClearButton.Text = "Clear Downloads"
        '
        'DownloadsViewButton
        '
        Me.DownloadsViewButton.Location = New System.Drawing.Point(208, 30)
        Me.DownloadsViewButton.LookAndFeel.SkinName = "The Asphalt World"
        Me.DownloadsViewButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DownloadsViewButton.Name = "DownloadsViewButton"
        Me.DownloadsViewButton.Size = New System.Drawing.Size(168, 31)
        Me.DownloadsViewButton.TabIndex = 31
        Me.DownloadsViewButton.Text = "View Downloads"
        '
        'DownloadsDetailsButton
        '
        Me.DownloadsDetailsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DownloadsDetailsButton.Enabled = False
        Me.DownloadsDetailsButton.Location = New System.Drawing.Point(701, 30)
        Me.DownloadsDetailsButton.LookAndFeel.SkinName = "The Asphalt World"
        Me.DownloadsDetailsButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DownloadsDetailsButton.Name = "DownloadsDetailsButton"
        Me.DownloadsDetailsButton.Size = New System.Drawing.Size(157, 31)
        Me.DownloadsDetailsButton.TabIndex = 32
        Me.DownloadsDetailsButton.Text = "Show Report Details"
        '
        'FilesListView
        '
        Me.FilesListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilesListView.BackColor = System.Drawing.SystemColors.Window
        Me.FilesListView.CheckBoxes = True
        Me.FilesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileColumnHeader, Me.FileSizeColumnHeader, Me.StartColumnHeader, Me.DurationColumnHeader, Me.TypeColumnHeader})
        Me.FilesListView.FullRowSelect = True
        Me.FilesListView.GridLineColor = System.Drawing.SystemColors.Highlight
        Me.FilesListView.HighlightColor = System.Drawing.SystemColors.HighlightText
        Me.FilesListView.Location = New System.Drawing.Point(6, 315)
        Me.FilesListView.Name = "FilesListView"
        Me.FilesListView.Size = New System.Drawing.Size(852, 175)
        Me.FilesListView.TabIndex = 67
        Me.FilesListView.TextColor = System.Drawing.SystemColors.Control
        Me.FilesListView.UseCompatibleStateImageBehavior = False
        AddHandler Me.FilesListView.Resize, AddressOf Me.ControlResize
        AddHandler Me.FilesListView.ColumnClick, AddressOf Me.SortColumnClick
        '
        'FileColumnHeader
        '
        Me.FileColumnHeader.Text = "Filename"
        Me.FileColumnHeader.Width = 24
        '
        'FileSizeColumnHeader
        '
        Me.FileSizeColumnHeader.Text = "URL"
        Me.FileSizeColumnHeader.Width = 291
        '
        'StartColumnHeader
        '
        Me.StartColumnHeader.Text = "Size, MB"
        Me.StartColumnHeader.Width = 71
        '
        'DurationColumnHeader
        '
        Me.DurationColumnHeader.Text = "Path Type"
        Me.DurationColumnHeader.Width = 116
        '
        'TypeColumnHeader
        '
        Me.TypeColumnHeader.Text = "Path"
        Me.TypeColumnHeader.Width = 307
        '
        'DFilesLabel
        '
        Me.DFilesLabel.Location = New System.Drawing.Point(19, 296)
        Me.DFilesLabel.Name = "DFilesLabel"
        Me.DFilesLabel.Size = New System.Drawing.Size(32, 13)
        Me.DFilesLabel.TabIndex = 66
        Me.DFilesLabel.Text = "Files:"
        '
        'DownloadsListView
        '
        Me.DownloadsListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DownloadsListView.BackColor = System.Drawing.SystemColors.Window
        Me.DownloadsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NumColumnHeader, Me.DNameColumnHeader, Me.ThreadsColumnHeader, Me.PercentColumnHeader, Me.UploadedColumnHeader, Me.DownloadedColumnHeader, Me.SizeColumnHeader, Me.REntryCountColumnHeader})
        Me.DownloadsListView.FullRowSelect = True
        Me.DownloadsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.DownloadsListView.GridLineColor = System.Drawing.SystemColors.Highlight
        Me.DownloadsListView.HighlightColor = System.Drawing.SystemColors.HighlightText
        Me.DownloadsListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.DownloadsListView.Location = New System.Drawing.Point(6, 64)
        Me.DownloadsListView.Name = "DownloadsListView"
        Me.DownloadsListView.RowCount = 25
        Me.DownloadsListView.Size = New System.Drawing.Size(852, 218)
        Me.DownloadsListView.TabIndex = 65
        Me.DownloadsListView.TextColor = System.Drawing.SystemColors.Control
        Me.DownloadsListView.UseCompatibleStateImageBehavior = False
        AddHandler Me.DownloadsListView.Resize, AddressOf Me.DownloadReportsListResize
        '
        'NumColumnHeader
        '
        Me.NumColumnHeader.Text = "Num."
        Me.NumColumnHeader.Width = 76
        '
        'DNameColumnHeader
        '
        Me.DNameColumnHeader.Text = "Report"
        Me.DNameColumnHeader.Width = 92
        '
        'ThreadsColumnHeader
        '
        Me.ThreadsColumnHeader.Text = "Date"
        Me.ThreadsColumnHeader.Width = 76
        '
        'PercentColumnHeader
        '
        Me.PercentColumnHeader.Text = "Path"
        Me.PercentColumnHeader.Width = 295
        '
        'UploadedColumnHeader
        '
        Me.UploadedColumnHeader.Text = "Path Type"
        Me.UploadedColumnHeader.Width = 70
        '
        'DownloadedColumnHeader
        '
        Me.DownloadedColumnHeader.Text = "Remove"
        Me.DownloadedColumnHeader.Width = 80
        '
        'SizeColumnHeader
        '
        Me.SizeColumnHeader.Text = "Remove With"
        Me.SizeColumnHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SizeColumnHeader.Width = 72
        '
        'REntryCountColumnHeader
        '
        Me.REntryCountColumnHeader.Text = "On Days"
        Me.REntryCountColumnHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.REntryCountColumnHeader.Width = 70
        '
        'RemoveCompletedButton
        '
        Me.RemoveCompletedButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemoveCompletedButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.RemoveCompletedButton.ButtonIcon = Nothing
        Me.RemoveCompletedButton.Location = New System.Drawing.Point(701, 283)
        Me.RemoveCompletedButton.LookAndFeel.SkinName = "The Asphalt World"
        Me.RemoveCompletedButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RemoveCompletedButton.Name = "RemoveCompletedButton"
        Me.RemoveCompletedButton.Size = New System.Drawing.Size(157, 31)
        Me.RemoveCompletedButton.TabIndex = 68
        Me.RemoveCompletedButton.Text = "Update Report"
        Me.RemoveCompletedButton.Launcher = Nothing
        '
        'CachePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Title = "External Files (last update date)"
        Me.Controls.Add(Me.RemoveCompletedButton)
        Me.Controls.Add(Me.FilesListView)
        Me.Controls.Add(Me.DFilesLabel)
        Me.Controls.Add(Me.DownloadsListView)
        Me.Controls.Add(Me.DownloadsClearButton)
        Me.Controls.Add(Me.DownloadsViewButton)
        Me.Controls.Add(Me.DownloadsDetailsButton)
        Me.Name = "ReportDownloadsTab"
        Me.Size = New System.Drawing.Size(863, 493)
        Me.Controls.SetChildIndex(Me.DownloadsDetailsButton, 0)
        Me.Controls.SetChildIndex(Me.DownloadsViewButton, 0)
        Me.Controls.SetChildIndex(Me.DownloadsClearButton, 0)
        Me.Controls.SetChildIndex(Me.TitleLabel, 0)
        Me.Controls.SetChildIndex(Me.DownloadsListView, 0)
        Me.Controls.SetChildIndex(Me.DFilesLabel, 0)
        Me.Controls.SetChildIndex(Me.FilesListView, 0)
        Me.Controls.SetChildIndex(Me.RemoveCompletedButton, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private components As System.ComponentModel.IContainer = Nothing
    Private RemoveCompletedButton As LauncherButton
    Private WithEvents DownloadsClearButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents DownloadsViewButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents DownloadsDetailsButton As DevExpress.XtraEditors.SimpleButton
    Private FilesListView As ColoredListView
    Private FileColumnHeader As System.Windows.Forms.ColumnHeader
    Private FileSizeColumnHeader As System.Windows.Forms.ColumnHeader
    Private StartColumnHeader As System.Windows.Forms.ColumnHeader
    Private DurationColumnHeader As System.Windows.Forms.ColumnHeader
    Private TypeColumnHeader As System.Windows.Forms.ColumnHeader
    Private DFilesLabel As DevExpress.XtraEditors.LabelControl
    Private DownloadsListView As ColoredListView
    Private NumColumnHeader As System.Windows.Forms.ColumnHeader
    Private DNameColumnHeader As System.Windows.Forms.ColumnHeader
    Private ThreadsColumnHeader As System.Windows.Forms.ColumnHeader
    Private PercentColumnHeader As System.Windows.Forms.ColumnHeader
    Private UploadedColumnHeader As System.Windows.Forms.ColumnHeader
    Private DownloadedColumnHeader As System.Windows.Forms.ColumnHeader
    Private SizeColumnHeader As System.Windows.Forms.ColumnHeader
    Private REntryCountColumnHeader As System.Windows.Forms.ColumnHeader
End Class
