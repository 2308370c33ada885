<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSummary1
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSummary1))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devPanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonSave = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devPanelChartArea = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.devRichEditControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me.LblFutureROI = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblROI = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DevGrid1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DevGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.LblFieldName = New DevExpress.XtraEditors.LabelControl()
        CType(Me.devPanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelButtons.SuspendLayout()
        CType(Me.devPanelChartArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelChartArea.SuspendLayout()
        CType(Me.DevGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devPanelButtons
        '
        Me.devPanelButtons.AccessibleDescription = "Navigation area that displays buttons to move to the next or previous step and pr" &
    "int and exit the application."
        Me.devPanelButtons.AccessibleName = "Navigation bar"
        Me.devPanelButtons.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.devPanelButtons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.devPanelButtons.Appearance.Image = CType(resources.GetObject("devPanelButtons.Appearance.Image"), System.Drawing.Image)
        Me.devPanelButtons.Appearance.Options.UseBackColor = True
        Me.devPanelButtons.Appearance.Options.UseImage = True
        Me.devPanelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelButtons.Controls.Add(Me.ButtonSave)
        Me.devPanelButtons.Controls.Add(Me.ButtonPanelExit)
        Me.devPanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.devPanelButtons.Location = New System.Drawing.Point(0, 570)
        Me.devPanelButtons.Margin = New System.Windows.Forms.Padding(2)
        Me.devPanelButtons.Name = "devPanelButtons"
        Me.devPanelButtons.Size = New System.Drawing.Size(1028, 80)
        Me.devPanelButtons.TabIndex = 21
        '
        'ButtonSave
        '
        Me.ButtonSave.AccessibleDescription = "Button to save data."
        Me.ButtonSave.AccessibleName = "Save button"
        Me.ButtonSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonSave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonSave.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Save", My.Resources.Resources.checkMarkBoldIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Alt+X", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonSave.Location = New System.Drawing.Point(958, 5)
        Me.ButtonSave.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(68, 75)
        Me.ButtonSave.TabIndex = 1
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Exit", My.Resources.Resources.exitIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Alt+X", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(5, 4)
        Me.ButtonPanelExit.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(68, 75)
        Me.ButtonPanelExit.TabIndex = 0
        '
        'devPanelChartArea
        '
        Me.devPanelChartArea.Controls.Add(Me.LabelControl2)
        Me.devPanelChartArea.Controls.Add(Me.devRichEditControl)
        Me.devPanelChartArea.Controls.Add(Me.LblFutureROI)
        Me.devPanelChartArea.Controls.Add(Me.LabelControl3)
        Me.devPanelChartArea.Controls.Add(Me.LblROI)
        Me.devPanelChartArea.Controls.Add(Me.LabelControl1)
        Me.devPanelChartArea.Controls.Add(Me.DevGrid1)
        Me.devPanelChartArea.Controls.Add(Me.DevGrid)
        Me.devPanelChartArea.Controls.Add(Me.LblDescription)
        Me.devPanelChartArea.Controls.Add(Me.LblFieldName)
        Me.devPanelChartArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devPanelChartArea.Location = New System.Drawing.Point(0, 0)
        Me.devPanelChartArea.Margin = New System.Windows.Forms.Padding(2)
        Me.devPanelChartArea.Name = "devPanelChartArea"
        Me.devPanelChartArea.Size = New System.Drawing.Size(1028, 570)
        Me.devPanelChartArea.TabIndex = 22
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(15, 135)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(999, 63)
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        Me.LabelControl2.UseMnemonic = False
        '
        'devRichEditControl
        '
        Me.devRichEditControl.Location = New System.Drawing.Point(290, 532)
        Me.devRichEditControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.devRichEditControl.Name = "devRichEditControl"
        Me.devRichEditControl.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.devRichEditControl.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditControl.Size = New System.Drawing.Size(453, 62)
        Me.devRichEditControl.TabIndex = 8
        Me.devRichEditControl.Text = "RichEditControl1"
        Me.devRichEditControl.Visible = False
        '
        'LblFutureROI
        '
        Me.LblFutureROI.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblFutureROI.Location = New System.Drawing.Point(905, 532)
        Me.LblFutureROI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFutureROI.Name = "LblFutureROI"
        Me.LblFutureROI.Size = New System.Drawing.Size(9, 21)
        Me.LblFutureROI.TabIndex = 7
        Me.LblFutureROI.Text = "$"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Location = New System.Drawing.Point(817, 532)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 21)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Future ROI:"
        '
        'LblROI
        '
        Me.LblROI.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblROI.Location = New System.Drawing.Point(114, 532)
        Me.LblROI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblROI.Name = "LblROI"
        Me.LblROI.Size = New System.Drawing.Size(9, 21)
        Me.LblROI.TabIndex = 5
        Me.LblROI.Text = "$"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(15, 532)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(94, 21)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "ROI To Date:"
        '
        'DevGrid1
        '
        Me.DevGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DevGrid1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DevGrid1.Location = New System.Drawing.Point(14, 418)
        Me.DevGrid1.MainView = Me.GridView2
        Me.DevGrid1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DevGrid1.Name = "DevGrid1"
        Me.DevGrid1.Size = New System.Drawing.Size(999, 106)
        Me.DevGrid1.TabIndex = 3
        Me.DevGrid1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.DevGrid1
        Me.GridView2.Name = "GridView2"
        '
        'DevGrid
        '
        Me.DevGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DevGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DevGrid.Location = New System.Drawing.Point(14, 206)
        Me.DevGrid.MainView = Me.GridView1
        Me.DevGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DevGrid.Name = "DevGrid"
        Me.DevGrid.Size = New System.Drawing.Size(999, 206)
        Me.DevGrid.TabIndex = 2
        Me.DevGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.DevGrid
        Me.GridView1.Name = "GridView1"
        '
        'LblDescription
        '
        Me.LblDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDescription.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblDescription.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblDescription.Location = New System.Drawing.Point(15, 47)
        Me.LblDescription.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(999, 21)
        Me.LblDescription.TabIndex = 1
        Me.LblDescription.Text = "Description"
        '
        'LblFieldName
        '
        Me.LblFieldName.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LblFieldName.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LblFieldName.Location = New System.Drawing.Point(15, 7)
        Me.LblFieldName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblFieldName.Name = "LblFieldName"
        Me.LblFieldName.Size = New System.Drawing.Size(146, 31)
        Me.LblFieldName.TabIndex = 0
        Me.LblFieldName.Text = "Summary Title"
        '
        'FormSummary1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 650)
        Me.Controls.Add(Me.devPanelChartArea)
        Me.Controls.Add(Me.devPanelButtons)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSummary1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ROI Details"
        CType(Me.devPanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelButtons.ResumeLayout(False)
        CType(Me.devPanelChartArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelChartArea.ResumeLayout(False)
        Me.devPanelChartArea.PerformLayout()
        CType(Me.DevGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devPanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents devPanelChartArea As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonSave As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents LblFutureROI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblROI As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DevGrid1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DevGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFieldName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devRichEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
