<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Home_Screen
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Home_Screen))
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement1111 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement221 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement31 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement32 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim lbl As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devLblTagline = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkWelcomeTutorial = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkAbout = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkFavorites = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkUninstall = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkSearch = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.PictureEdit5 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.devPictureFavoritesButton = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.devPictureContentEditor = New DevExpress.XtraEditors.PictureEdit()
        Me.TileControl = New DevExpress.XtraEditors.TileControl()
        Me.tileGroupAssessment = New DevExpress.XtraEditors.TileGroup()
        Me.TileItemPracticeReadiness = New DevExpress.XtraEditors.TileItem()
        Me.TileItemChangeManagementPrimer = New DevExpress.XtraEditors.TileItem()
        Me.TileItemProviderIncentive = New DevExpress.XtraEditors.TileItem()
        Me.TileItemPracticeProfile = New DevExpress.XtraEditors.TileItem()
        Me.TileItemBaselinePracticeAssessment = New DevExpress.XtraEditors.TileItem()
        Me.TileItemGoalSetting = New DevExpress.XtraEditors.TileItem()
        Me.tileGroupPlanning = New DevExpress.XtraEditors.TileGroup()
        Me.TileItemPracticePlans = New DevExpress.XtraEditors.TileItem()
        Me.TileItemVendorSelection = New DevExpress.XtraEditors.TileItem()
        Me.tileGroupImplementation = New DevExpress.XtraEditors.TileGroup()
        Me.TileItemProjectManagementPlan = New DevExpress.XtraEditors.TileItem()
        Me.TileItemVendorManagement = New DevExpress.XtraEditors.TileItem()
        Me.tileGroupContinousQualityImprovement = New DevExpress.XtraEditors.TileGroup()
        Me.TileItemContinuousImprovement = New DevExpress.XtraEditors.TileItem()
        Me.TileItemContinousQualityImprovementPrimer = New DevExpress.XtraEditors.TileItem()
        Me.TileItemPCHMAndACORoadmap = New DevExpress.XtraEditors.TileItem()
        Me.FavoritesBarControl1 = New RendaVia.FavoritesBarControl()
        CType(Me.devLinkWelcomeTutorial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkAbout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkFavorites.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkUninstall.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPictureFavoritesButton.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPictureContentEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Lookup 2"
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devLblTagline
        '
        Me.devLblTagline.AccessibleDescription = "A large text title that says Practice Transformation Starts Here."
        Me.devLblTagline.AccessibleName = "Page title"
        Me.devLblTagline.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devLblTagline.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLblTagline.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLblTagline.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.devLblTagline.Location = New System.Drawing.Point(73, 47)
        Me.devLblTagline.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLblTagline.Name = "devLblTagline"
        Me.devLblTagline.Size = New System.Drawing.Size(442, 41)
        Me.devLblTagline.TabIndex = 0
        Me.devLblTagline.Text = "Practice Transformation Starts Here"
        '
        'devLinkWelcomeTutorial
        '
        Me.devLinkWelcomeTutorial.EditValue = "Getting Started"
        Me.devLinkWelcomeTutorial.Location = New System.Drawing.Point(85, 86)
        Me.devLinkWelcomeTutorial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkWelcomeTutorial.Name = "devLinkWelcomeTutorial"
        Me.devLinkWelcomeTutorial.Properties.AccessibleDescription = "A link that opens the Getting Started tutorial"
        Me.devLinkWelcomeTutorial.Properties.AccessibleName = "Getting started"
        Me.devLinkWelcomeTutorial.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.devLinkWelcomeTutorial.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLinkWelcomeTutorial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkWelcomeTutorial.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkWelcomeTutorial.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkWelcomeTutorial.Properties.Appearance.Options.UseFont = True
        Me.devLinkWelcomeTutorial.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkWelcomeTutorial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkWelcomeTutorial.Size = New System.Drawing.Size(111, 24)
        Me.devLinkWelcomeTutorial.TabIndex = 2
        '
        'devLinkAbout
        '
        Me.devLinkAbout.EditValue = "About"
        Me.devLinkAbout.Location = New System.Drawing.Point(377, 86)
        Me.devLinkAbout.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkAbout.Name = "devLinkAbout"
        Me.devLinkAbout.Properties.AccessibleDescription = "A link that opens the About window"
        Me.devLinkAbout.Properties.AccessibleName = "About"
        Me.devLinkAbout.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.devLinkAbout.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLinkAbout.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkAbout.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkAbout.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkAbout.Properties.Appearance.Options.UseFont = True
        Me.devLinkAbout.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkAbout.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkAbout.Size = New System.Drawing.Size(50, 24)
        Me.devLinkAbout.TabIndex = 8
        '
        'devLinkFavorites
        '
        Me.devLinkFavorites.EditValue = "Favorites"
        Me.devLinkFavorites.Location = New System.Drawing.Point(215, 86)
        Me.devLinkFavorites.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkFavorites.Name = "devLinkFavorites"
        Me.devLinkFavorites.Properties.AccessibleDescription = "A link that opens the Favorites and Search pane"
        Me.devLinkFavorites.Properties.AccessibleName = "Favorites and Search"
        Me.devLinkFavorites.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.devLinkFavorites.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLinkFavorites.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkFavorites.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkFavorites.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkFavorites.Properties.Appearance.Options.UseFont = True
        Me.devLinkFavorites.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkFavorites.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkFavorites.Size = New System.Drawing.Size(74, 24)
        Me.devLinkFavorites.TabIndex = 4
        '
        'devLinkUninstall
        '
        Me.devLinkUninstall.EditValue = "Uninstall"
        Me.devLinkUninstall.Location = New System.Drawing.Point(455, 86)
        Me.devLinkUninstall.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkUninstall.Name = "devLinkUninstall"
        Me.devLinkUninstall.Properties.AccessibleDescription = "A link that opens the Uninstall window"
        Me.devLinkUninstall.Properties.AccessibleName = "Uninstall"
        Me.devLinkUninstall.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.devLinkUninstall.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLinkUninstall.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkUninstall.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkUninstall.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkUninstall.Properties.Appearance.Options.UseFont = True
        Me.devLinkUninstall.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkUninstall.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkUninstall.Size = New System.Drawing.Size(70, 24)
        Me.devLinkUninstall.TabIndex = 10
        '
        'devLinkSearch
        '
        Me.devLinkSearch.EditValue = "Search"
        Me.devLinkSearch.Location = New System.Drawing.Point(308, 86)
        Me.devLinkSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkSearch.Name = "devLinkSearch"
        Me.devLinkSearch.Properties.AccessibleDescription = "A link that opens the Favorites and Search pane"
        Me.devLinkSearch.Properties.AccessibleName = "Favorites and Search"
        Me.devLinkSearch.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.devLinkSearch.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devLinkSearch.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkSearch.Properties.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.devLinkSearch.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkSearch.Properties.Appearance.Options.UseFont = True
        Me.devLinkSearch.Properties.Appearance.Options.UseForeColor = True
        Me.devLinkSearch.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkSearch.Size = New System.Drawing.Size(53, 24)
        Me.devLinkSearch.TabIndex = 6
        '
        'PictureEdit5
        '
        Me.PictureEdit5.EditValue = My.Resources.Resources.SearchSmall
        Me.PictureEdit5.Location = New System.Drawing.Point(288, 90)
        Me.PictureEdit5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureEdit5.Name = "PictureEdit5"
        Me.PictureEdit5.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PictureEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit5.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit5.Size = New System.Drawing.Size(19, 22)
        Me.PictureEdit5.TabIndex = 5
        Me.PictureEdit5.ToolTip = "A small light blue magnifying glass"
        '
        'PictureEdit4
        '
        Me.PictureEdit4.EditValue = My.Resources.Resources.GearSmaller
        Me.PictureEdit4.Location = New System.Drawing.Point(434, 89)
        Me.PictureEdit4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PictureEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit4.Size = New System.Drawing.Size(24, 22)
        Me.PictureEdit4.TabIndex = 9
        Me.PictureEdit4.ToolTip = "A small light blue gear symbol"
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = My.Resources.Resources.verysmallstar_blue
        Me.PictureEdit3.Location = New System.Drawing.Point(197, 90)
        Me.PictureEdit3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit3.Size = New System.Drawing.Size(19, 22)
        Me.PictureEdit3.TabIndex = 3
        Me.PictureEdit3.ToolTip = "A small light blue star"
        '
        'devPictureFavoritesButton
        '
        Me.devPictureFavoritesButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.devPictureFavoritesButton.EditValue = My.Resources.Resources.FavoritesButton
        Me.devPictureFavoritesButton.Location = New System.Drawing.Point(835, 537)
        Me.devPictureFavoritesButton.Name = "devPictureFavoritesButton"
        Me.devPictureFavoritesButton.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.devPictureFavoritesButton.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureFavoritesButton.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureFavoritesButton.Size = New System.Drawing.Size(29, 118)
        Me.devPictureFavoritesButton.TabIndex = 11
        Me.devPictureFavoritesButton.Visible = False
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.verysmallinfo_blue
        Me.PictureEdit1.Location = New System.Drawing.Point(361, 89)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit1.Size = New System.Drawing.Size(19, 22)
        Me.PictureEdit1.TabIndex = 7
        Me.PictureEdit1.ToolTip = "A small light blue letter i"
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources.verysmallplay_blue
        Me.PictureEdit2.Location = New System.Drawing.Point(69, 90)
        Me.PictureEdit2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PictureEdit2.Size = New System.Drawing.Size(20, 18)
        Me.PictureEdit2.TabIndex = 1
        Me.PictureEdit2.ToolTip = "A small light blue right facing triangle"
        '
        'devPictureContentEditor
        '
        Me.devPictureContentEditor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.devPictureContentEditor.EditValue = resources.GetObject("devPictureContentEditor.EditValue")
        Me.devPictureContentEditor.Location = New System.Drawing.Point(-1, 597)
        Me.devPictureContentEditor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devPictureContentEditor.Name = "devPictureContentEditor"
        Me.devPictureContentEditor.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.devPictureContentEditor.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureContentEditor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureContentEditor.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.devPictureContentEditor.Size = New System.Drawing.Size(37, 33)
        Me.devPictureContentEditor.TabIndex = 9
        Me.devPictureContentEditor.ToolTip = "Click to open content editor."
        '
        'TileControl
        '
        Me.TileControl.AccessibleDescription = "This is the main menu for the Practice Transformation Toolkit."
        Me.TileControl.AccessibleName = "Main Menu"
        Me.TileControl.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.TileControl.AllowDrag = False
        Me.TileControl.AppearanceGroupHighlighting.HoveredMaskColor = System.Drawing.Color.Empty
        Me.TileControl.AppearanceGroupHighlighting.MaskColor = System.Drawing.Color.Empty
        Me.TileControl.AppearanceGroupHighlighting.MaskOpacity = 0
        Me.TileControl.AppearanceGroupText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileControl.AppearanceGroupText.ForeColor = System.Drawing.Color.DarkGray
        Me.TileControl.AppearanceGroupText.Options.UseFont = True
        Me.TileControl.AppearanceGroupText.Options.UseForeColor = True
        Me.TileControl.AppearanceGroupText.Options.UseTextOptions = True
        Me.TileControl.AppearanceGroupText.TextOptions.HotkeyPrefix = DevExpress.Utils.HKeyPrefix.Show
        Me.TileControl.AppearanceItem.Hovered.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.TileControl.AppearanceItem.Hovered.Options.UseFont = True
        Me.TileControl.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Transparent
        Me.TileControl.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileControl.AppearanceText.Font = New System.Drawing.Font("Segoe UI Light", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileControl.AppearanceText.ForeColor = System.Drawing.Color.White
        Me.TileControl.AppearanceText.Options.UseFont = True
        Me.TileControl.AppearanceText.Options.UseForeColor = True
        Me.TileControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.TileControl.BackgroundImage = My.Resources.Resources.menuwallpaper
        Me.TileControl.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TileControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl.Groups.Add(Me.tileGroupAssessment)
        Me.TileControl.Groups.Add(Me.tileGroupPlanning)
        Me.TileControl.Groups.Add(Me.tileGroupImplementation)
        Me.TileControl.Groups.Add(Me.tileGroupContinousQualityImprovement)
        Me.TileControl.ItemBackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        Me.TileControl.Location = New System.Drawing.Point(0, 0)
        Me.TileControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TileControl.MaxId = 4
        Me.TileControl.Name = "TileControl"
        Me.TileControl.Padding = New System.Windows.Forms.Padding(70, 65, 17, 140)
        Me.TileControl.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.TileControl.ShowGroupText = True
        Me.TileControl.ShowText = True
        Me.TileControl.Size = New System.Drawing.Size(1006, 722)
        Me.TileControl.TabIndex = 11
        Me.TileControl.Tag = ""
        Me.TileControl.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'tileGroupAssessment
        '
        Me.tileGroupAssessment.Items.Add(Me.TileItemPracticeReadiness)
        Me.tileGroupAssessment.Items.Add(Me.TileItemChangeManagementPrimer)
        Me.tileGroupAssessment.Items.Add(Me.TileItemProviderIncentive)
        Me.tileGroupAssessment.Items.Add(Me.TileItemPracticeProfile)
        Me.tileGroupAssessment.Items.Add(Me.TileItemBaselinePracticeAssessment)
        Me.tileGroupAssessment.Items.Add(Me.TileItemGoalSetting)
        Me.tileGroupAssessment.Name = "tileGroupAssessment"
        Me.tileGroupAssessment.Text = " "
        '
        'TileItemPracticeReadiness
        '
        Me.TileItemPracticeReadiness.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.TileItemPracticeReadiness.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemPracticeReadiness.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemPracticeReadiness.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemPracticeReadiness.BackgroundImage = My.Resources.Resources.conference_48_white
        Me.TileItemPracticeReadiness.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement1.Text = "Practice Readiness Tool"
        Me.TileItemPracticeReadiness.Elements.Add(TileItemElement1)
        Me.TileItemPracticeReadiness.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemPracticeReadiness.Name = "TileItemPracticeReadiness"
        '
        'TileItemChangeManagementPrimer
        '
        Me.TileItemChangeManagementPrimer.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItemChangeManagementPrimer.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemChangeManagementPrimer.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemChangeManagementPrimer.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemChangeManagementPrimer.BackgroundImage = My.Resources.Resources.books_32_white
        Me.TileItemChangeManagementPrimer.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement11.Text = "Change Management Primer"
        Me.TileItemChangeManagementPrimer.Elements.Add(TileItemElement11)
        Me.TileItemChangeManagementPrimer.Name = "TileItemChangeManagementPrimer"
        '
        'TileItemProviderIncentive
        '
        Me.TileItemProviderIncentive.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.TileItemProviderIncentive.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemProviderIncentive.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemProviderIncentive.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemProviderIncentive.BackgroundImage = My.Resources.Resources.calculator_32_white
        Me.TileItemProviderIncentive.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement2.Text = "Provider Incentive Tool"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.TileItemProviderIncentive.Elements.Add(TileItemElement2)
        Me.TileItemProviderIncentive.Id = 0
        Me.TileItemProviderIncentive.Name = "TileItemProviderIncentive"
        '
        'TileItemPracticeProfile
        '
        Me.TileItemPracticeProfile.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(3, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.TileItemPracticeProfile.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemPracticeProfile.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemPracticeProfile.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemPracticeProfile.BackgroundImage = My.Resources.Resources.clinic_32_white
        Me.TileItemPracticeProfile.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement3.Text = "Practice Profile Tool"
        Me.TileItemPracticeProfile.Elements.Add(TileItemElement3)
        Me.TileItemPracticeProfile.Name = "TileItemPracticeProfile"
        '
        'TileItemBaselinePracticeAssessment
        '
        Me.TileItemBaselinePracticeAssessment.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.TileItemBaselinePracticeAssessment.AppearanceItem.Normal.Options.UseBackColor = True
        TileItemElement4.Text = "Baseline Practice Assessment"
        Me.TileItemBaselinePracticeAssessment.Elements.Add(TileItemElement4)
        Me.TileItemBaselinePracticeAssessment.Name = "TileItemBaselinePracticeAssessment"
        Me.TileItemBaselinePracticeAssessment.Visible = False
        '
        'TileItemGoalSetting
        '
        Me.TileItemGoalSetting.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.TileItemGoalSetting.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemGoalSetting.AppearanceItem.Normal.ForeColor = System.Drawing.Color.White
        Me.TileItemGoalSetting.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemGoalSetting.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemGoalSetting.AppearanceItem.Normal.Options.UseForeColor = True
        Me.TileItemGoalSetting.BackgroundImage = My.Resources.Resources.add_list_32_white
        Me.TileItemGoalSetting.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement5.Text = "Practice Goal Setting Tool"
        Me.TileItemGoalSetting.Elements.Add(TileItemElement5)
        Me.TileItemGoalSetting.Name = "TileItemGoalSetting"
        '
        'tileGroupPlanning
        '
        Me.tileGroupPlanning.Items.Add(Me.TileItemPracticePlans)
        Me.tileGroupPlanning.Items.Add(Me.TileItemVendorSelection)
        Me.tileGroupPlanning.Name = "tileGroupPlanning"
        Me.tileGroupPlanning.Text = " "
        '
        'TileItemPracticePlans
        '
        Me.TileItemPracticePlans.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.TileItemPracticePlans.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Transparent
        Me.TileItemPracticePlans.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemPracticePlans.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemPracticePlans.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItemPracticePlans.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemPracticePlans.BackgroundImage = My.Resources.Resources.doctor_suitecase_48_white2
        Me.TileItemPracticePlans.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement6.Text = "Practice Plans"
        Me.TileItemPracticePlans.Elements.Add(TileItemElement6)
        Me.TileItemPracticePlans.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemPracticePlans.Name = "TileItemPracticePlans"
        '
        'TileItemVendorSelection
        '
        Me.TileItemVendorSelection.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItemVendorSelection.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemVendorSelection.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemVendorSelection.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemVendorSelection.BackgroundImage = My.Resources.Resources.monitor_person_48_white
        Me.TileItemVendorSelection.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement7.Text = "Vendor Selection Tool"
        TileItemElement1111.Text = " "
        Me.TileItemVendorSelection.Elements.Add(TileItemElement7)
        Me.TileItemVendorSelection.Elements.Add(TileItemElement1111)
        Me.TileItemVendorSelection.Id = 1
        Me.TileItemVendorSelection.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemVendorSelection.Name = "TileItemVendorSelection"
        '
        'tileGroupImplementation
        '
        Me.tileGroupImplementation.Items.Add(Me.TileItemProjectManagementPlan)
        Me.tileGroupImplementation.Items.Add(Me.TileItemVendorManagement)
        Me.tileGroupImplementation.Name = "tileGroupImplementation"
        Me.tileGroupImplementation.Text = " "
        '
        'TileItemProjectManagementPlan
        '
        Me.TileItemProjectManagementPlan.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.TileItemProjectManagementPlan.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemProjectManagementPlan.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemProjectManagementPlan.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemProjectManagementPlan.BackgroundImage = My.Resources.Resources.planner_48_white2
        Me.TileItemProjectManagementPlan.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement221.Text = "EHR Project Management and Implementation Plans"
        Me.TileItemProjectManagementPlan.Elements.Add(TileItemElement221)
        Me.TileItemProjectManagementPlan.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemProjectManagementPlan.Name = "TileItemProjectManagementPlan"
        '
        'TileItemVendorManagement
        '
        Me.TileItemVendorManagement.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItemVendorManagement.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemVendorManagement.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemVendorManagement.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemVendorManagement.BackgroundImage = My.Resources.Resources.monitor_48_white2
        Me.TileItemVendorManagement.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        lbl.Text = "Vendor Management Tool"
        Me.TileItemVendorManagement.Elements.Add(lbl)
        Me.TileItemVendorManagement.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemVendorManagement.Name = "TileItemVendorManagement"
        '
        'tileGroupContinousQualityImprovement
        '
        Me.tileGroupContinousQualityImprovement.Items.Add(Me.TileItemContinuousImprovement)
        Me.tileGroupContinousQualityImprovement.Items.Add(Me.TileItemContinousQualityImprovementPrimer)
        Me.tileGroupContinousQualityImprovement.Items.Add(Me.TileItemPCHMAndACORoadmap)
        Me.tileGroupContinousQualityImprovement.Name = "tileGroupContinousQualityImprovement"
        Me.tileGroupContinousQualityImprovement.Text = " "
        '
        'TileItemContinuousImprovement
        '
        Me.TileItemContinuousImprovement.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.TileItemContinuousImprovement.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileItemContinuousImprovement.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemContinuousImprovement.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemContinuousImprovement.ContentAnimation = DevExpress.XtraEditors.TileItemContentAnimationType.ScrollRight
        TileItemElement31.Image = My.Resources.Resources.street_view_48_multi_white_2
        TileItemElement31.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement31.Text = "Continuous Improvement Tool"
        Me.TileItemContinuousImprovement.Elements.Add(TileItemElement31)
        Me.TileItemContinuousImprovement.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemContinuousImprovement.Name = "TileItemContinuousImprovement"
        '
        'TileItemContinousQualityImprovementPrimer
        '
        Me.TileItemContinousQualityImprovementPrimer.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItemContinousQualityImprovementPrimer.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemContinousQualityImprovementPrimer.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemContinousQualityImprovementPrimer.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemContinousQualityImprovementPrimer.BackgroundImage = My.Resources.Resources.books_48_white
        Me.TileItemContinousQualityImprovementPrimer.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement32.Text = "Continuous Quality Improvement Strategies Primer"
        Me.TileItemContinousQualityImprovementPrimer.Elements.Add(TileItemElement32)
        Me.TileItemContinousQualityImprovementPrimer.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItemContinousQualityImprovementPrimer.Name = "TileItemContinousQualityImprovementPrimer"
        '
        'TileItemPCHMAndACORoadmap
        '
        Me.TileItemPCHMAndACORoadmap.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TileItemPCHMAndACORoadmap.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TileItemPCHMAndACORoadmap.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItemPCHMAndACORoadmap.AppearanceItem.Normal.Options.UseFont = True
        Me.TileItemPCHMAndACORoadmap.BackgroundImage = My.Resources.Resources.map_marker_32_white
        Me.TileItemPCHMAndACORoadmap.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        Dim TileItemElement1112 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        TileItemElement1112.Text = "PCMH and ACO Roadmaps"
        Me.TileItemPCHMAndACORoadmap.Elements.Add(TileItemElement1112)
        Me.TileItemPCHMAndACORoadmap.Id = 2
        Me.TileItemPCHMAndACORoadmap.Name = "TileItemPCHMAndACORoadmap"
        '
        'FavoritesBarControl1
        '
        Me.FavoritesBarControl1.AccessibleDescription = "This is a panel that when opened displays the pages marked as favorites or allows" & _
            " you to search for a specific page across all the tools (applications) in the to" & _
            "olkit."
        Me.FavoritesBarControl1.AccessibleName = "Favorites and Search Panel"
        Me.FavoritesBarControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.FavoritesBarControl1.BackColor = System.Drawing.Color.DimGray
        Me.FavoritesBarControl1.Location = New System.Drawing.Point(542, 537)
        Me.FavoritesBarControl1.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.FavoritesBarControl1.Name = "FavoritesBarControl1"
        Me.FavoritesBarControl1.Size = New System.Drawing.Size(285, 119)
        Me.FavoritesBarControl1.TabIndex = 12
        Me.FavoritesBarControl1.Visible = False
        '
        'Home_Screen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FavoritesBarControl1)
        Me.Controls.Add(Me.PictureEdit5)
        Me.Controls.Add(Me.devLinkSearch)
        Me.Controls.Add(Me.devLinkUninstall)
        Me.Controls.Add(Me.devLinkAbout)
        Me.Controls.Add(Me.PictureEdit4)
        Me.Controls.Add(Me.PictureEdit3)
        Me.Controls.Add(Me.devLinkFavorites)
        Me.Controls.Add(Me.devPictureFavoritesButton)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.devLinkWelcomeTutorial)
        Me.Controls.Add(Me.PictureEdit2)
        Me.Controls.Add(Me.devPictureContentEditor)
        Me.Controls.Add(Me.devLblTagline)
        Me.Controls.Add(Me.TileControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Home_Screen"
        Me.Size = New System.Drawing.Size(1006, 722)
        CType(Me.devLinkWelcomeTutorial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkAbout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkFavorites.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkUninstall.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPictureFavoritesButton.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPictureContentEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TileControl As DevExpress.XtraEditors.TileControl
    Friend WithEvents tileGroupAssessment As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tileGroupPlanning As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItemPracticePlans As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemProviderIncentive As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemPracticeReadiness As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemChangeManagementPrimer As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemBaselinePracticeAssessment As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemGoalSetting As DevExpress.XtraEditors.TileItem
    Friend WithEvents tileGroupImplementation As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tileGroupContinousQualityImprovement As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItemContinousQualityImprovementPrimer As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemProjectManagementPlan As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemVendorManagement As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemVendorSelection As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItemPCHMAndACORoadmap As DevExpress.XtraEditors.TileItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents TabPageSettings As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents devLblTagline As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devPictureContentEditor As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devLinkWelcomeTutorial As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents TileItemPracticeProfile As DevExpress.XtraEditors.TileItem
    Friend WithEvents devLinkAbout As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TileItemContinuousImprovement As DevExpress.XtraEditors.TileItem
    Friend WithEvents devPictureFavoritesButton As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents FavoritesBarControl1 As RendaVia.FavoritesBarControl
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devLinkFavorites As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkUninstall As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents PictureEdit4 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devLinkSearch As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents PictureEdit5 As DevExpress.XtraEditors.PictureEdit

End Class
