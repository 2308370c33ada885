<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolControl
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
        Me.lblHeading = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubHeading = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelNavigation = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelMain = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.PanelZoom = New DevExpress.XtraEditors.PanelControl()
        Me.devlblZoom = New DevExpress.XtraEditors.LabelControl()
        Me.ZoomTrackBar = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.devlblZoomValue = New DevExpress.XtraEditors.LabelControl()
        Me.lblScrollMessage = New DevExpress.XtraEditors.LabelControl()
        Me.devCheckShowTutorialAtStartup = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelHeader = New DevExpress.XtraEditors.PanelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.devRichEditControlHelp = New DevExpress.XtraRichEdit.RichEditControl()
        Me.lblHelpTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PanelHelp = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.ToolSectionMenuControl1 = New ToolSectionMenuControl()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        CType(Me.PanelZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelZoom.SuspendLayout()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckShowTutorialAtStartup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeader.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHelp.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.AccessibleDescription = "This is the title of the tool or application."
        Me.lblHeading.AccessibleName = "Tool Title"
        Me.lblHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lblHeading.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.lblHeading.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(46, 7)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(304, 45)
        Me.lblHeading.TabIndex = 15
        Me.lblHeading.Text = "Title Will Appear Here"
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AccessibleDescription = "This is the section and page title."
        Me.lblSubHeading.AccessibleName = "Section and Page title."
        Me.lblSubHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lblSubHeading.AllowHtmlString = True
        Me.lblSubHeading.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubHeading.Location = New System.Drawing.Point(46, 47)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(301, 23)
        Me.lblSubHeading.TabIndex = 16
        Me.lblSubHeading.Text = "Subtitle will appear here and be smaller"
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool. Press Alt + X for shortcut key."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Home", My.Resources.Resources.HomeIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Return to the home page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(4, 4)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(69, 75)
        Me.ButtonPanelExit.TabIndex = 0
        '
        'ButtonPanelNavigation
        '
        Me.ButtonPanelNavigation.AccessibleDescription = "Buttons to move to the next or previous page.  Press Alt + N or Alt + P for short" & _
    "cut keys."
        Me.ButtonPanelNavigation.AccessibleName = "Navigation buttons"
        Me.ButtonPanelNavigation.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelNavigation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelNavigation.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelNavigation.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Previous", My.Resources.Resources.prevIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Move to the previous page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Next", My.Resources.Resources.nextIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Move to the next page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelNavigation.Font = New System.Drawing.Font("Tahoma", 7.8!)
        Me.ButtonPanelNavigation.Location = New System.Drawing.Point(874, 4)
        Me.ButtonPanelNavigation.Name = "ButtonPanelNavigation"
        Me.ButtonPanelNavigation.Size = New System.Drawing.Size(120, 75)
        Me.ButtonPanelNavigation.TabIndex = 0
        '
        'ButtonPanelMain
        '
        Me.ButtonPanelMain.AccessibleDescription = "A row of buttons to print, export, chart, mark as favorite or jump to a specific " & _
    "page."
        Me.ButtonPanelMain.AccessibleName = "Page functions"
        Me.ButtonPanelMain.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelMain.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelMain.ButtonInterval = 20
        Me.ButtonPanelMain.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Print", My.Resources.Resources.printerIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Print information from this page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Export", My.Resources.Resources.ExportToExcel, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Export data to another application.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Chart", My.Resources.Resources.Pie, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Display a graph using data from this page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Favorite", My.Resources.Resources.star_26_blue, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "Mark this page as a favorite.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Jump", My.Resources.Resources.GotoPage, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Jump to a specific page in this tool.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelMain.Location = New System.Drawing.Point(475, 4)
        Me.ButtonPanelMain.Name = "ButtonPanelMain"
        Me.ButtonPanelMain.Size = New System.Drawing.Size(296, 75)
        Me.ButtonPanelMain.TabIndex = 1
        '
        'PanelButtons
        '
        Me.PanelButtons.AccessibleDescription = "An area with a light gray background that displays buttons you can use to move th" & _
    "rough a tool (application) and access other features like printing."
        Me.PanelButtons.AccessibleName = "Navigation bar"
        Me.PanelButtons.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.PanelButtons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelButtons.Appearance.Image = My.Resources.Resources.bg_grayfooter11
        Me.PanelButtons.Appearance.Options.UseBackColor = True
        Me.PanelButtons.Appearance.Options.UseImage = True
        Me.PanelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelButtons.Controls.Add(Me.PanelZoom)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelNavigation)
        Me.PanelButtons.Controls.Add(Me.lblScrollMessage)
        Me.PanelButtons.Controls.Add(Me.devCheckShowTutorialAtStartup)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelExit)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelMain)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(0, 643)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(1006, 80)
        Me.PanelButtons.TabIndex = 20
        '
        'PanelZoom
        '
        Me.PanelZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelZoom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelZoom.Appearance.Options.UseBackColor = True
        Me.PanelZoom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelZoom.Controls.Add(Me.devlblZoom)
        Me.PanelZoom.Controls.Add(Me.ZoomTrackBar)
        Me.PanelZoom.Controls.Add(Me.devlblZoomValue)
        Me.PanelZoom.Location = New System.Drawing.Point(303, 10)
        Me.PanelZoom.Name = "PanelZoom"
        Me.PanelZoom.Size = New System.Drawing.Size(142, 67)
        Me.PanelZoom.TabIndex = 70
        '
        'devlblZoom
        '
        Me.devlblZoom.AccessibleDescription = "A label that says ""Zoom"""
        Me.devlblZoom.AccessibleName = "Page zoom label"
        Me.devlblZoom.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devlblZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoom.Location = New System.Drawing.Point(54, 45)
        Me.devlblZoom.Name = "devlblZoom"
        Me.devlblZoom.Size = New System.Drawing.Size(32, 16)
        Me.devlblZoom.TabIndex = 68
        Me.devlblZoom.Text = "Zoom"
        '
        'ZoomTrackBar
        '
        Me.ZoomTrackBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomTrackBar.EditValue = 100
        Me.ZoomTrackBar.Location = New System.Drawing.Point(3, 27)
        Me.ZoomTrackBar.Name = "ZoomTrackBar"
        Me.ZoomTrackBar.Properties.AllowUseMiddleValue = True
        Me.ZoomTrackBar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ZoomTrackBar.Properties.LargeChange = 1
        Me.ZoomTrackBar.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.ZoomTrackBar.Properties.Maximum = 200
        Me.ZoomTrackBar.Properties.Middle = 100
        Me.ZoomTrackBar.Properties.Minimum = 27
        Me.ZoomTrackBar.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.FixedThumb
        Me.ZoomTrackBar.Properties.ShowValueToolTip = True
        Me.ZoomTrackBar.Size = New System.Drawing.Size(136, 23)
        Me.ZoomTrackBar.TabIndex = 67
        Me.ZoomTrackBar.Value = 100
        '
        'devlblZoomValue
        '
        Me.devlblZoomValue.AccessibleDescription = "The percent the page is zoomed appears here."
        Me.devlblZoomValue.AccessibleName = "Page Zoom Percent"
        Me.devlblZoomValue.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.devlblZoomValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoomValue.Location = New System.Drawing.Point(54, 10)
        Me.devlblZoomValue.Name = "devlblZoomValue"
        Me.devlblZoomValue.Size = New System.Drawing.Size(39, 16)
        Me.devlblZoomValue.TabIndex = 69
        Me.devlblZoomValue.Text = "###%"
        Me.devlblZoomValue.Visible = False
        '
        'lblScrollMessage
        '
        Me.lblScrollMessage.AccessibleDescription = "An indicator that appears when there is more information than can be seen in the c" & _
    "urrent window. Scroll down to see more."
        Me.lblScrollMessage.AccessibleName = "Scroll Indicator"
        Me.lblScrollMessage.AccessibleRole = System.Windows.Forms.AccessibleRole.Indicator
        Me.lblScrollMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblScrollMessage.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblScrollMessage.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScrollMessage.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lblScrollMessage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblScrollMessage.Location = New System.Drawing.Point(777, 10)
        Me.lblScrollMessage.Name = "lblScrollMessage"
        Me.lblScrollMessage.Size = New System.Drawing.Size(91, 40)
        Me.lblScrollMessage.TabIndex = 2
        Me.lblScrollMessage.Text = "Scroll down to see more"
        '
        'devCheckShowTutorialAtStartup
        '
        Me.devCheckShowTutorialAtStartup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.devCheckShowTutorialAtStartup.Location = New System.Drawing.Point(80, 22)
        Me.devCheckShowTutorialAtStartup.Name = "devCheckShowTutorialAtStartup"
        Me.devCheckShowTutorialAtStartup.Properties.Caption = "&Show when app starts"
        Me.devCheckShowTutorialAtStartup.Size = New System.Drawing.Size(159, 20)
        Me.devCheckShowTutorialAtStartup.TabIndex = 29
        Me.devCheckShowTutorialAtStartup.Visible = False
        '
        'PanelHeader
        '
        Me.PanelHeader.AccessibleDescription = "A graphic with a dark blue background and a logo that says HealthIT.gov, National" & _
    " Learning Consortium, Advancing America's Health Care"
        Me.PanelHeader.AccessibleName = "Header graphic"
        Me.PanelHeader.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.PanelHeader.AlwaysScrollActiveControlIntoView = False
        Me.PanelHeader.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PanelHeader.Appearance.Image = My.Resources.Resources.menuwallpaper
        Me.PanelHeader.Appearance.Options.UseBackColor = True
        Me.PanelHeader.Appearance.Options.UseImage = True
        Me.PanelHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelHeader.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PanelHeader.Controls.Add(Me.lblHeading)
        Me.PanelHeader.Controls.Add(Me.ProgressBar)
        Me.PanelHeader.Controls.Add(Me.lblSubHeading)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(1006, 92)
        Me.PanelHeader.TabIndex = 22
        '
        'ProgressBar
        '
        Me.ProgressBar.EditValue = "0"
        Me.ProgressBar.Location = New System.Drawing.Point(46, 73)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressBar.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProgressBar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.ProgressBar.Size = New System.Drawing.Size(120, 10)
        Me.ProgressBar.TabIndex = 17
        '
        'devRichEditControlHelp
        '
        Me.devRichEditControlHelp.AccessibleDescription = "Help text for page appears here."
        Me.devRichEditControlHelp.AccessibleName = "Page Help text."
        Me.devRichEditControlHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.devRichEditControlHelp.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.devRichEditControlHelp.Appearance.Text.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devRichEditControlHelp.Appearance.Text.Options.UseFont = True
        Me.devRichEditControlHelp.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRichEditControlHelp.CausesValidation = False
        Me.devRichEditControlHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devRichEditControlHelp.Location = New System.Drawing.Point(10, 80)
        Me.devRichEditControlHelp.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.devRichEditControlHelp.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devRichEditControlHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.devRichEditControlHelp.Name = "devRichEditControlHelp"
        Me.devRichEditControlHelp.Options.Behavior.ShowPopupMenu = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.devRichEditControlHelp.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.devRichEditControlHelp.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControlHelp.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditControlHelp.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControlHelp.ReadOnly = True
        Me.devRichEditControlHelp.Size = New System.Drawing.Size(224, 471)
        Me.devRichEditControlHelp.TabIndex = 54
        Me.devRichEditControlHelp.TabStop = False
        Me.devRichEditControlHelp.Views.SimpleView.BackColor = System.Drawing.Color.White
        '
        'lblHelpTitle
        '
        Me.lblHelpTitle.AccessibleDescription = "A title area with the word Help"
        Me.lblHelpTitle.AccessibleName = "Help title"
        Me.lblHelpTitle.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.lblHelpTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblHelpTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHelpTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHelpTitle.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpTitle.Location = New System.Drawing.Point(10, 0)
        Me.lblHelpTitle.Name = "lblHelpTitle"
        Me.lblHelpTitle.Padding = New System.Windows.Forms.Padding(10, 40, 0, 15)
        Me.lblHelpTitle.Size = New System.Drawing.Size(224, 80)
        Me.lblHelpTitle.TabIndex = 55
        Me.lblHelpTitle.Text = "Help"
        '
        'PanelHelp
        '
        Me.PanelHelp.AccessibleDescription = "An area where page help information appears."
        Me.PanelHelp.AccessibleName = "Help panel"
        Me.PanelHelp.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.PanelHelp.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelHelp.Appearance.Options.UseBackColor = True
        Me.PanelHelp.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelHelp.Controls.Add(Me.devRichEditControlHelp)
        Me.PanelHelp.Controls.Add(Me.lblHelpTitle)
        Me.PanelHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHelp.Location = New System.Drawing.Point(0, 0)
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PanelHelp.Size = New System.Drawing.Size(234, 551)
        Me.PanelHelp.TabIndex = 57
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.AccessibleDescription = "Resizes the main and help panel if a help panel is visible."
        Me.SplitContainerControl1.AccessibleName = "Resize panel control"
        Me.SplitContainerControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grip
        Me.SplitContainerControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.SplitContainerControl1.Appearance.Options.UseBackColor = True
        Me.SplitContainerControl1.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        Me.SplitContainerControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(217, 92)
        Me.SplitContainerControl1.LookAndFeel.SkinName = "Office 2013"
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelHelp)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.ShowCaption = True
        Me.SplitContainerControl1.Size = New System.Drawing.Size(789, 551)
        Me.SplitContainerControl1.SplitterPosition = 550
        Me.SplitContainerControl1.TabIndex = 59
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'AlertControl1
        '
        Me.AlertControl1.AppearanceCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AlertControl1.AppearanceCaption.Options.UseBackColor = True
        Me.AlertControl1.AppearanceText.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AlertControl1.AppearanceText.Image = My.Resources.Resources.star_26_blue
        Me.AlertControl1.AppearanceText.Options.UseBackColor = True
        Me.AlertControl1.AppearanceText.Options.UseImage = True
        Me.AlertControl1.AutoFormDelay = 1500
        Me.AlertControl1.FormMaxCount = 1
        Me.AlertControl1.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.MoveHorizontal
        Me.AlertControl1.ShowPinButton = False
        Me.AlertControl1.ShowToolTips = False
        '
        'ToolSectionMenuControl1
        '
        Me.ToolSectionMenuControl1.AccessibleDescription = "The tool or application menu appears in this area"
        Me.ToolSectionMenuControl1.AccessibleName = "Tool Menu"
        Me.ToolSectionMenuControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.ToolSectionMenuControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolSectionMenuControl1.Location = New System.Drawing.Point(0, 92)
        Me.ToolSectionMenuControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolSectionMenuControl1.Name = "ToolSectionMenuControl1"
        Me.ToolSectionMenuControl1.ShowProgressBar = True
        Me.ToolSectionMenuControl1.Size = New System.Drawing.Size(217, 551)
        Me.ToolSectionMenuControl1.TabIndex = 58
        '
        'ToolControl
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.ToolSectionMenuControl1)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "ToolControl"
        Me.Size = New System.Drawing.Size(1006, 723)
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        CType(Me.PanelZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelZoom.ResumeLayout(False)
        Me.PanelZoom.PerformLayout()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckShowTutorialAtStartup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHelp.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelNavigation As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devRichEditControlHelp As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblHelpTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelHelp As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblScrollMessage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelMain As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents CISummaryClickControl As ContinuousImprovementStepResultsSummary
    Friend WithEvents ToolSectionMenuControl1 As ToolSectionMenuControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents devCheckShowTutorialAtStartup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents devlblZoomValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devlblZoom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ZoomTrackBar As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents PanelZoom As DevExpress.XtraEditors.PanelControl

End Class
