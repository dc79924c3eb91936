Namespace App.RegistryScan
Partial Public Class DetailsForm
    Inherits u.BaseForm

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.IconPictureBox = New System.Windows.Forms.PictureBox()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PropertyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IconPanel.SuspendLayout()
        CType(Me.CaptionButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New System.Drawing.Point(0, -1)
        Me.CaptionLabel.Size = New System.Drawing.Size(566, 18)
        Me.CaptionLabel.Text = ScanStrings.bih()
        Me.CaptionLabel.Visible = True
        '
        'IconPanel
        '
        Me.IconPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.IconPanel.Controls.Add(Me.IconPictureBox)
        Me.IconPanel.Dock = System.Windows.Forms.DockStyle.None
        Me.IconPanel.Location = New System.Drawing.Point(27, 23)
        Me.IconPanel.Size = New System.Drawing.Size(30, 30)
        '
        'CaptionButton1
        '
        Me.CaptionButton1.Location = New System.Drawing.Point(545, 0)
        Me.CaptionButton1.Visible = False
        '
        'CaptionButton2
        '
        Me.CaptionButton2.Location = New System.Drawing.Point(527, 0)
        Me.CaptionButton2.Visible = False
        '
        'CaptionButton3
        '
        Me.CaptionButton3.Location = New System.Drawing.Point(498, 0)
        '
        'CaptionButton4
        '
        Me.CaptionButton4.Location = New System.Drawing.Point(480, 0)
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font(ScanStrings.akn(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(63, 23)
        Me.NameLabel.Name = ScanStrings.aqz()
        Me.NameLabel.Size = New System.Drawing.Size(247, 28)
        Me.NameLabel.TabIndex = 0
        '
        'IconPictureBox
        '
        Me.IconPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.IconPictureBox.Location = New System.Drawing.Point(1, 1)
        Me.IconPictureBox.Name = ScanStrings.asy()
        Me.IconPictureBox.Size = New System.Drawing.Size(26, 26)
        Me.IconPictureBox.TabIndex = 1
        Me.IconPictureBox.TabStop = False
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Location = New System.Drawing.Point(488, 304)
        Me.CloseButton.LookAndFeel.SkinName = ScanStrings.atb()
        Me.CloseButton.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CloseButton.Name = ScanStrings.cll()
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = ScanStrings.aya()
        AddHandler Me.CloseButton.Click, AddressOf Me.CloseButton_Click
        '
        'DetailsGrid
        '
        Me.DetailsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'DetailsGrid.EmbeddedNavigator
        '
        Me.DetailsGrid.EmbeddedNavigator.Name = ScanStrings.ajm()
        Me.DetailsGrid.Enabled = False
        Me.DetailsGrid.Location = New System.Drawing.Point(0, 56)
        Me.DetailsGrid.MainView = Me.DetailsView
        Me.DetailsGrid.Name = ScanStrings.biq()
        Me.DetailsGrid.Size = New System.Drawing.Size(565, 242)
        Me.DetailsGrid.TabIndex = 4
        Me.DetailsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailsView})
        '
        'DetailsView
        '
        Me.DetailsView.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DetailsView.Appearance.ColumnFilterButton.Options.UseBackColor = True
        Me.DetailsView.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        Me.DetailsView.Appearance.ColumnFilterButton.Options.UseForeColor = True
        Me.DetailsView.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsView.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DetailsView.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        Me.DetailsView.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        Me.DetailsView.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        Me.DetailsView.Appearance.Empty.BackColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.Empty.Options.UseBackColor = True
        Me.DetailsView.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.EvenRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.EvenRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.DetailsView.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DetailsView.Appearance.FilterCloseButton.Options.UseBackColor = True
        Me.DetailsView.Appearance.FilterCloseButton.Options.UseBorderColor = True
        Me.DetailsView.Appearance.FilterCloseButton.Options.UseForeColor = True
        Me.DetailsView.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.DetailsView.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.FilterPanel.Options.UseBackColor = True
        Me.DetailsView.Appearance.FilterPanel.Options.UseForeColor = True
        Me.DetailsView.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.DetailsView.Appearance.FixedLine.Options.UseBackColor = True
        Me.DetailsView.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.FocusedCell.Options.UseBackColor = True
        Me.DetailsView.Appearance.FocusedCell.Options.UseForeColor = True
        Me.DetailsView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.DetailsView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.DetailsView.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DetailsView.Appearance.FooterPanel.Options.UseBackColor = True
        Me.DetailsView.Appearance.FooterPanel.Options.UseBorderColor = True
        Me.DetailsView.Appearance.FooterPanel.Options.UseForeColor = True
        Me.DetailsView.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.GroupButton.Options.UseBackColor = True
        Me.DetailsView.Appearance.GroupButton.Options.UseBorderColor = True
        Me.DetailsView.Appearance.GroupButton.Options.UseForeColor = True
        Me.DetailsView.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.GroupFooter.Options.UseBackColor = True
        Me.DetailsView.Appearance.GroupFooter.Options.UseBorderColor = True
        Me.DetailsView.Appearance.GroupFooter.Options.UseForeColor = True
        Me.DetailsView.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.DetailsView.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.GroupPanel.Options.UseBackColor = True
        Me.DetailsView.Appearance.GroupPanel.Options.UseForeColor = True
        Me.DetailsView.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.DetailsView.Appearance.GroupRow.Font = New System.Drawing.Font(ScanStrings.cnp(), 8.0!)
        Me.DetailsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.GroupRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.GroupRow.Options.UseBorderColor = True
        Me.DetailsView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.DetailsView.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.DetailsView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.DetailsView.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.DetailsView.Appearance.HeaderPanel.Options.UseBorderColor = True
        Me.DetailsView.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.DetailsView.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.DetailsView.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.DetailsView.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.DetailsView.Appearance.HorzLine.Options.UseBackColor = True
        Me.DetailsView.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.OddRow.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.OddRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.OddRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DetailsView.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.DetailsView.Appearance.Preview.Options.UseBackColor = True
        Me.DetailsView.Appearance.Preview.Options.UseForeColor = True
        Me.DetailsView.Appearance.Row.BackColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.Row.ForeColor = System.Drawing.Color.Black
        Me.DetailsView.Appearance.Row.Options.UseBackColor = True
        Me.DetailsView.Appearance.Row.Options.UseForeColor = True
        Me.DetailsView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.RowSeparator.Options.UseBackColor = True
        Me.DetailsView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.DetailsView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        Me.DetailsView.Appearance.SelectedRow.Options.UseBackColor = True
        Me.DetailsView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.DetailsView.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.DetailsView.Appearance.VertLine.Options.UseBackColor = True
        Me.DetailsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.PropertyColumn, Me.ValueColumn})
        Me.DetailsView.GridControl = Me.DetailsGrid
        Me.DetailsView.Name = ScanStrings.bir()
        Me.DetailsView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DetailsView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.DetailsView.OptionsSelection.EnableAppearanceHideSelection = False
        Me.DetailsView.OptionsSelection.UseIndicatorForSelection = False
        Me.DetailsView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailsView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailsView.OptionsView.ShowColumnHeaders = False
        Me.DetailsView.OptionsView.ShowDetailButtons = False
        Me.DetailsView.OptionsView.ShowGroupPanel = False
        Me.DetailsView.PaintStyleName = ScanStrings.cnq()
        '
        'PropertyColumn
        '
        Me.PropertyColumn.AppearanceCell.Font = New System.Drawing.Font(ScanStrings.cnp(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PropertyColumn.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.PropertyColumn.AppearanceCell.Options.UseFont = True
        Me.PropertyColumn.AppearanceCell.Options.UseForeColor = True
        Me.PropertyColumn.Caption = ScanStrings.cnr()
        Me.PropertyColumn.FieldName = ScanStrings.cnr()
        Me.PropertyColumn.Name = ScanStrings.cnr()
        Me.PropertyColumn.OptionsColumn.AllowEdit = False
        Me.PropertyColumn.OptionsColumn.ReadOnly = True
        Me.PropertyColumn.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.PropertyColumn.Visible = True
        Me.PropertyColumn.VisibleIndex = 0
        Me.PropertyColumn.Width = 121
        '
        'ValueColumn
        '
        Me.ValueColumn.AppearanceCell.Font = New System.Drawing.Font(ScanStrings.cnp(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ValueColumn.AppearanceCell.ForeColor = System.Drawing.Color.Navy
        Me.ValueColumn.AppearanceCell.Options.UseFont = True
        Me.ValueColumn.AppearanceCell.Options.UseForeColor = True
        Me.ValueColumn.Caption = ScanStrings.ccm()
        Me.ValueColumn.FieldName = ScanStrings.ccm()
        Me.ValueColumn.Name = ScanStrings.ccm()
        Me.ValueColumn.OptionsColumn.AllowEdit = False
        Me.ValueColumn.OptionsColumn.ReadOnly = True
        Me.ValueColumn.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 1
        Me.ValueColumn.Width = 384
        '
        'DetailsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.SetFormSize(New System.Drawing.Size(566, 330))
        Me.Controls.Add(Me.DetailsGrid)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Name = ScanStrings.cns()
        Me.Text = ScanStrings.bih()
        Me.Controls.SetChildIndex(Me.CloseButton, 0)
        Me.Controls.SetChildIndex(Me.NameLabel, 0)
        Me.Controls.SetChildIndex(Me.DetailsGrid, 0)
        Me.Controls.SetChildIndex(Me.IconPanel, 0)
        Me.Controls.SetChildIndex(Me.CaptionLabel, 0)
        Me.Controls.SetChildIndex(Me.CaptionButton4, 0)
        Me.Controls.SetChildIndex(Me.CaptionButton1, 0)
        Me.Controls.SetChildIndex(Me.CaptionButton2, 0)
        Me.Controls.SetChildIndex(Me.CaptionButton3, 0)
        Me.IconPanel.ResumeLayout(False)
        CType(Me.CaptionButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionButton3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend NameLabel As System.Windows.Forms.Label
    Friend IconPictureBox As System.Windows.Forms.PictureBox
    Friend CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend DetailsGrid As DevExpress.XtraGrid.GridControl
    Friend DetailsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend PropertyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend ValueColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
End Namespace
