<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridFindControl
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
        Me.devPanelFind = New DevExpress.XtraEditors.PanelControl()
        Me.devLabelRecordCount = New DevExpress.XtraEditors.LabelControl()
        Me.devButtonFindClear = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFind = New DevExpress.XtraEditors.LabelControl()
        Me.devTextFind = New DevExpress.XtraEditors.TextEdit()
        CType(Me.devPanelFind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelFind.SuspendLayout()
        CType(Me.devTextFind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'devPanelFind
        '
        Me.devPanelFind.AccessibleDescription = "A panel that holds the grid find functionality. "
        Me.devPanelFind.AccessibleName = "Grid find panel"
        Me.devPanelFind.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.devPanelFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelFind.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.devPanelFind.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.devPanelFind.Appearance.Options.UseBackColor = True
        Me.devPanelFind.Appearance.Options.UseBorderColor = True
        Me.devPanelFind.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.devPanelFind.Controls.Add(Me.devLabelRecordCount)
        Me.devPanelFind.Controls.Add(Me.devButtonFindClear)
        Me.devPanelFind.Controls.Add(Me.lblFind)
        Me.devPanelFind.Controls.Add(Me.devTextFind)
        Me.devPanelFind.Location = New System.Drawing.Point(0, 0)
        Me.devPanelFind.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devPanelFind.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devPanelFind.Name = "devPanelFind"
        Me.devPanelFind.Padding = New System.Windows.Forms.Padding(2)
        Me.devPanelFind.Size = New System.Drawing.Size(959, 39)
        Me.devPanelFind.TabIndex = 8
        '
        'devLabelRecordCount
        '
        Me.devLabelRecordCount.AccessibleDescription = "A text message that displays the number of records in the grid matching the find " & _
    "criteria. If no find criteria is entered, it displays a count of all the records" & _
    " in the grid."
        Me.devLabelRecordCount.AccessibleName = "Record count"
        Me.devLabelRecordCount.AccessibleRole = System.Windows.Forms.AccessibleRole.Text
        Me.devLabelRecordCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLabelRecordCount.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.devLabelRecordCount.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelRecordCount.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devLabelRecordCount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelRecordCount.Location = New System.Drawing.Point(808, 12)
        Me.devLabelRecordCount.Name = "devLabelRecordCount"
        Me.devLabelRecordCount.Size = New System.Drawing.Size(141, 17)
        Me.devLabelRecordCount.TabIndex = 20
        Me.devLabelRecordCount.Text = "#### records displayed"
        '
        'devButtonFindClear
        '
        Me.devButtonFindClear.AccessibleDescription = "Clears the find text box contents."
        Me.devButtonFindClear.AccessibleName = "Clear find button"
        Me.devButtonFindClear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.devButtonFindClear.Location = New System.Drawing.Point(319, 7)
        Me.devButtonFindClear.Margin = New System.Windows.Forms.Padding(4)
        Me.devButtonFindClear.Name = "devButtonFindClear"
        Me.devButtonFindClear.Size = New System.Drawing.Size(37, 26)
        Me.devButtonFindClear.TabIndex = 8
        Me.devButtonFindClear.Text = "X"
        Me.devButtonFindClear.ToolTip = "Clear find filter"
        '
        'lblFind
        '
        Me.lblFind.AccessibleDescription = "A label that says ""Find"""
        Me.lblFind.AccessibleName = "Label"
        Me.lblFind.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.lblFind.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblFind.Location = New System.Drawing.Point(8, 12)
        Me.lblFind.Margin = New System.Windows.Forms.Padding(0)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(24, 16)
        Me.lblFind.TabIndex = 6
        Me.lblFind.Text = "&Find"
        '
        'devTextFind
        '
        Me.devTextFind.Location = New System.Drawing.Point(45, 7)
        Me.devTextFind.Margin = New System.Windows.Forms.Padding(4)
        Me.devTextFind.Name = "devTextFind"
        Me.devTextFind.Size = New System.Drawing.Size(276, 22)
        Me.devTextFind.TabIndex = 7
        '
        'GridFindControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.devPanelFind)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "GridFindControl"
        Me.Size = New System.Drawing.Size(959, 39)
        CType(Me.devPanelFind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelFind.ResumeLayout(False)
        Me.devPanelFind.PerformLayout()
        CType(Me.devTextFind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devPanelFind As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devButtonFindClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFind As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTextFind As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devLabelRecordCount As DevExpress.XtraEditors.LabelControl

End Class
