<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormContentEditor
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.cmbLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.AlertControl = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.DevEditorControl = New RendaVia.DevEditorControl()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(RendaVia.WaitForm1), True, True)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTool = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.cmbLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTool.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbLookup
        '
        Me.cmbLookup.Location = New System.Drawing.Point(55, 46)
        Me.cmbLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLookup.Name = "cmbLookup"
        Me.cmbLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lookupID", "lookupID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lookupkey", 120, "lookupkey"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("lookupvaluetype", "lookupvaluetype", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbLookup.Properties.DisplayMember = "lookupkey"
        Me.cmbLookup.Properties.DropDownRows = 15
        Me.cmbLookup.Properties.NullText = "[Select Value]"
        Me.cmbLookup.Properties.PopupSizeable = False
        Me.cmbLookup.Properties.ShowFooter = False
        Me.cmbLookup.Properties.ShowHeader = False
        Me.cmbLookup.Properties.ShowLines = False
        Me.cmbLookup.Properties.ValueMember = "lookupID"
        Me.cmbLookup.Size = New System.Drawing.Size(445, 22)
        Me.cmbLookup.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(27, 49)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 16)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Key"
        '
        'devButtonSave
        '
        Me.devButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devButtonSave.Location = New System.Drawing.Point(1053, 15)
        Me.devButtonSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.devButtonSave.Name = "devButtonSave"
        Me.devButtonSave.Size = New System.Drawing.Size(112, 33)
        Me.devButtonSave.TabIndex = 5
        Me.devButtonSave.Text = "&Save"
        '
        'AlertControl
        '
        '
        'DevEditorControl
        '
        Me.DevEditorControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DevEditorControl.Location = New System.Drawing.Point(21, 88)
        Me.DevEditorControl.Margin = New System.Windows.Forms.Padding(5)
        Me.DevEditorControl.Name = "DevEditorControl"
        Me.DevEditorControl.Size = New System.Drawing.Size(1144, 877)
        Me.DevEditorControl.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 15)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(25, 16)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Tool"
        '
        'cmbTool
        '
        Me.cmbTool.Location = New System.Drawing.Point(55, 12)
        Me.cmbTool.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTool.Name = "cmbTool"
        Me.cmbTool.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTool.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ToolName", 40, "Tool")})
        Me.cmbTool.Properties.DisplayMember = "ToolName"
        Me.cmbTool.Properties.DropDownRows = 15
        Me.cmbTool.Properties.NullText = "[Select Value]"
        Me.cmbTool.Properties.PopupSizeable = False
        Me.cmbTool.Properties.ShowFooter = False
        Me.cmbTool.Properties.ShowHeader = False
        Me.cmbTool.Properties.ShowLines = False
        Me.cmbTool.Properties.ValueMember = "ToolID"
        Me.cmbTool.Size = New System.Drawing.Size(445, 22)
        Me.cmbTool.TabIndex = 1
        '
        'FormContentEditor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1182, 979)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.cmbTool)
        Me.Controls.Add(Me.DevEditorControl)
        Me.Controls.Add(Me.devButtonSave)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmbLookup)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FormContentEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Content Editor"
        CType(Me.cmbLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTool.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DevEditorControl As RendaVia.DevEditorControl
    Friend WithEvents AlertControl As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTool As DevExpress.XtraEditors.LookUpEdit
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
