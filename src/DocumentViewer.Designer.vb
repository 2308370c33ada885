<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentViewer))
        Me.ButtonPanelPrint = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelTop = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devRichEditControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me.lblHeading = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubHeading = New DevExpress.XtraEditors.LabelControl()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelMarkRead = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelFullScreen = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devlblZoomValue = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelFind = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devlblZoom = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelPreviousPage = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelNextPage = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ZoomTrackBar = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.PanelHeader = New DevExpress.XtraEditors.PanelControl()
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonPanelPrint
        '
        Me.ButtonPanelPrint.AccessibleDescription = "Print button"
        Me.ButtonPanelPrint.AccessibleName = "Print button"
        Me.ButtonPanelPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelPrint.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPrint.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Print", CType(My.Resources.Resources.printerIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Print the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelPrint.Location = New System.Drawing.Point(421, 6)
        Me.ButtonPanelPrint.Name = "ButtonPanelPrint"
        Me.ButtonPanelPrint.Size = New System.Drawing.Size(55, 70)
        Me.ButtonPanelPrint.TabIndex = 6
        '
        'ButtonPanelTop
        '
        Me.ButtonPanelTop.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelTop.AccessibleName = "Home button"
        Me.ButtonPanelTop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelTop.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelTop.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Top", CType(My.Resources.Resources.TopIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelTop.Location = New System.Drawing.Point(164, 6)
        Me.ButtonPanelTop.Name = "ButtonPanelTop"
        Me.ButtonPanelTop.Size = New System.Drawing.Size(64, 70)
        Me.ButtonPanelTop.TabIndex = 2
        Me.ButtonPanelTop.Visible = False
        '
        'devRichEditControl
        '
        Me.devRichEditControl.AccessibleDescription = "A panel that displays an external document within this application."
        Me.devRichEditControl.AccessibleName = "Document panel"
        Me.devRichEditControl.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.devRichEditControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRichEditControl.CausesValidation = False
        Me.devRichEditControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devRichEditControl.Location = New System.Drawing.Point(0, 92)
        Me.devRichEditControl.LookAndFeel.SkinName = "Office 2013"
        Me.devRichEditControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.devRichEditControl.Name = "devRichEditControl"
        Me.devRichEditControl.Options.Behavior.ShowPopupMenu = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.devRichEditControl.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.devRichEditControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.ReadOnly = True
        Me.devRichEditControl.Size = New System.Drawing.Size(1006, 548)
        Me.devRichEditControl.TabIndex = 1
        Me.devRichEditControl.Views.DraftView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devRichEditControl.Views.PrintLayoutView.AllowDisplayLineNumbers = False
        Me.devRichEditControl.Views.PrintLayoutView.BackColor = System.Drawing.Color.White
        Me.devRichEditControl.Views.SimpleView.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'lblHeading
        '
        Me.lblHeading.AccessibleDescription = "Tool title appears here."
        Me.lblHeading.AccessibleName = "Tool title"
        Me.lblHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lblHeading.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.lblHeading.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(54, 13)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(304, 45)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "Title Will Appear Here"
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AccessibleDescription = "Tool subtitle"
        Me.lblSubHeading.AccessibleName = "Tool subtitle"
        Me.lblSubHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.lblSubHeading.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubHeading.AutoEllipsis = True
        Me.lblSubHeading.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSubHeading.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblSubHeading.Location = New System.Drawing.Point(54, 52)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(550, 23)
        Me.lblSubHeading.TabIndex = 1
        Me.lblSubHeading.Text = "Subtitle will appear here and be smaller"
        '
        'PanelButtons
        '
        Me.PanelButtons.AccessibleDescription = "Navigation area that displays buttons to move to the next or previous step and pr" & _
    "int and exit the application."
        Me.PanelButtons.AccessibleName = "Navigation bar"
        Me.PanelButtons.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.PanelButtons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelButtons.Appearance.Image = My.Resources.Resources.bg_grayfooter11
        Me.PanelButtons.Appearance.Options.UseBackColor = True
        Me.PanelButtons.Appearance.Options.UseImage = True
        Me.PanelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelButtons.Controls.Add(Me.ButtonPanelExit)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelMarkRead)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelFullScreen)
        Me.PanelButtons.Controls.Add(Me.devlblZoomValue)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelFind)
        Me.PanelButtons.Controls.Add(Me.devlblZoom)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelPreviousPage)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelNextPage)
        Me.PanelButtons.Controls.Add(Me.ZoomTrackBar)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelTop)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelPrint)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(0, 640)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(1006, 83)
        Me.PanelButtons.TabIndex = 20
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool. Press Alt + X for shortcut key."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Home", CType(My.Resources.Resources.HomeIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Return to the home page.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(11, 6)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(69, 70)
        Me.ButtonPanelExit.TabIndex = 0
        '
        'ButtonPanelMarkRead
        '
        Me.ButtonPanelMarkRead.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelMarkRead.AccessibleName = "Home button"
        Me.ButtonPanelMarkRead.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelMarkRead.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelMarkRead.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelMarkRead.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Mark Read", CType(My.Resources.Resources.checkMarkBoldIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelMarkRead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelMarkRead.Location = New System.Drawing.Point(482, 6)
        Me.ButtonPanelMarkRead.Name = "ButtonPanelMarkRead"
        Me.ButtonPanelMarkRead.Size = New System.Drawing.Size(74, 70)
        Me.ButtonPanelMarkRead.TabIndex = 7
        Me.ButtonPanelMarkRead.Visible = False
        '
        'ButtonPanelFullScreen
        '
        Me.ButtonPanelFullScreen.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelFullScreen.AccessibleName = "Home button"
        Me.ButtonPanelFullScreen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelFullScreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelFullScreen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelFullScreen.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Full Screen", CType(My.Resources.Resources.fullscreenIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelFullScreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelFullScreen.Location = New System.Drawing.Point(86, 6)
        Me.ButtonPanelFullScreen.Name = "ButtonPanelFullScreen"
        Me.ButtonPanelFullScreen.Size = New System.Drawing.Size(72, 70)
        Me.ButtonPanelFullScreen.TabIndex = 1
        Me.ButtonPanelFullScreen.Visible = False
        '
        'devlblZoomValue
        '
        Me.devlblZoomValue.AccessibleDescription = "The percent the page is zoomed appears here."
        Me.devlblZoomValue.AccessibleName = "Page Zoom Percent"
        Me.devlblZoomValue.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.devlblZoomValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoomValue.Location = New System.Drawing.Point(882, 13)
        Me.devlblZoomValue.Name = "devlblZoomValue"
        Me.devlblZoomValue.Size = New System.Drawing.Size(39, 16)
        Me.devlblZoomValue.TabIndex = 66
        Me.devlblZoomValue.Text = "###%"
        Me.devlblZoomValue.Visible = False
        '
        'ButtonPanelFind
        '
        Me.ButtonPanelFind.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelFind.AccessibleName = "Home button"
        Me.ButtonPanelFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelFind.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelFind.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Find", CType(resources.GetObject("ButtonPanelFind.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelFind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelFind.Location = New System.Drawing.Point(354, 6)
        Me.ButtonPanelFind.Name = "ButtonPanelFind"
        Me.ButtonPanelFind.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelFind.TabIndex = 5
        Me.ButtonPanelFind.Visible = False
        '
        'devlblZoom
        '
        Me.devlblZoom.AccessibleDescription = "A label that says ""Zoom"""
        Me.devlblZoom.AccessibleName = "Page zoom label"
        Me.devlblZoom.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devlblZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoom.Location = New System.Drawing.Point(884, 55)
        Me.devlblZoom.Name = "devlblZoom"
        Me.devlblZoom.Size = New System.Drawing.Size(32, 16)
        Me.devlblZoom.TabIndex = 65
        Me.devlblZoom.Text = "Zoom"
        '
        'ButtonPanelPreviousPage
        '
        Me.ButtonPanelPreviousPage.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelPreviousPage.AccessibleName = "Home button"
        Me.ButtonPanelPreviousPage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelPreviousPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelPreviousPage.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPreviousPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Prev. Pg.", CType(My.Resources.Resources.upIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelPreviousPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelPreviousPage.Location = New System.Drawing.Point(287, 6)
        Me.ButtonPanelPreviousPage.Name = "ButtonPanelPreviousPage"
        Me.ButtonPanelPreviousPage.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelPreviousPage.TabIndex = 4
        Me.ButtonPanelPreviousPage.Visible = False
        '
        'ButtonPanelNextPage
        '
        Me.ButtonPanelNextPage.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelNextPage.AccessibleName = "Home button"
        Me.ButtonPanelNextPage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelNextPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanelNextPage.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelNextPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Next Pg.", CType(My.Resources.Resources.downIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelNextPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelNextPage.Location = New System.Drawing.Point(227, 6)
        Me.ButtonPanelNextPage.Name = "ButtonPanelNextPage"
        Me.ButtonPanelNextPage.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelNextPage.TabIndex = 3
        Me.ButtonPanelNextPage.Visible = False
        '
        'ZoomTrackBar
        '
        Me.ZoomTrackBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomTrackBar.EditValue = 100
        Me.ZoomTrackBar.Location = New System.Drawing.Point(820, 33)
        Me.ZoomTrackBar.Name = "ZoomTrackBar"
        Me.ZoomTrackBar.Properties.AllowUseMiddleValue = True
        Me.ZoomTrackBar.Properties.Maximum = 200
        Me.ZoomTrackBar.Properties.Middle = 100
        Me.ZoomTrackBar.Properties.Minimum = 40
        Me.ZoomTrackBar.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.ZoomTrackBar.Properties.ShowValueToolTip = True
        Me.ZoomTrackBar.Size = New System.Drawing.Size(160, 16)
        Me.ZoomTrackBar.TabIndex = 8
        Me.ZoomTrackBar.Value = 100
        '
        'PanelHeader
        '
        Me.PanelHeader.AccessibleDescription = "A graphic with a dark blue background."
        Me.PanelHeader.AccessibleName = "Header graphic"
        Me.PanelHeader.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.PanelHeader.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PanelHeader.Appearance.Image = My.Resources.Resources.menuwallpaper
        Me.PanelHeader.Appearance.Options.UseBackColor = True
        Me.PanelHeader.Appearance.Options.UseImage = True
        Me.PanelHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelHeader.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PanelHeader.Controls.Add(Me.lblHeading)
        Me.PanelHeader.Controls.Add(Me.lblSubHeading)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(1006, 92)
        Me.PanelHeader.TabIndex = 0
        '
        'DocumentViewer
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.devRichEditControl)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "DocumentViewer"
        Me.Size = New System.Drawing.Size(1006, 723)
        CType(Me.PanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        Me.PanelButtons.PerformLayout()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelPrint As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanelTop As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents devRichEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents ZoomTrackBar As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents devlblZoom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelFind As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelPreviousPage As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelNextPage As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents devlblZoomValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelMarkRead As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelFullScreen As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
End Class
