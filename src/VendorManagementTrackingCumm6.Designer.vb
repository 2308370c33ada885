<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementTrackingCumm6
    Inherits RendaVia.ToolStepControl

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
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.devDateFacility = New DevExpress.XtraEditors.DateEdit()
        Me.devNameFacility = New DevExpress.XtraEditors.TextEdit()
        Me.devDateEHRVendor = New DevExpress.XtraEditors.DateEdit()
        Me.devMemoTeamNames = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoPreGoals = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoPostGoals = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        DirectCast(Me.devDateFacility.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devDateFacility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devNameFacility.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devDateEHRVendor.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devDateEHRVendor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devMemoTeamNames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devMemoPreGoals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.devMemoPostGoals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.devMemoPostGoals)
        Me.ScrollableControl.Controls.Add(Me.devMemoPreGoals)
        Me.ScrollableControl.Controls.Add(Me.devMemoTeamNames)
        Me.ScrollableControl.Controls.Add(Me.devDateEHRVendor)
        Me.ScrollableControl.Controls.Add(Me.devNameFacility)
        Me.ScrollableControl.Controls.Add(Me.devDateFacility)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.RichEditControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichEditControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RichEditControl1.Location = New System.Drawing.Point(3, 50)
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.RichEditControl1.Options.MailMerge.KeepLastParagraph = False
        Me.RichEditControl1.Options.VerticalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.RichEditControl1.Size = New System.Drawing.Size(638, 250)
        Me.RichEditControl1.TabIndex = 0
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Views.SimpleView.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl1.Location = New System.Drawing.Point(3, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Instructions:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl2.Location = New System.Drawing.Point(21, 306)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(205, 25)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Date and Name of facility:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.Location = New System.Drawing.Point(359, 306)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(308, 25)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "EHR Vendor and Implementation Date:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl4.Location = New System.Drawing.Point(21, 381)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(104, 25)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Team names:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl5.Location = New System.Drawing.Point(21, 466)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(202, 25)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "Part 1:  EHR Goals Review"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(21, 497)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(649, 17)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "In the planning phase of the EHR implementation you established goals for your EH" & _
    "R. List original goals below."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.Location = New System.Drawing.Point(21, 520)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(118, 25)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Pre-EHR Goals:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl8.Location = New System.Drawing.Point(381, 519)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(133, 25)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "Post-EHR Goals: "
        '
        'devDateFacility
        '
        Me.devDateFacility.EditValue = Nothing
        Me.devDateFacility.Location = New System.Drawing.Point(21, 355)
        Me.devDateFacility.Name = "devDateFacility"
        Me.devDateFacility.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateFacility.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateFacility.Size = New System.Drawing.Size(100, 20)
        Me.devDateFacility.TabIndex = 9
        '
        'devNameFacility
        '
        Me.devNameFacility.Location = New System.Drawing.Point(157, 355)
        Me.devNameFacility.Name = "devNameFacility"
        Me.devNameFacility.Size = New System.Drawing.Size(184, 20)
        Me.devNameFacility.TabIndex = 10
        '
        'devDateEHRVendor
        '
        Me.devDateEHRVendor.EditValue = Nothing
        Me.devDateEHRVendor.Location = New System.Drawing.Point(361, 355)
        Me.devDateEHRVendor.Name = "devDateEHRVendor"
        Me.devDateEHRVendor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateEHRVendor.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateEHRVendor.Size = New System.Drawing.Size(100, 20)
        Me.devDateEHRVendor.TabIndex = 11
        '
        'devMemoTeamNames
        '
        Me.devMemoTeamNames.Location = New System.Drawing.Point(21, 407)
        Me.devMemoTeamNames.Name = "devMemoTeamNames"
        Me.devMemoTeamNames.Size = New System.Drawing.Size(326, 53)
        Me.devMemoTeamNames.TabIndex = 12
        '
        'devMemoPreGoals
        '
        Me.devMemoPreGoals.Location = New System.Drawing.Point(21, 550)
        Me.devMemoPreGoals.Name = "devMemoPreGoals"
        Me.devMemoPreGoals.Size = New System.Drawing.Size(343, 72)
        Me.devMemoPreGoals.TabIndex = 13
        '
        'devMemoPostGoals
        '
        Me.devMemoPostGoals.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoPostGoals.Location = New System.Drawing.Point(381, 550)
        Me.devMemoPostGoals.Name = "devMemoPostGoals"
        Me.devMemoPostGoals.Size = New System.Drawing.Size(178, 72)
        Me.devMemoPostGoals.TabIndex = 14
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LabelControl9.Location = New System.Drawing.Point(21, 332)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(27, 17)
        Me.LabelControl9.TabIndex = 15
        Me.LabelControl9.Text = "Date"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.LabelControl10.Location = New System.Drawing.Point(157, 332)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(35, 17)
        Me.LabelControl10.TabIndex = 16
        Me.LabelControl10.Text = "Name"
        '
        'VendorManagementTrackingCumm6
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "VendorManagementTrackingCumm6"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        DirectCast(Me.devDateFacility.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devDateFacility.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devNameFacility.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devDateEHRVendor.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devDateEHRVendor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devMemoTeamNames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devMemoPreGoals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.devMemoPostGoals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoPostGoals As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoPreGoals As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoTeamNames As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devDateEHRVendor As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devNameFacility As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devDateFacility As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
