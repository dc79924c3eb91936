Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class FileSizeView
    Inherits ListPageBase(Of FileEntry)

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.scan = New DevExpress.XtraEditors.SimpleButton
        Me.attach = New DevExpress.XtraEditors.SimpleButton
        Me.detach = New DevExpress.XtraEditors.SimpleButton
        Me.fileView = New SortableListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ch_name = New System.Windows.Forms.ColumnHeader
        Me.ch_ext = New System.Windows.Forms.ColumnHeader
        Me.ch_user_name = New System.Windows.Forms.ColumnHeader
        Me.ch_folder_name = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.paramView = New SortableListView
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ch_warr_for = New System.Windows.Forms.ColumnHeader
        Me.ch_warr_on = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.cmb = New IconButton
        Me.SuspendLayout()
        '
        'tx_name
        '
        Me.tx_name.Location = New System.Drawing.Point(0, 0)
        Me.tx_name.Size = New System.Drawing.Size(863, 18)
        Me.tx_name.Text = ResStrings.NullString
        '
        'scan
        '
        Me.scan.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.scan.Appearance.Options.UseForeColor = True
        Me.scan.Location = New System.Drawing.Point(6, 30)
        Me.scan.LookAndFeel.SkinName = ResStrings.NullString
        Me.scan.LookAndFeel.UseDefaultLookAndFeel = False
        Me.scan.Name = ResStrings.NullString
        Me.scan.Size = New System.Drawing.Size(157, 31)
        Me.scan.TabIndex = 30
        Me.scan.Text = ResStrings.NullString
        '
        'attach
        '
        Me.attach.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.attach.Appearance.Options.UseForeColor = True
        Me.attach.Location = New System.Drawing.Point(208, 30)
        Me.attach.LookAndFeel.SkinName = ResStrings.NullString
        Me.attach.LookAndFeel.UseDefaultLookAndFeel = False
        Me.attach.Name = ResStrings.NullString
        Me.attach.Size = New System.Drawing.Size(168, 31)
        Me.attach.TabIndex = 31
        Me.attach.Text = ResStrings.NullString
        '
        'detach
        '
        Me.detach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.detach.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.detach.Appearance.Options.UseForeColor = True
        Me.detach.Enabled = False
        Me.detach.Location = New System.Drawing.Point(701, 30)
        Me.detach.LookAndFeel.SkinName = ResStrings.NullString
        Me.detach.LookAndFeel.UseDefaultLookAndFeel = False
        Me.detach.Name = ResStrings.NullString
        Me.detach.Size = New System.Drawing.Size(157, 31)
        Me.detach.TabIndex = 32
        Me.detach.Text = ResStrings.NullString
        '
        'fileView
        '
        Me.fileView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fileView.BackColor = System.Drawing.SystemColors.Window
        Me.fileView.CheckBoxes = True
        Me.fileView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ch_name, Me.ch_ext, Me.ch_user_name, Me.ch_folder_name})
        Me.fileView.FullRowSelect = True
        Me.fileView.c(System.Drawing.SystemColors.Highlight)
        Me.fileView.a(System.Drawing.SystemColors.HighlightText)
        Me.fileView.Location = New System.Drawing.Point(6, 315)
        Me.fileView.Name = ResStrings.NullString
        Me.fileView.Size = New System.Drawing.Size(852, 147)
        Me.fileView.TabIndex = 67
        Me.fileView.b(System.Drawing.SystemColors.Control)
        Me.fileView.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ResStrings.NullString
        Me.ColumnHeader1.Width = 24
        '
        'ch_name
        '
        Me.ch_name.Text = ResStrings.NullString
        Me.ch_name.Width = 291
        '
        'ch_ext
        '
        Me.ch_ext.Text = ResStrings.NullString
        Me.ch_ext.Width = 71
        '
        'ch_user_name
        '
        Me.ch_user_name.Text = ResStrings.NullString
        Me.ch_user_name.Width = 116
        '
        'ch_folder_name
        '
        Me.ch_folder_name.Text = ResStrings.NullString
        Me.ch_folder_name.Width = 307
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(19, 296)
        Me.Label1.Name = ResStrings.NullString
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = ResStrings.NullString
        '
        'paramView
        '
        Me.paramView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.paramView.BackColor = System.Drawing.SystemColors.Window
        Me.paramView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader6, Me.ch_warr_for, Me.ch_warr_on, Me.ColumnHeader7, Me.ColumnHeader11})
        Me.paramView.FullRowSelect = True
        Me.paramView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.paramView.c(System.Drawing.SystemColors.Highlight)
        Me.paramView.a(System.Drawing.SystemColors.HighlightText)
        Me.paramView.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7})
        Me.paramView.Location = New System.Drawing.Point(6, 64)
        Me.paramView.Name = ResStrings.NullString
        Me.paramView.a(25)
        Me.paramView.Size = New System.Drawing.Size(852, 218)
        Me.paramView.TabIndex = 65
        Me.paramView.b(System.Drawing.SystemColors.Control)
        Me.paramView.UseCompatibleStateImageBehavior = False
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = ResStrings.NullString
        Me.ColumnHeader8.Width = 76
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = ResStrings.NullString
        Me.ColumnHeader9.Width = 92
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = ResStrings.NullString
        Me.ColumnHeader10.Width = 76
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = ResStrings.NullString
        Me.ColumnHeader6.Width = 295
        '
        'ch_warr_for
        '
        Me.ch_warr_for.Text = ResStrings.NullString
        Me.ch_warr_for.Width = 70
        '
        'ch_warr_on
        '
        Me.ch_warr_on.Text = ResStrings.NullString
        Me.ch_warr_on.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ResStrings.NullString
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 72
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ResStrings.NullString
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 70
        '
        'cmb
        '
        Me.cmb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.cmb.Appearance.Options.UseForeColor = True
        Me.cmb.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb.a(CType(Nothing, System.Drawing.Icon))
        Me.cmb.Location = New System.Drawing.Point(701, 283)
        Me.cmb.LookAndFeel.SkinName = ResStrings.NullString
        Me.cmb.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmb.Name = ResStrings.NullString
        Me.cmb.Size = New System.Drawing.Size(157, 31)
        Me.cmb.TabIndex = 68
        Me.cmb.Text = ResStrings.NullString
        Me.cmb.a(CType(Nothing, ToolTipSource))
        '
        'FileSizeView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.c(ResStrings.NullString)
        Me.Controls.Add(Me.cmb)
        Me.Controls.Add(Me.fileView)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.paramView)
        Me.Controls.Add(Me.scan)
        Me.Controls.Add(Me.attach)
        Me.Controls.Add(Me.detach)
        Me.Name = ResStrings.NullString
        Me.Size = New System.Drawing.Size(863, 493)
        Me.Controls.SetChildIndex(Me.detach, 0)
        Me.Controls.SetChildIndex(Me.attach, 0)
        Me.Controls.SetChildIndex(Me.scan, 0)
        Me.Controls.SetChildIndex(Me.tx_name, 0)
        Me.Controls.SetChildIndex(Me.paramView, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.fileView, 0)
        Me.Controls.SetChildIndex(Me.cmb, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents scan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents attach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents detach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fileView As SortableListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_ext As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_user_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_folder_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents paramView As SortableListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_warr_for As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_warr_on As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmb As IconButton

#End Region
End Class
