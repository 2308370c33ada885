<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolSectionMenuControl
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
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.devProgress12 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection12 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress11 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection11 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress10 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection10 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress9 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection9 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress8 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection8 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress7 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection7 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress6 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection6 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress5 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection5 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress4 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection4 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress3 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection3 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress2 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection2 = New DevExpress.XtraEditors.LabelControl
        Me.devProgress1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.devLblSection1 = New DevExpress.XtraEditors.LabelControl
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.devProgress12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devProgress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.AccessibleDescription = "This is a vertical menu that allows you to change sections in the application."
        Me.XtraScrollableControl1.AccessibleName = "Section Menu"
        Me.XtraScrollableControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress12)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection12)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress11)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection11)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress10)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection10)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress9)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection9)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress8)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection8)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress7)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection7)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress6)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection6)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress5)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection5)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress4)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection4)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress3)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection3)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress2)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection2)
        Me.XtraScrollableControl1.Controls.Add(Me.devProgress1)
        Me.XtraScrollableControl1.Controls.Add(Me.devLblSection1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.FireScrollEventOnMouseWheel = True
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(250, 676)
        Me.XtraScrollableControl1.TabIndex = 0
        Me.XtraScrollableControl1.Visible = False
        '
        'devProgress12
        '
        Me.devProgress12.EditValue = "65"
        Me.devProgress12.Location = New System.Drawing.Point(132, 651)
        Me.devProgress12.Name = "devProgress12"
        Me.devProgress12.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress12.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress12.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress12.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress12.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress12.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress12.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress12.Size = New System.Drawing.Size(56, 5)
        Me.devProgress12.TabIndex = 86
        '
        'devLblSection12
        '
        Me.devLblSection12.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection12.AccessibleName = "menu item "
        Me.devLblSection12.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection12.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection12.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection12.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection12.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection12.AutoEllipsis = True
        Me.devLblSection12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection12.CausesValidation = False
        Me.devLblSection12.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection12.Location = New System.Drawing.Point(0, 615)
        Me.devLblSection12.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection12.Name = "devLblSection12"
        Me.devLblSection12.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection12.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection12.TabIndex = 87
        Me.devLblSection12.Text = "   Section 12"
        '
        'devProgress11
        '
        Me.devProgress11.EditValue = "65"
        Me.devProgress11.Location = New System.Drawing.Point(132, 598)
        Me.devProgress11.Name = "devProgress11"
        Me.devProgress11.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress11.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress11.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress11.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress11.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress11.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress11.Size = New System.Drawing.Size(56, 5)
        Me.devProgress11.TabIndex = 84
        '
        'devLblSection11
        '
        Me.devLblSection11.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection11.AccessibleName = "menu item"
        Me.devLblSection11.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection11.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection11.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection11.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection11.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection11.AutoEllipsis = True
        Me.devLblSection11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection11.CausesValidation = False
        Me.devLblSection11.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection11.Location = New System.Drawing.Point(0, 562)
        Me.devLblSection11.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection11.Name = "devLblSection11"
        Me.devLblSection11.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection11.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection11.TabIndex = 85
        Me.devLblSection11.Text = "   Section 11"
        '
        'devProgress10
        '
        Me.devProgress10.EditValue = "65"
        Me.devProgress10.Location = New System.Drawing.Point(132, 545)
        Me.devProgress10.Name = "devProgress10"
        Me.devProgress10.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress10.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress10.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress10.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress10.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress10.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress10.Size = New System.Drawing.Size(56, 5)
        Me.devProgress10.TabIndex = 82
        '
        'devLblSection10
        '
        Me.devLblSection10.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection10.AccessibleName = "menu item"
        Me.devLblSection10.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection10.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection10.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection10.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection10.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection10.AutoEllipsis = True
        Me.devLblSection10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection10.CausesValidation = False
        Me.devLblSection10.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection10.Location = New System.Drawing.Point(0, 509)
        Me.devLblSection10.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection10.Name = "devLblSection10"
        Me.devLblSection10.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection10.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection10.TabIndex = 83
        Me.devLblSection10.Text = "   Section 10"
        '
        'devProgress9
        '
        Me.devProgress9.EditValue = "65"
        Me.devProgress9.Location = New System.Drawing.Point(132, 492)
        Me.devProgress9.Name = "devProgress9"
        Me.devProgress9.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress9.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress9.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress9.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress9.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress9.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress9.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress9.Size = New System.Drawing.Size(56, 5)
        Me.devProgress9.TabIndex = 80
        '
        'devLblSection9
        '
        Me.devLblSection9.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection9.AccessibleName = "menu item"
        Me.devLblSection9.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection9.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection9.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection9.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection9.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection9.AutoEllipsis = True
        Me.devLblSection9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection9.CausesValidation = False
        Me.devLblSection9.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection9.Location = New System.Drawing.Point(0, 456)
        Me.devLblSection9.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection9.Name = "devLblSection9"
        Me.devLblSection9.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection9.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection9.TabIndex = 81
        Me.devLblSection9.Text = "   Section 9"
        '
        'devProgress8
        '
        Me.devProgress8.EditValue = "65"
        Me.devProgress8.Location = New System.Drawing.Point(132, 439)
        Me.devProgress8.Name = "devProgress8"
        Me.devProgress8.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress8.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress8.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress8.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress8.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress8.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress8.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress8.Size = New System.Drawing.Size(56, 5)
        Me.devProgress8.TabIndex = 78
        '
        'devLblSection8
        '
        Me.devLblSection8.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection8.AccessibleName = "Menu item"
        Me.devLblSection8.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection8.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection8.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection8.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection8.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection8.AutoEllipsis = True
        Me.devLblSection8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection8.CausesValidation = False
        Me.devLblSection8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection8.Location = New System.Drawing.Point(0, 403)
        Me.devLblSection8.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection8.Name = "devLblSection8"
        Me.devLblSection8.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection8.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection8.TabIndex = 79
        Me.devLblSection8.Text = "   Section 8"
        '
        'devProgress7
        '
        Me.devProgress7.EditValue = "65"
        Me.devProgress7.Location = New System.Drawing.Point(132, 386)
        Me.devProgress7.Name = "devProgress7"
        Me.devProgress7.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress7.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress7.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress7.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress7.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress7.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress7.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress7.Size = New System.Drawing.Size(56, 5)
        Me.devProgress7.TabIndex = 76
        '
        'devLblSection7
        '
        Me.devLblSection7.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection7.AccessibleName = "Menu item"
        Me.devLblSection7.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection7.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection7.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection7.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection7.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection7.AutoEllipsis = True
        Me.devLblSection7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection7.CausesValidation = False
        Me.devLblSection7.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection7.Location = New System.Drawing.Point(0, 350)
        Me.devLblSection7.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection7.Name = "devLblSection7"
        Me.devLblSection7.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection7.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection7.TabIndex = 77
        Me.devLblSection7.Text = "   Section 7"
        '
        'devProgress6
        '
        Me.devProgress6.EditValue = "65"
        Me.devProgress6.Location = New System.Drawing.Point(132, 333)
        Me.devProgress6.Name = "devProgress6"
        Me.devProgress6.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress6.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress6.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress6.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress6.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress6.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress6.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress6.Size = New System.Drawing.Size(56, 5)
        Me.devProgress6.TabIndex = 74
        '
        'devLblSection6
        '
        Me.devLblSection6.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection6.AccessibleName = "Menu item"
        Me.devLblSection6.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection6.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection6.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection6.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection6.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection6.AutoEllipsis = True
        Me.devLblSection6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection6.CausesValidation = False
        Me.devLblSection6.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection6.Location = New System.Drawing.Point(0, 297)
        Me.devLblSection6.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection6.Name = "devLblSection6"
        Me.devLblSection6.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection6.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection6.TabIndex = 75
        Me.devLblSection6.Text = "   Section 6"
        '
        'devProgress5
        '
        Me.devProgress5.EditValue = "65"
        Me.devProgress5.Location = New System.Drawing.Point(132, 280)
        Me.devProgress5.Name = "devProgress5"
        Me.devProgress5.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress5.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress5.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress5.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress5.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress5.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress5.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress5.Size = New System.Drawing.Size(56, 5)
        Me.devProgress5.TabIndex = 72
        '
        'devLblSection5
        '
        Me.devLblSection5.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection5.AccessibleName = "Menu item"
        Me.devLblSection5.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection5.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection5.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection5.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection5.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection5.AutoEllipsis = True
        Me.devLblSection5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection5.CausesValidation = False
        Me.devLblSection5.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection5.Location = New System.Drawing.Point(0, 244)
        Me.devLblSection5.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection5.Name = "devLblSection5"
        Me.devLblSection5.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection5.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection5.TabIndex = 73
        Me.devLblSection5.Text = "   Section 5"
        '
        'devProgress4
        '
        Me.devProgress4.EditValue = "65"
        Me.devProgress4.Location = New System.Drawing.Point(132, 227)
        Me.devProgress4.Name = "devProgress4"
        Me.devProgress4.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress4.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress4.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress4.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress4.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress4.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress4.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress4.Size = New System.Drawing.Size(56, 5)
        Me.devProgress4.TabIndex = 70
        '
        'devLblSection4
        '
        Me.devLblSection4.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection4.AccessibleName = "Menu item"
        Me.devLblSection4.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection4.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection4.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection4.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection4.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection4.AutoEllipsis = True
        Me.devLblSection4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection4.CausesValidation = False
        Me.devLblSection4.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection4.Location = New System.Drawing.Point(0, 191)
        Me.devLblSection4.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection4.Name = "devLblSection4"
        Me.devLblSection4.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection4.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection4.TabIndex = 71
        Me.devLblSection4.Text = "   Section 4"
        '
        'devProgress3
        '
        Me.devProgress3.EditValue = "65"
        Me.devProgress3.Location = New System.Drawing.Point(132, 174)
        Me.devProgress3.Name = "devProgress3"
        Me.devProgress3.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress3.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress3.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress3.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress3.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress3.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress3.Size = New System.Drawing.Size(56, 5)
        Me.devProgress3.TabIndex = 68
        '
        'devLblSection3
        '
        Me.devLblSection3.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection3.AccessibleName = "Menu item"
        Me.devLblSection3.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection3.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection3.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection3.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection3.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection3.AutoEllipsis = True
        Me.devLblSection3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection3.CausesValidation = False
        Me.devLblSection3.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection3.Location = New System.Drawing.Point(0, 138)
        Me.devLblSection3.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection3.Name = "devLblSection3"
        Me.devLblSection3.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection3.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection3.TabIndex = 69
        Me.devLblSection3.Text = "   Section 3"
        '
        'devProgress2
        '
        Me.devProgress2.EditValue = "65"
        Me.devProgress2.Location = New System.Drawing.Point(132, 121)
        Me.devProgress2.Name = "devProgress2"
        Me.devProgress2.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress2.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress2.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress2.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress2.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress2.Size = New System.Drawing.Size(56, 5)
        Me.devProgress2.TabIndex = 56
        '
        'devLblSection2
        '
        Me.devLblSection2.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection2.AccessibleName = "Menu item"
        Me.devLblSection2.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection2.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection2.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection2.AutoEllipsis = True
        Me.devLblSection2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection2.CausesValidation = False
        Me.devLblSection2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection2.Location = New System.Drawing.Point(0, 85)
        Me.devLblSection2.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection2.Name = "devLblSection2"
        Me.devLblSection2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.devLblSection2.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection2.TabIndex = 67
        Me.devLblSection2.Text = "   Section 2"
        '
        'devProgress1
        '
        Me.devProgress1.EditValue = "65"
        Me.devProgress1.Location = New System.Drawing.Point(132, 68)
        Me.devProgress1.Name = "devProgress1"
        Me.devProgress1.Properties.Appearance.BackColor = System.Drawing.Color.Gray
        Me.devProgress1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress1.Properties.EndColor = System.Drawing.Color.DarkGray
        Me.devProgress1.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.devProgress1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devProgress1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devProgress1.Properties.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Solid
        Me.devProgress1.Properties.StartColor = System.Drawing.Color.DarkGray
        Me.devProgress1.Size = New System.Drawing.Size(56, 5)
        Me.devProgress1.TabIndex = 55
        '
        'devLblSection1
        '
        Me.devLblSection1.AccessibleDescription = "This is a menu item choice in the section menu."
        Me.devLblSection1.AccessibleName = "Menu item"
        Me.devLblSection1.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuItem
        Me.devLblSection1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblSection1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.devLblSection1.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.devLblSection1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.devLblSection1.Appearance.Image = My.Resources.Resources.section_conference3
        Me.devLblSection1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.devLblSection1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.devLblSection1.AutoEllipsis = True
        Me.devLblSection1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLblSection1.CausesValidation = False
        Me.devLblSection1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLblSection1.Location = New System.Drawing.Point(0, 32)
        Me.devLblSection1.MinimumSize = New System.Drawing.Size(215, 50)
        Me.devLblSection1.Name = "devLblSection1"
        Me.devLblSection1.Padding = New System.Windows.Forms.Padding(15, 0, 0, 2)
        Me.devLblSection1.Size = New System.Drawing.Size(215, 50)
        Me.devLblSection1.TabIndex = 32
        Me.devLblSection1.Text = "   Section 1"
        '
        'ToolSectionMenuControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Name = "ToolSectionMenuControl"
        Me.Size = New System.Drawing.Size(250, 676)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.devProgress12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devProgress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Public WithEvents devLblSection1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents devProgress2 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress12 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress11 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress10 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress9 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress8 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress7 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress6 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress5 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress4 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devProgress3 As DevExpress.XtraEditors.ProgressBarControl
    Public WithEvents devLblSection3 As DevExpress.XtraEditors.LabelControl

End Class
