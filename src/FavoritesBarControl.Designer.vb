<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavoritesBarControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.devPanel = New DevExpress.XtraEditors.PanelControl()
        Me.devPanelFavorites = New DevExpress.XtraEditors.PanelControl()
        Me.devPanelFavoritesInteriorMiddle = New DevExpress.XtraEditors.PanelControl()
        Me.devListBoxFavorites = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.devPanelFavoritesInteriorBottom = New DevExpress.XtraEditors.PanelControl()
        Me.devLinkClearFavorites = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devPanelFavoritesInteriorTop = New DevExpress.XtraEditors.PanelControl()
        Me.lblBarTitle = New DevExpress.XtraEditors.LabelControl()
        Me.devPanelSearch = New DevExpress.XtraEditors.PanelControl()
        Me.devListSearchResults = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.devButtonEditSearch = New DevExpress.XtraEditors.ButtonEdit()
        Me.devPanelFavoritesInstruction = New DevExpress.XtraEditors.PanelControl()
        Me.devRichEditInstructions = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devPictureBarIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.devPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanel.SuspendLayout()
        CType(Me.devPanelFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFavorites.SuspendLayout()
        CType(Me.devPanelFavoritesInteriorMiddle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFavoritesInteriorMiddle.SuspendLayout()
        CType(Me.devListBoxFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPanelFavoritesInteriorBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFavoritesInteriorBottom.SuspendLayout()
        CType(Me.devLinkClearFavorites.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPanelFavoritesInteriorTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFavoritesInteriorTop.SuspendLayout()
        CType(Me.devPanelSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelSearch.SuspendLayout()
        CType(Me.devListSearchResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.devButtonEditSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPanelFavoritesInstruction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFavoritesInstruction.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.devPictureBarIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'devPanel
        '
        Me.devPanel.AccessibleDescription = "A panel that displays page favorites and a search box to search for pages across" & _
    " all tools."
        Me.devPanel.AccessibleName = "Favorites and Search Panel"
        Me.devPanel.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.devPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanel.Appearance.BorderColor = System.Drawing.Color.Gray
        Me.devPanel.Appearance.Options.UseBackColor = True
        Me.devPanel.Appearance.Options.UseBorderColor = True
        Me.devPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanel.Controls.Add(Me.devPanelFavorites)
        Me.devPanel.Controls.Add(Me.devPanelSearch)
        Me.devPanel.Controls.Add(Me.devPanelFavoritesInstruction)
        Me.devPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devPanel.Location = New System.Drawing.Point(0, 0)
        Me.devPanel.Margin = New System.Windows.Forms.Padding(10)
        Me.devPanel.Name = "devPanel"
        Me.devPanel.Size = New System.Drawing.Size(878, 514)
        Me.devPanel.TabIndex = 1
        '
        'devPanelFavorites
        '
        Me.devPanelFavorites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelFavorites.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelFavorites.Appearance.Options.UseBackColor = True
        Me.devPanelFavorites.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelFavorites.Controls.Add(Me.devPanelFavoritesInteriorMiddle)
        Me.devPanelFavorites.Controls.Add(Me.devPanelFavoritesInteriorBottom)
        Me.devPanelFavorites.Controls.Add(Me.devPanelFavoritesInteriorTop)
        Me.devPanelFavorites.Location = New System.Drawing.Point(21, 9)
        Me.devPanelFavorites.Name = "devPanelFavorites"
        Me.devPanelFavorites.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.devPanelFavorites.Size = New System.Drawing.Size(250, 486)
        Me.devPanelFavorites.TabIndex = 9
        '
        'devPanelFavoritesInteriorMiddle
        '
        Me.devPanelFavoritesInteriorMiddle.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelFavoritesInteriorMiddle.Appearance.Options.UseBackColor = True
        Me.devPanelFavoritesInteriorMiddle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelFavoritesInteriorMiddle.Controls.Add(Me.devListBoxFavorites)
        Me.devPanelFavoritesInteriorMiddle.Controls.Add(Me.PanelControl1)
        Me.devPanelFavoritesInteriorMiddle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devPanelFavoritesInteriorMiddle.Location = New System.Drawing.Point(0, 58)
        Me.devPanelFavoritesInteriorMiddle.Name = "devPanelFavoritesInteriorMiddle"
        Me.devPanelFavoritesInteriorMiddle.Size = New System.Drawing.Size(240, 316)
        Me.devPanelFavoritesInteriorMiddle.TabIndex = 9
        '
        'devListBoxFavorites
        '
        Me.devListBoxFavorites.AccessibleDescription = "A list of pages marked as favorites."
        Me.devListBoxFavorites.AccessibleName = "List of pages"
        Me.devListBoxFavorites.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.devListBoxFavorites.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.devListBoxFavorites.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.devListBoxFavorites.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.devListBoxFavorites.Appearance.ForeColor = System.Drawing.Color.White
        Me.devListBoxFavorites.Appearance.Options.UseBackColor = True
        Me.devListBoxFavorites.Appearance.Options.UseFont = True
        Me.devListBoxFavorites.Appearance.Options.UseForeColor = True
        Me.devListBoxFavorites.Appearance.Options.UseTextOptions = True
        Me.devListBoxFavorites.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devListBoxFavorites.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devListBoxFavorites.Cursor = System.Windows.Forms.Cursors.Hand
        Me.devListBoxFavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devListBoxFavorites.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.devListBoxFavorites.HotTrackItems = True
        Me.devListBoxFavorites.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        Me.devListBoxFavorites.ItemHeight = 75
        Me.devListBoxFavorites.Location = New System.Drawing.Point(10, 0)
        Me.devListBoxFavorites.Name = "devListBoxFavorites"
        Me.devListBoxFavorites.Size = New System.Drawing.Size(230, 316)
        Me.devListBoxFavorites.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(10, 316)
        Me.PanelControl1.TabIndex = 13
        '
        'devPanelFavoritesInteriorBottom
        '
        Me.devPanelFavoritesInteriorBottom.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelFavoritesInteriorBottom.Appearance.Options.UseBackColor = True
        Me.devPanelFavoritesInteriorBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelFavoritesInteriorBottom.Controls.Add(Me.devLinkClearFavorites)
        Me.devPanelFavoritesInteriorBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.devPanelFavoritesInteriorBottom.Location = New System.Drawing.Point(0, 374)
        Me.devPanelFavoritesInteriorBottom.Name = "devPanelFavoritesInteriorBottom"
        Me.devPanelFavoritesInteriorBottom.Size = New System.Drawing.Size(240, 112)
        Me.devPanelFavoritesInteriorBottom.TabIndex = 12
        '
        'devLinkClearFavorites
        '
        Me.devLinkClearFavorites.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkClearFavorites.EditValue = "Delete Favorites"
        Me.devLinkClearFavorites.Location = New System.Drawing.Point(132, 15)
        Me.devLinkClearFavorites.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkClearFavorites.Name = "devLinkClearFavorites"
        Me.devLinkClearFavorites.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devLinkClearFavorites.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkClearFavorites.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkClearFavorites.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkClearFavorites.Properties.Appearance.Options.UseFont = True
        Me.devLinkClearFavorites.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkClearFavorites.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkClearFavorites.Size = New System.Drawing.Size(105, 22)
        Me.devLinkClearFavorites.TabIndex = 8
        '
        'devPanelFavoritesInteriorTop
        '
        Me.devPanelFavoritesInteriorTop.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelFavoritesInteriorTop.Appearance.Options.UseBackColor = True
        Me.devPanelFavoritesInteriorTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelFavoritesInteriorTop.Controls.Add(Me.lblBarTitle)
        Me.devPanelFavoritesInteriorTop.Controls.Add(Me.devPictureBarIcon)
        Me.devPanelFavoritesInteriorTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.devPanelFavoritesInteriorTop.Location = New System.Drawing.Point(0, 0)
        Me.devPanelFavoritesInteriorTop.Name = "devPanelFavoritesInteriorTop"
        Me.devPanelFavoritesInteriorTop.Size = New System.Drawing.Size(240, 58)
        Me.devPanelFavoritesInteriorTop.TabIndex = 4
        '
        'lblBarTitle
        '
        Me.lblBarTitle.AccessibleDescription = "Panel title that says ""Favorites"""
        Me.lblBarTitle.AccessibleName = "Panel Title"
        Me.lblBarTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.lblBarTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblBarTitle.Location = New System.Drawing.Point(42, 12)
        Me.lblBarTitle.Name = "lblBarTitle"
        Me.lblBarTitle.Size = New System.Drawing.Size(91, 31)
        Me.lblBarTitle.TabIndex = 1
        Me.lblBarTitle.Text = "Favorites"
        '
        'devPanelSearch
        '
        Me.devPanelSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelSearch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelSearch.Appearance.Options.UseBackColor = True
        Me.devPanelSearch.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelSearch.Controls.Add(Me.devListSearchResults)
        Me.devPanelSearch.Controls.Add(Me.PanelControl4)
        Me.devPanelSearch.Controls.Add(Me.PanelControl3)
        Me.devPanelSearch.Location = New System.Drawing.Point(590, 9)
        Me.devPanelSearch.Name = "devPanelSearch"
        Me.devPanelSearch.Padding = New System.Windows.Forms.Padding(0, 0, 10, 85)
        Me.devPanelSearch.Size = New System.Drawing.Size(250, 486)
        Me.devPanelSearch.TabIndex = 11
        '
        'devListSearchResults
        '
        Me.devListSearchResults.AccessibleDescription = "A list of search results"
        Me.devListSearchResults.AccessibleName = "Search results"
        Me.devListSearchResults.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.devListSearchResults.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.devListSearchResults.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.devListSearchResults.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.devListSearchResults.Appearance.ForeColor = System.Drawing.Color.White
        Me.devListSearchResults.Appearance.Options.UseBackColor = True
        Me.devListSearchResults.Appearance.Options.UseFont = True
        Me.devListSearchResults.Appearance.Options.UseForeColor = True
        Me.devListSearchResults.Appearance.Options.UseTextOptions = True
        Me.devListSearchResults.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devListSearchResults.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devListSearchResults.Cursor = System.Windows.Forms.Cursors.Hand
        Me.devListSearchResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devListSearchResults.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.devListSearchResults.HotTrackItems = True
        Me.devListSearchResults.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnClick
        Me.devListSearchResults.ItemHeight = 75
        Me.devListSearchResults.Location = New System.Drawing.Point(10, 126)
        Me.devListSearchResults.Name = "devListSearchResults"
        Me.devListSearchResults.Size = New System.Drawing.Size(230, 275)
        Me.devListSearchResults.TabIndex = 15
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(0, 126)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(10, 275)
        Me.PanelControl4.TabIndex = 14
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.PictureEdit2)
        Me.PanelControl3.Controls.Add(Me.devButtonEditSearch)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(240, 126)
        Me.PanelControl3.TabIndex = 6
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleDescription = "Instructions for using the search feature. It says ""Enter a search phrase or cli" & _
    "ck right arrow button to show all."""
        Me.LabelControl3.AccessibleName = "Search instructions"
        Me.LabelControl3.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(10, 50)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(226, 34)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Enter a search phrase or click right arrow button to show all."
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl2.Location = New System.Drawing.Point(42, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(68, 31)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Search"
        '
        'devButtonEditSearch
        '
        Me.devButtonEditSearch.Location = New System.Drawing.Point(10, 97)
        Me.devButtonEditSearch.Name = "devButtonEditSearch"
        Me.devButtonEditSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "Clear search", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Right, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "Show all pages", Nothing, Nothing, True)})
        Me.devButtonEditSearch.Size = New System.Drawing.Size(227, 22)
        Me.devButtonEditSearch.TabIndex = 4
        '
        'devPanelFavoritesInstruction
        '
        Me.devPanelFavoritesInstruction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelFavoritesInstruction.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.devPanelFavoritesInstruction.Appearance.Options.UseBackColor = True
        Me.devPanelFavoritesInstruction.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelFavoritesInstruction.Controls.Add(Me.devRichEditInstructions)
        Me.devPanelFavoritesInstruction.Controls.Add(Me.PanelControl2)
        Me.devPanelFavoritesInstruction.Location = New System.Drawing.Point(301, 9)
        Me.devPanelFavoritesInstruction.Name = "devPanelFavoritesInstruction"
        Me.devPanelFavoritesInstruction.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.devPanelFavoritesInstruction.Size = New System.Drawing.Size(250, 486)
        Me.devPanelFavoritesInstruction.TabIndex = 10
        '
        'devRichEditInstructions
        '
        Me.devRichEditInstructions.AccessibleDescription = "Instructions for using page favorites appear here. It says """""
        Me.devRichEditInstructions.AccessibleName = "Favorites instructions."
        Me.devRichEditInstructions.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devRichEditInstructions.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.devRichEditInstructions.Appearance.Text.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.devRichEditInstructions.Appearance.Text.ForeColor = System.Drawing.Color.White
        Me.devRichEditInstructions.Appearance.Text.Options.UseFont = True
        Me.devRichEditInstructions.Appearance.Text.Options.UseForeColor = True
        Me.devRichEditInstructions.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRichEditInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devRichEditInstructions.Location = New System.Drawing.Point(0, 58)
        Me.devRichEditInstructions.Margin = New System.Windows.Forms.Padding(0)
        Me.devRichEditInstructions.Name = "devRichEditInstructions"
        Me.devRichEditInstructions.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.devRichEditInstructions.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditInstructions.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditInstructions.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditInstructions.Options.VerticalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.devRichEditInstructions.ReadOnly = True
        Me.devRichEditInstructions.ShowCaretInReadOnly = False
        Me.devRichEditInstructions.Size = New System.Drawing.Size(235, 428)
        Me.devRichEditInstructions.TabIndex = 2
        Me.devRichEditInstructions.Views.SimpleView.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(69, Byte), Integer))
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.PictureEdit1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(235, 58)
        Me.PanelControl2.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleDescription = "Panel title that says ""Favorites"""
        Me.LabelControl1.AccessibleName = "Panel title"
        Me.LabelControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(42, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(91, 31)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Favorites"
        '
        'devPictureBarIcon
        '
        Me.devPictureBarIcon.EditValue = My.Resources.Resources.outlinestar32_white
        Me.devPictureBarIcon.Location = New System.Drawing.Point(0, 9)
        Me.devPictureBarIcon.Name = "devPictureBarIcon"
        Me.devPictureBarIcon.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureBarIcon.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureBarIcon.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureBarIcon.Size = New System.Drawing.Size(42, 42)
        Me.devPictureBarIcon.TabIndex = 3
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources.searchoutine_32
        Me.PictureEdit2.Location = New System.Drawing.Point(0, 9)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Size = New System.Drawing.Size(42, 42)
        Me.PictureEdit2.TabIndex = 3
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.outlinestar32_white
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 9)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Size = New System.Drawing.Size(42, 42)
        Me.PictureEdit1.TabIndex = 3
        '
        'FavoritesBarControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.Controls.Add(Me.devPanel)
        Me.Margin = New System.Windows.Forms.Padding(10)
        Me.Name = "FavoritesBarControl"
        Me.Size = New System.Drawing.Size(878, 514)
        CType(Me.devPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanel.ResumeLayout(False)
        CType(Me.devPanelFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFavorites.ResumeLayout(False)
        CType(Me.devPanelFavoritesInteriorMiddle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFavoritesInteriorMiddle.ResumeLayout(False)
        CType(Me.devListBoxFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPanelFavoritesInteriorBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFavoritesInteriorBottom.ResumeLayout(False)
        CType(Me.devLinkClearFavorites.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPanelFavoritesInteriorTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFavoritesInteriorTop.ResumeLayout(False)
        Me.devPanelFavoritesInteriorTop.PerformLayout()
        CType(Me.devPanelSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelSearch.ResumeLayout(False)
        CType(Me.devListSearchResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.devButtonEditSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPanelFavoritesInstruction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFavoritesInstruction.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.devPictureBarIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblBarTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devListBoxFavorites As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents devPictureBarIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devRichEditInstructions As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents devLinkClearFavorites As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devPanelFavorites As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelFavoritesInstruction As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelSearch As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelFavoritesInteriorTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelFavoritesInteriorMiddle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelFavoritesInteriorBottom As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devListSearchResults As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devButtonEditSearch As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

End Class
