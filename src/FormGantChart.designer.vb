<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGantChart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGantChart))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devPanelChartArea = New DevExpress.XtraEditors.PanelControl()
        Me.devPanelButtons = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelPrint = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        CType(Me.devPanelChartArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPanelButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devPanelChartArea
        '
        Me.devPanelChartArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devPanelChartArea.Location = New System.Drawing.Point(0, 0)
        Me.devPanelChartArea.Name = "devPanelChartArea"
        Me.devPanelChartArea.Size = New System.Drawing.Size(1006, 643)
        Me.devPanelChartArea.TabIndex = 0
        '
        'devPanelButtons
        '
        Me.devPanelButtons.AccessibleDescription = "Navigation area that displays buttons to move to the next or previous step and pr" & _
    "int and exit the application."
        Me.devPanelButtons.AccessibleName = "Navigation bar"
        Me.devPanelButtons.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.devPanelButtons.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.devPanelButtons.Appearance.Image = CType(resources.GetObject("PanelButtons.Appearance.Image"), System.Drawing.Image)
        Me.devPanelButtons.Appearance.Options.UseBackColor = True
        Me.devPanelButtons.Appearance.Options.UseImage = True
        Me.devPanelButtons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelButtons.Controls.Add(Me.ButtonPanelExit)
        Me.devPanelButtons.Controls.Add(Me.ButtonPanelPrint)
        Me.devPanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.devPanelButtons.Location = New System.Drawing.Point(0, 643)
        Me.devPanelButtons.Name = "devPanelButtons"
        Me.devPanelButtons.Size = New System.Drawing.Size(1006, 80)
        Me.devPanelButtons.TabIndex = 21
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Exit", CType(My.Resources.Resources.exitIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Alt+X", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(5, 4)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(78, 75)
        Me.ButtonPanelExit.TabIndex = 0
        '
        'ButtonPanelPrint
        '
        Me.ButtonPanelPrint.AccessibleDescription = "Print button"
        Me.ButtonPanelPrint.AccessibleName = "Print button"
        Me.ButtonPanelPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelPrint.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ButtonPanelPrint.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPrint.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Print", CType(My.Resources.Resources.printerIcon, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.ButtonPanelPrint.Location = New System.Drawing.Point(886, 5)
        Me.ButtonPanelPrint.Name = "ButtonPanelPrint"
        Me.ButtonPanelPrint.Size = New System.Drawing.Size(120, 75)
        Me.ButtonPanelPrint.TabIndex = 1
        '
        'FormGantChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 723)
        Me.Controls.Add(Me.devPanelChartArea)
        Me.Controls.Add(Me.devPanelButtons)
        Me.Name = "FormGantChart"
        Me.Text = "FormGantChart"
        CType(Me.devPanelChartArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPanelButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devPanelChartArea As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelPrint As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
End Class
