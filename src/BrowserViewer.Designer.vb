<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowserViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrowserViewer))
        Me.ButtonPanelPrint = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelNavigation = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelTop = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.lblHeading = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubHeading = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.PanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonPanelMarkRead = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelFullScreen = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devlblZoomValue = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelFind = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devlblZoom = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelPreviousPage = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelNextPage = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ZoomTrackBar = New DevExpress.XtraEditors.ZoomTrackBarControl()
        Me.PanelHeader = New DevExpress.XtraEditors.PanelControl()
        Me.AlertControl = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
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
        Me.ButtonPanelPrint.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPrint.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Print", CType(My.Resources.printerIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Print the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelPrint.Location = New System.Drawing.Point(528, 6)
        Me.ButtonPanelPrint.Name = "ButtonPanelPrint"
        Me.ButtonPanelPrint.Size = New System.Drawing.Size(55, 70)
        Me.ButtonPanelPrint.TabIndex = 1
        '
        'ButtonPanelNavigation
        '
        Me.ButtonPanelNavigation.AccessibleDescription = "Buttons to move to the next or previous step."
        Me.ButtonPanelNavigation.AccessibleName = "Navigation buttons"
        Me.ButtonPanelNavigation.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelNavigation.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelNavigation.ButtonInterval = 5
        Me.ButtonPanelNavigation.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Back", CType(My.Resources.prevIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go back to previous position in document.", True, -1, False, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelNavigation.Font = New System.Drawing.Font("Tahoma", 7.8!)
        Me.ButtonPanelNavigation.Location = New System.Drawing.Point(188, 6)
        Me.ButtonPanelNavigation.Name = "ButtonPanelNavigation"
        Me.ButtonPanelNavigation.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelNavigation.TabIndex = 54
        '
        'ButtonPanelTop
        '
        Me.ButtonPanelTop.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelTop.AccessibleName = "Home button"
        Me.ButtonPanelTop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelTop.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelTop.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Top", CType(My.Resources.TopIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelTop.Location = New System.Drawing.Point(247, 6)
        Me.ButtonPanelTop.Name = "ButtonPanelTop"
        Me.ButtonPanelTop.Size = New System.Drawing.Size(64, 70)
        Me.ButtonPanelTop.TabIndex = 53
        '
        'lblHeading
        '
        Me.lblHeading.AccessibleDescription = "Step title"
        Me.lblHeading.AccessibleName = "Step title"
        Me.lblHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lblHeading.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.lblHeading.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(54, 13)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(304, 45)
        Me.lblHeading.TabIndex = 15
        Me.lblHeading.Text = "Title Will Appear Here"
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AccessibleDescription = "Application Name"
        Me.lblSubHeading.AccessibleName = "Application Name"
        Me.lblSubHeading.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.lblSubHeading.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubHeading.Appearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubHeading.AutoEllipsis = True
        Me.lblSubHeading.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSubHeading.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblSubHeading.Location = New System.Drawing.Point(54, 52)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(550, 23)
        Me.lblSubHeading.TabIndex = 16
        Me.lblSubHeading.Text = "Subtitle will appear here and be smaller"
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Exit", CType(My.Resources.exitIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Alt+X", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(18, 6)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(59, 70)
        Me.ButtonPanelExit.TabIndex = 0
        '
        'PanelButtons
        '
        Me.PanelButtons.AccessibleDescription = "Navigation area that displays buttons to move to the next or previous step and pr" & _
    "int and exit the application."
        Me.PanelButtons.AccessibleName = "Navigation bar"
        Me.PanelButtons.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.PanelButtons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelButtons.Appearance.Options.UseBackColor = True
        Me.PanelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelButtons.Controls.Add(Me.ButtonPanelMarkRead)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelFullScreen)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelExit)
        Me.PanelButtons.Controls.Add(Me.devlblZoomValue)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelFind)
        Me.PanelButtons.Controls.Add(Me.devlblZoom)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelPreviousPage)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelNextPage)
        Me.PanelButtons.Controls.Add(Me.ZoomTrackBar)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelNavigation)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelTop)
        Me.PanelButtons.Controls.Add(Me.ButtonPanelPrint)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(0, 640)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Size = New System.Drawing.Size(1006, 83)
        Me.PanelButtons.TabIndex = 20
        '
        'ButtonPanelMarkRead
        '
        Me.ButtonPanelMarkRead.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelMarkRead.AccessibleName = "Home button"
        Me.ButtonPanelMarkRead.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelMarkRead.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelMarkRead.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Mark Read", CType(My.Resources.checkMarkBoldIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelMarkRead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelMarkRead.Location = New System.Drawing.Point(611, 6)
        Me.ButtonPanelMarkRead.Name = "ButtonPanelMarkRead"
        Me.ButtonPanelMarkRead.Size = New System.Drawing.Size(74, 70)
        Me.ButtonPanelMarkRead.TabIndex = 56
        '
        'ButtonPanelFullScreen
        '
        Me.ButtonPanelFullScreen.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelFullScreen.AccessibleName = "Home button"
        Me.ButtonPanelFullScreen.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelFullScreen.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelFullScreen.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Full Screen", CType(My.Resources.fullscreenIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelFullScreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelFullScreen.Location = New System.Drawing.Point(85, 6)
        Me.ButtonPanelFullScreen.Name = "ButtonPanelFullScreen"
        Me.ButtonPanelFullScreen.Size = New System.Drawing.Size(72, 70)
        Me.ButtonPanelFullScreen.TabIndex = 56
        '
        'devlblZoomValue
        '
        Me.devlblZoomValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoomValue.Location = New System.Drawing.Point(907, 27)
        Me.devlblZoomValue.Name = "devlblZoomValue"
        Me.devlblZoomValue.Size = New System.Drawing.Size(39, 16)
        Me.devlblZoomValue.TabIndex = 66
        Me.devlblZoomValue.Text = "###%"
        '
        'ButtonPanelFind
        '
        Me.ButtonPanelFind.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelFind.AccessibleName = "Home button"
        Me.ButtonPanelFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelFind.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelFind.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Find", CType(resources.GetObject("ButtonPanelFind.Buttons"), System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelFind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelFind.Location = New System.Drawing.Point(469, 6)
        Me.ButtonPanelFind.Name = "ButtonPanelFind"
        Me.ButtonPanelFind.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelFind.TabIndex = 55
        '
        'devlblZoom
        '
        Me.devlblZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoom.Location = New System.Drawing.Point(805, 14)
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
        Me.ButtonPanelPreviousPage.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPreviousPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Prev. Pg.", CType(My.Resources.upIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelPreviousPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelPreviousPage.Location = New System.Drawing.Point(370, 6)
        Me.ButtonPanelPreviousPage.Name = "ButtonPanelPreviousPage"
        Me.ButtonPanelPreviousPage.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelPreviousPage.TabIndex = 54
        '
        'ButtonPanelNextPage
        '
        Me.ButtonPanelNextPage.AccessibleDescription = "Button to return to the beginning of the help text."
        Me.ButtonPanelNextPage.AccessibleName = "Home button"
        Me.ButtonPanelNextPage.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelNextPage.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelNextPage.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Next Pg.", CType(My.Resources.downIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Go to beginning of the document.", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, True)})
        Me.ButtonPanelNextPage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelNextPage.Location = New System.Drawing.Point(310, 6)
        Me.ButtonPanelNextPage.Name = "ButtonPanelNextPage"
        Me.ButtonPanelNextPage.Size = New System.Drawing.Size(61, 70)
        Me.ButtonPanelNextPage.TabIndex = 54
        '
        'ZoomTrackBar
        '
        Me.ZoomTrackBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomTrackBar.EditValue = 1
        Me.ZoomTrackBar.Location = New System.Drawing.Point(843, 14)
        Me.ZoomTrackBar.Name = "ZoomTrackBar"
        Me.ZoomTrackBar.Properties.LargeChange = 3
        Me.ZoomTrackBar.Properties.Middle = 5
        Me.ZoomTrackBar.Properties.Minimum = 1
        Me.ZoomTrackBar.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        Me.ZoomTrackBar.Properties.ShowValueToolTip = True
        Me.ZoomTrackBar.Size = New System.Drawing.Size(160, 16)
        Me.ZoomTrackBar.TabIndex = 64
        Me.ZoomTrackBar.Value = 1
        '
        'PanelHeader
        '
        Me.PanelHeader.AccessibleDescription = "A graphic with a blue background that shows the name of the tool and current step" & _
    "."
        Me.PanelHeader.AccessibleName = "Header graphic"
        Me.PanelHeader.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.PanelHeader.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.PanelHeader.Appearance.Options.UseBackColor = True
        Me.PanelHeader.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelHeader.ContentImageAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.PanelHeader.Controls.Add(Me.lblSubHeading)
        Me.PanelHeader.Controls.Add(Me.lblHeading)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(1006, 92)
        Me.PanelHeader.TabIndex = 22
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(0, 92)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.ScriptErrorsSuppressed = True
        Me.WebBrowser.Size = New System.Drawing.Size(1006, 548)
        Me.WebBrowser.TabIndex = 23
        Me.WebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'BrowserViewer
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.PanelHeader)
        Me.Controls.Add(Me.PanelButtons)
        Me.Name = "BrowserViewer"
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
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelPrint As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents PanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents AlertControl As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents ButtonPanelTop As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelNavigation As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ZoomTrackBar As DevExpress.XtraEditors.ZoomTrackBarControl
    Friend WithEvents devlblZoom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelFind As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelPreviousPage As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelNextPage As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents devlblZoomValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonPanelMarkRead As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelFullScreen As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
End Class
