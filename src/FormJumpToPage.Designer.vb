<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormJumpToPage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
    Me.devPanelMain = New DevExpress.XtraEditors.PanelControl()
    Me.devButtonCollapse = New DevExpress.XtraEditors.SimpleButton()
    Me.devButtonExpand = New DevExpress.XtraEditors.SimpleButton()
    Me.devGridJumpToPage = New DevExpress.XtraGrid.GridControl()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.GridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnToolID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnStepID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnSectionSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnSection = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnSpacer2 = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnPageTitle = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.RepositoryItemHyperLinkEditJump = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
    Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.RepositoryItemMemoEditPageDescription = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
    Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
    Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
    Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
    Me.lblCaption = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
    Me.PanelBottom = New DevExpress.XtraEditors.PanelControl()
    Me.ButtonCancel = New DevExpress.XtraEditors.SimpleButton()
    CType(Me.devPanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.devPanelMain.SuspendLayout()
    CType(Me.devGridJumpToPage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemHyperLinkEditJump, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemMemoEditPageDescription, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelTop.SuspendLayout()
    CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelBottom.SuspendLayout()
    Me.SuspendLayout()
    '
    'DefaultLookAndFeel1
    '
    Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
    '
    'devPanelMain
    '
    Me.devPanelMain.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.devPanelMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
    Me.devPanelMain.Controls.Add(Me.devButtonCollapse)
    Me.devPanelMain.Controls.Add(Me.devButtonExpand)
    Me.devPanelMain.Controls.Add(Me.devGridJumpToPage)
    Me.devPanelMain.Controls.Add(Me.FlowLayoutPanel2)
    Me.devPanelMain.Controls.Add(Me.FlowLayoutPanel1)
    Me.devPanelMain.Controls.Add(Me.PanelTop)
    Me.devPanelMain.Controls.Add(Me.PanelBottom)
    Me.devPanelMain.Location = New System.Drawing.Point(100, 52)
    Me.devPanelMain.Name = "devPanelMain"
    Me.devPanelMain.Size = New System.Drawing.Size(786, 524)
    Me.devPanelMain.TabIndex = 0
    '
    'devButtonCollapse
    '
    Me.devButtonCollapse.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.devButtonCollapse.Appearance.Options.UseFont = True
    Me.devButtonCollapse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    Me.devButtonCollapse.Location = New System.Drawing.Point(123, 123)
    Me.devButtonCollapse.Name = "devButtonCollapse"
    Me.devButtonCollapse.Size = New System.Drawing.Size(28, 20)
    Me.devButtonCollapse.TabIndex = 15
    Me.devButtonCollapse.Text = "-"
    Me.devButtonCollapse.ToolTip = "Collapse groupings"
    '
    'devButtonExpand
    '
    Me.devButtonExpand.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.devButtonExpand.Appearance.Options.UseFont = True
    Me.devButtonExpand.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    Me.devButtonExpand.Location = New System.Drawing.Point(157, 123)
    Me.devButtonExpand.Name = "devButtonExpand"
    Me.devButtonExpand.Size = New System.Drawing.Size(28, 20)
    Me.devButtonExpand.TabIndex = 16
    Me.devButtonExpand.Text = "+"
    Me.devButtonExpand.ToolTip = "Expand groupings"
    '
    'devGridJumpToPage
    '
    Me.devGridJumpToPage.Dock = System.Windows.Forms.DockStyle.Fill
    Me.devGridJumpToPage.Location = New System.Drawing.Point(123, 123)
    Me.devGridJumpToPage.MainView = Me.GridView1
    Me.devGridJumpToPage.Name = "devGridJumpToPage"
    Me.devGridJumpToPage.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditPageDescription, Me.RepositoryItemHyperLinkEditJump})
    Me.devGridJumpToPage.Size = New System.Drawing.Size(642, 324)
    Me.devGridJumpToPage.TabIndex = 71
    Me.devGridJumpToPage.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
    '
    'GridView1
    '
    Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
    Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
    Me.GridView1.Appearance.FocusedCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridView1.Appearance.FocusedCell.Options.UseFont = True
    Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
    Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.White
    Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 10.0!)
    Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
    Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
    Me.GridView1.Appearance.GroupRow.Options.UseFont = True
    Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
    Me.GridView1.Appearance.HideSelectionRow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridView1.Appearance.HideSelectionRow.Options.UseFont = True
    Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
    Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
    Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
    Me.GridView1.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridView1.Appearance.ViewCaption.Options.UseFont = True
    Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnID, Me.GridColumnToolID, Me.GridColumnStepID, Me.GridColumnSectionSortValue, Me.GridColumnSection, Me.GridColumnSpacer2, Me.GridColumnPageTitle, Me.GridColumnSpacer})
    Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.GridView1.GridControl = Me.devGridJumpToPage
    Me.GridView1.GroupFormat = "[#image]{1} {2}"
    Me.GridView1.GroupRowHeight = 35
    Me.GridView1.LevelIndent = 40
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
    Me.GridView1.OptionsBehavior.ReadOnly = True
    Me.GridView1.OptionsCustomization.AllowFilter = False
    Me.GridView1.OptionsCustomization.AllowGroup = False
    Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
    Me.GridView1.OptionsCustomization.AllowSort = False
    Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
    Me.GridView1.OptionsFilter.AllowFilterEditor = False
    Me.GridView1.OptionsFilter.AllowFilterIncrementalSearch = False
    Me.GridView1.OptionsFilter.AllowMRUFilterList = False
    Me.GridView1.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = False
    Me.GridView1.OptionsFilter.ShowAllTableValuesInCheckedFilterPopup = False
    Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridView1.OptionsSelection.EnableAppearanceHideSelection = False
    Me.GridView1.OptionsSelection.UseIndicatorForSelection = False
    Me.GridView1.OptionsView.RowAutoHeight = True
    Me.GridView1.OptionsView.ShowColumnHeaders = False
    Me.GridView1.OptionsView.ShowDetailButtons = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsView.ShowIndicator = False
    Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.GridView1.OptionsView.ShowViewCaption = True
    Me.GridView1.PaintStyleName = "Skin"
    Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.[Default]
    Me.GridView1.ViewCaption = "Tool Name"
    '
    'GridColumnID
    '
    Me.GridColumnID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
    Me.GridColumnID.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridColumnID.AppearanceCell.Options.UseBackColor = True
    Me.GridColumnID.AppearanceCell.Options.UseFont = True
    Me.GridColumnID.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnID.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.GridColumnID.Caption = "ID"
    Me.GridColumnID.FieldName = "ID"
    Me.GridColumnID.Name = "GridColumnID"
    '
    'GridColumnToolID
    '
    Me.GridColumnToolID.Caption = "ToolID"
    Me.GridColumnToolID.FieldName = "ToolID"
    Me.GridColumnToolID.Name = "GridColumnToolID"
    '
    'GridColumnStepID
    '
    Me.GridColumnStepID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
    Me.GridColumnStepID.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridColumnStepID.AppearanceCell.Options.UseBackColor = True
    Me.GridColumnStepID.AppearanceCell.Options.UseFont = True
    Me.GridColumnStepID.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnStepID.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.GridColumnStepID.Caption = "Step ID"
    Me.GridColumnStepID.FieldName = "StepID"
    Me.GridColumnStepID.Name = "GridColumnStepID"
    '
    'GridColumnSectionSortValue
    '
    Me.GridColumnSectionSortValue.Caption = "Section Sort Value"
    Me.GridColumnSectionSortValue.FieldName = "SectionSortValue"
    Me.GridColumnSectionSortValue.Name = "GridColumnSectionSortValue"
    '
    'GridColumnSection
    '
    Me.GridColumnSection.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
    Me.GridColumnSection.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridColumnSection.AppearanceCell.Options.UseBackColor = True
    Me.GridColumnSection.AppearanceCell.Options.UseFont = True
    Me.GridColumnSection.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnSection.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.GridColumnSection.Caption = "Section"
    Me.GridColumnSection.FieldName = "Section"
    Me.GridColumnSection.Name = "GridColumnSection"
    '
    'GridColumnSpacer2
    '
    Me.GridColumnSpacer2.Caption = " "
    Me.GridColumnSpacer2.FieldName = "GridColumnSpacer2"
    Me.GridColumnSpacer2.Name = "GridColumnSpacer2"
    Me.GridColumnSpacer2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
    Me.GridColumnSpacer2.Visible = True
    Me.GridColumnSpacer2.VisibleIndex = 0
    Me.GridColumnSpacer2.Width = 20
    '
    'GridColumnPageTitle
    '
    Me.GridColumnPageTitle.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridColumnPageTitle.AppearanceCell.Options.UseFont = True
    Me.GridColumnPageTitle.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnPageTitle.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.GridColumnPageTitle.Caption = "Page"
    Me.GridColumnPageTitle.ColumnEdit = Me.RepositoryItemHyperLinkEditJump
    Me.GridColumnPageTitle.FieldName = "PageTitle"
    Me.GridColumnPageTitle.MinWidth = 200
    Me.GridColumnPageTitle.Name = "GridColumnPageTitle"
    Me.GridColumnPageTitle.Visible = True
    Me.GridColumnPageTitle.VisibleIndex = 1
    Me.GridColumnPageTitle.Width = 537
    '
    'RepositoryItemHyperLinkEditJump
    '
    Me.RepositoryItemHyperLinkEditJump.AutoHeight = False
    Me.RepositoryItemHyperLinkEditJump.Name = "RepositoryItemHyperLinkEditJump"
    '
    'GridColumnSpacer
    '
    Me.GridColumnSpacer.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.GridColumnSpacer.AppearanceCell.Options.UseFont = True
    Me.GridColumnSpacer.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnSpacer.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.GridColumnSpacer.Caption = " "
    Me.GridColumnSpacer.FieldName = "GridColumnSpacer"
    Me.GridColumnSpacer.Name = "GridColumnSpacer"
    Me.GridColumnSpacer.UnboundType = DevExpress.Data.UnboundColumnType.[String]
    Me.GridColumnSpacer.Visible = True
    Me.GridColumnSpacer.VisibleIndex = 2
    Me.GridColumnSpacer.Width = 43
    '
    'RepositoryItemMemoEditPageDescription
    '
    Me.RepositoryItemMemoEditPageDescription.Name = "RepositoryItemMemoEditPageDescription"
    Me.RepositoryItemMemoEditPageDescription.ReadOnly = True
    Me.RepositoryItemMemoEditPageDescription.ScrollBars = System.Windows.Forms.ScrollBars.None
    '
    'FlowLayoutPanel2
    '
    Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.White
    Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
    Me.FlowLayoutPanel2.Location = New System.Drawing.Point(765, 123)
    Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
    Me.FlowLayoutPanel2.Size = New System.Drawing.Size(19, 324)
    Me.FlowLayoutPanel2.TabIndex = 70
    '
    'FlowLayoutPanel1
    '
    Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
    Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
    Me.FlowLayoutPanel1.Location = New System.Drawing.Point(2, 123)
    Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
    Me.FlowLayoutPanel1.Size = New System.Drawing.Size(121, 324)
    Me.FlowLayoutPanel1.TabIndex = 68
    '
    'PanelTop
    '
    Me.PanelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelTop.Controls.Add(Me.lblCaption)
    Me.PanelTop.Controls.Add(Me.LabelControl1)
    Me.PanelTop.Controls.Add(Me.PictureEdit1)
    Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelTop.Location = New System.Drawing.Point(2, 2)
    Me.PanelTop.Name = "PanelTop"
    Me.PanelTop.Size = New System.Drawing.Size(782, 121)
    Me.PanelTop.TabIndex = 66
    '
    'lblCaption
    '
    Me.lblCaption.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCaption.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
    Me.lblCaption.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblCaption.Enabled = False
    Me.lblCaption.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.lblCaption.Location = New System.Drawing.Point(121, 37)
    Me.lblCaption.MinimumSize = New System.Drawing.Size(600, 0)
    Me.lblCaption.Name = "lblCaption"
    Me.lblCaption.Size = New System.Drawing.Size(600, 31)
    Me.lblCaption.TabIndex = 57
    Me.lblCaption.Text = "Jump to Page"
    '
    'LabelControl1
    '
    Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl1.Location = New System.Drawing.Point(121, 64)
    Me.LabelControl1.MinimumSize = New System.Drawing.Size(550, 0)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(550, 20)
    Me.LabelControl1.TabIndex = 59
    Me.LabelControl1.Text = "Click on a page link to jump to that page. To cancel, press Esc or select Cancel."
    '
    'PictureEdit1
    '
    Me.PictureEdit1.EditValue = My.Resources.Resources.JumpToPageInCircle
    Me.PictureEdit1.Location = New System.Drawing.Point(47, 42)
    Me.PictureEdit1.Name = "PictureEdit1"
    Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PictureEdit1.Size = New System.Drawing.Size(42, 42)
    Me.PictureEdit1.TabIndex = 58
    '
    'PanelBottom
    '
    Me.PanelBottom.Appearance.BackColor = System.Drawing.Color.White
    Me.PanelBottom.Appearance.Options.UseBackColor = True
    Me.PanelBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelBottom.Controls.Add(Me.ButtonCancel)
    Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PanelBottom.Location = New System.Drawing.Point(2, 447)
    Me.PanelBottom.Name = "PanelBottom"
    Me.PanelBottom.Size = New System.Drawing.Size(782, 75)
    Me.PanelBottom.TabIndex = 67
    '
    'ButtonCancel
    '
    Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.ButtonCancel.Location = New System.Drawing.Point(351, 24)
    Me.ButtonCancel.Name = "ButtonCancel"
    Me.ButtonCancel.Size = New System.Drawing.Size(90, 28)
    Me.ButtonCancel.TabIndex = 0
    Me.ButtonCancel.Text = "&Cancel"
    '
    'FormJumpToPage
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.ControlDark
    Me.CancelButton = Me.ButtonCancel
    Me.ClientSize = New System.Drawing.Size(992, 632)
    Me.Controls.Add(Me.devPanelMain)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FormJumpToPage"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "FormScrollableTextMessageBox"
    CType(Me.devPanelMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.devPanelMain.ResumeLayout(False)
    CType(Me.devGridJumpToPage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemHyperLinkEditJump, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemMemoEditPageDescription, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelTop.ResumeLayout(False)
    CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelBottom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelBottom.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
  Friend WithEvents devPanelMain As DevExpress.XtraEditors.PanelControl
  Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
  Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
  Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
  Friend WithEvents lblCaption As DevExpress.XtraEditors.LabelControl
  Friend WithEvents PanelBottom As DevExpress.XtraEditors.PanelControl
  Friend WithEvents ButtonCancel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents devGridJumpToPage As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnToolID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPageTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEditJump As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemMemoEditPageDescription As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnStepID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnSpacer2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSectionSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents devButtonCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonExpand As DevExpress.XtraEditors.SimpleButton
End Class
