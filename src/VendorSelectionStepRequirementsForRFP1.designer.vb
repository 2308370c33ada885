<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepRequirementsForRFP1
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
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.FileNewItem1 = New DevExpress.XtraRichEdit.UI.FileNewItem()
        Me.FileOpenItem1 = New DevExpress.XtraRichEdit.UI.FileOpenItem()
        Me.FileSaveItem1 = New DevExpress.XtraRichEdit.UI.FileSaveItem()
        Me.FileSaveAsItem1 = New DevExpress.XtraRichEdit.UI.FileSaveAsItem()
        Me.QuickPrintItem1 = New DevExpress.XtraRichEdit.UI.QuickPrintItem()
        Me.PrintItem1 = New DevExpress.XtraRichEdit.UI.PrintItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraRichEdit.UI.PrintPreviewItem()
        Me.UndoItem1 = New DevExpress.XtraRichEdit.UI.UndoItem()
        Me.RedoItem1 = New DevExpress.XtraRichEdit.UI.RedoItem()
        Me.InsertMergeFieldItem1 = New DevExpress.XtraRichEdit.UI.InsertMergeFieldItem()
        Me.ShowAllFieldCodesItem1 = New DevExpress.XtraRichEdit.UI.ShowAllFieldCodesItem()
        Me.ShowAllFieldResultsItem1 = New DevExpress.XtraRichEdit.UI.ShowAllFieldResultsItem()
        Me.ToggleViewMergedDataItem1 = New DevExpress.XtraRichEdit.UI.ToggleViewMergedDataItem()
        Me.RichEditBarController1 = New DevExpress.XtraRichEdit.UI.RichEditBarController()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.devDateIssueRFP = New DevExpress.XtraEditors.DateEdit()
        Me.devDateIntentToRespond = New DevExpress.XtraEditors.DateEdit()
        Me.devDateWrittenQuestion = New DevExpress.XtraEditors.DateEdit()
        Me.devDateReponsePosted = New DevExpress.XtraEditors.DateEdit()
        Me.devDateRFPReponse = New DevExpress.XtraEditors.DateEdit()
        Me.devDateVendorSelected = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoPracticeName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoRFPOrganization = New DevExpress.XtraEditors.TextEdit()
        Me.txtStreetAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbState = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStreetAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCity = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtZipCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoContact = New DevExpress.XtraEditors.TextEdit()
        Me.txtFaxNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelephoneNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateIssueRFP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateIssueRFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateIntentToRespond.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateIntentToRespond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWrittenQuestion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWrittenQuestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReponsePosted.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReponsePosted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateRFPReponse.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateRFPReponse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelected.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelected.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoPracticeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoRFPOrganization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephoneNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.txtFaxNumber)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.txtTelephoneNumber)
        Me.ScrollableControl.Controls.Add(Me.LabelControl24)
        Me.ScrollableControl.Controls.Add(Me.txtContactEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl25)
        Me.ScrollableControl.Controls.Add(Me.txtStreetAddress1)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.cmbState)
        Me.ScrollableControl.Controls.Add(Me.LabelControl20)
        Me.ScrollableControl.Controls.Add(Me.txtStreetAddress2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl21)
        Me.ScrollableControl.Controls.Add(Me.txtCity)
        Me.ScrollableControl.Controls.Add(Me.LabelControl22)
        Me.ScrollableControl.Controls.Add(Me.txtZipCode)
        Me.ScrollableControl.Controls.Add(Me.LabelControl23)
        Me.ScrollableControl.Controls.Add(Me.LabelControl19)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.LabelControl15)
        Me.ScrollableControl.Controls.Add(Me.LabelControl14)
        Me.ScrollableControl.Controls.Add(Me.LabelControl13)
        Me.ScrollableControl.Controls.Add(Me.LabelControl12)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.devDateVendorSelected)
        Me.ScrollableControl.Controls.Add(Me.devDateRFPReponse)
        Me.ScrollableControl.Controls.Add(Me.devDateReponsePosted)
        Me.ScrollableControl.Controls.Add(Me.devDateWrittenQuestion)
        Me.ScrollableControl.Controls.Add(Me.devDateIntentToRespond)
        Me.ScrollableControl.Controls.Add(Me.devDateIssueRFP)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.devMemoPracticeName)
        Me.ScrollableControl.Controls.Add(Me.devMemoRFPOrganization)
        Me.ScrollableControl.Controls.Add(Me.devMemoContact)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 750)
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FileNewItem1, Me.FileOpenItem1, Me.FileSaveItem1, Me.FileSaveAsItem1, Me.QuickPrintItem1, Me.PrintItem1, Me.PrintPreviewItem1, Me.UndoItem1, Me.RedoItem1, Me.InsertMergeFieldItem1, Me.ShowAllFieldCodesItem1, Me.ShowAllFieldResultsItem1, Me.ToggleViewMergedDataItem1})
        Me.BarManager1.MaxItemId = 13
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(782, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 750)
        Me.barDockControlBottom.Size = New System.Drawing.Size(782, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 750)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(782, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 750)
        '
        'FileNewItem1
        '
        Me.FileNewItem1.Caption = "New"
        Me.FileNewItem1.Enabled = False
        Me.FileNewItem1.Id = 0
        Me.FileNewItem1.Name = "FileNewItem1"
        '
        'FileOpenItem1
        '
        Me.FileOpenItem1.Caption = "Open"
        Me.FileOpenItem1.Enabled = False
        Me.FileOpenItem1.Id = 1
        Me.FileOpenItem1.Name = "FileOpenItem1"
        '
        'FileSaveItem1
        '
        Me.FileSaveItem1.Caption = "Save"
        Me.FileSaveItem1.Enabled = False
        Me.FileSaveItem1.Id = 2
        Me.FileSaveItem1.Name = "FileSaveItem1"
        '
        'FileSaveAsItem1
        '
        Me.FileSaveAsItem1.Caption = "Save As"
        Me.FileSaveAsItem1.Enabled = False
        Me.FileSaveAsItem1.Id = 3
        Me.FileSaveAsItem1.Name = "FileSaveAsItem1"
        '
        'QuickPrintItem1
        '
        Me.QuickPrintItem1.Caption = "&Quick Print"
        Me.QuickPrintItem1.Enabled = False
        Me.QuickPrintItem1.Id = 4
        Me.QuickPrintItem1.Name = "QuickPrintItem1"
        '
        'PrintItem1
        '
        Me.PrintItem1.Caption = "&Print"
        Me.PrintItem1.Enabled = False
        Me.PrintItem1.Id = 5
        Me.PrintItem1.Name = "PrintItem1"
        '
        'PrintPreviewItem1
        '
        Me.PrintPreviewItem1.Caption = "Print Pre&view"
        Me.PrintPreviewItem1.Enabled = False
        Me.PrintPreviewItem1.Id = 6
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        '
        'UndoItem1
        '
        Me.UndoItem1.Caption = "Undo"
        Me.UndoItem1.Enabled = False
        Me.UndoItem1.Id = 7
        Me.UndoItem1.Name = "UndoItem1"
        '
        'RedoItem1
        '
        Me.RedoItem1.Caption = "Redo"
        Me.RedoItem1.Enabled = False
        Me.RedoItem1.Id = 8
        Me.RedoItem1.Name = "RedoItem1"
        '
        'InsertMergeFieldItem1
        '
        Me.InsertMergeFieldItem1.Caption = "Insert Merge Field"
        Me.InsertMergeFieldItem1.Enabled = False
        Me.InsertMergeFieldItem1.Id = 9
        Me.InsertMergeFieldItem1.Name = "InsertMergeFieldItem1"
        '
        'ShowAllFieldCodesItem1
        '
        Me.ShowAllFieldCodesItem1.Caption = "Show All Field Codes"
        Me.ShowAllFieldCodesItem1.Enabled = False
        Me.ShowAllFieldCodesItem1.Id = 10
        Me.ShowAllFieldCodesItem1.Name = "ShowAllFieldCodesItem1"
        '
        'ShowAllFieldResultsItem1
        '
        Me.ShowAllFieldResultsItem1.Caption = "Show All Field Results"
        Me.ShowAllFieldResultsItem1.Enabled = False
        Me.ShowAllFieldResultsItem1.Id = 11
        Me.ShowAllFieldResultsItem1.Name = "ShowAllFieldResultsItem1"
        '
        'ToggleViewMergedDataItem1
        '
        Me.ToggleViewMergedDataItem1.Caption = "View Merged Data"
        Me.ToggleViewMergedDataItem1.Enabled = False
        Me.ToggleViewMergedDataItem1.Id = 12
        Me.ToggleViewMergedDataItem1.Name = "ToggleViewMergedDataItem1"
        '
        'RichEditBarController1
        '
        Me.RichEditBarController1.BarItems.Add(Me.FileNewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileOpenItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveItem1)
        Me.RichEditBarController1.BarItems.Add(Me.FileSaveAsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.QuickPrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintItem1)
        Me.RichEditBarController1.BarItems.Add(Me.PrintPreviewItem1)
        Me.RichEditBarController1.BarItems.Add(Me.UndoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.RedoItem1)
        Me.RichEditBarController1.BarItems.Add(Me.InsertMergeFieldItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowAllFieldCodesItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ShowAllFieldResultsItem1)
        Me.RichEditBarController1.BarItems.Add(Me.ToggleViewMergedDataItem1)
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(121, 167)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 21)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Issue RFP"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(84, 365)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(100, 21)
        Me.LabelControl3.TabIndex = 16
        Me.LabelControl3.Text = "Practice Name"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(73, 420)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(111, 21)
        Me.LabelControl6.TabIndex = 20
        Me.LabelControl6.Text = "Point of Contact"
        '
        'devDateIssueRFP
        '
        Me.devDateIssueRFP.EditValue = Nothing
        Me.devDateIssueRFP.Location = New System.Drawing.Point(193, 168)
        Me.devDateIssueRFP.MenuManager = Me.BarManager1
        Me.devDateIssueRFP.Name = "devDateIssueRFP"
        Me.devDateIssueRFP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateIssueRFP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateIssueRFP.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateIssueRFP.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateIssueRFP.Size = New System.Drawing.Size(154, 22)
        Me.devDateIssueRFP.TabIndex = 4
        Me.devDateIssueRFP.Tag = "AUTO_DATAENTRY"
        '
        'devDateIntentToRespond
        '
        Me.devDateIntentToRespond.EditValue = Nothing
        Me.devDateIntentToRespond.Location = New System.Drawing.Point(193, 196)
        Me.devDateIntentToRespond.MenuManager = Me.BarManager1
        Me.devDateIntentToRespond.Name = "devDateIntentToRespond"
        Me.devDateIntentToRespond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateIntentToRespond.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateIntentToRespond.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateIntentToRespond.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateIntentToRespond.Size = New System.Drawing.Size(154, 22)
        Me.devDateIntentToRespond.TabIndex = 8
        Me.devDateIntentToRespond.Tag = "AUTO_DATAENTRY"
        '
        'devDateWrittenQuestion
        '
        Me.devDateWrittenQuestion.EditValue = Nothing
        Me.devDateWrittenQuestion.Location = New System.Drawing.Point(193, 224)
        Me.devDateWrittenQuestion.MenuManager = Me.BarManager1
        Me.devDateWrittenQuestion.Name = "devDateWrittenQuestion"
        Me.devDateWrittenQuestion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateWrittenQuestion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateWrittenQuestion.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateWrittenQuestion.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateWrittenQuestion.Size = New System.Drawing.Size(154, 22)
        Me.devDateWrittenQuestion.TabIndex = 12
        Me.devDateWrittenQuestion.Tag = "AUTO_DATAENTRY"
        '
        'devDateReponsePosted
        '
        Me.devDateReponsePosted.EditValue = Nothing
        Me.devDateReponsePosted.Location = New System.Drawing.Point(541, 164)
        Me.devDateReponsePosted.MenuManager = Me.BarManager1
        Me.devDateReponsePosted.Name = "devDateReponsePosted"
        Me.devDateReponsePosted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateReponsePosted.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateReponsePosted.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateReponsePosted.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateReponsePosted.Size = New System.Drawing.Size(154, 22)
        Me.devDateReponsePosted.TabIndex = 6
        Me.devDateReponsePosted.Tag = "AUTO_DATAENTRY"
        '
        'devDateRFPReponse
        '
        Me.devDateRFPReponse.EditValue = Nothing
        Me.devDateRFPReponse.Location = New System.Drawing.Point(541, 192)
        Me.devDateRFPReponse.MenuManager = Me.BarManager1
        Me.devDateRFPReponse.Name = "devDateRFPReponse"
        Me.devDateRFPReponse.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateRFPReponse.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateRFPReponse.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateRFPReponse.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateRFPReponse.Size = New System.Drawing.Size(154, 22)
        Me.devDateRFPReponse.TabIndex = 10
        Me.devDateRFPReponse.Tag = "AUTO_DATAENTRY"
        '
        'devDateVendorSelected
        '
        Me.devDateVendorSelected.EditValue = Nothing
        Me.devDateVendorSelected.Location = New System.Drawing.Point(541, 220)
        Me.devDateVendorSelected.MenuManager = Me.BarManager1
        Me.devDateVendorSelected.Name = "devDateVendorSelected"
        Me.devDateVendorSelected.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateVendorSelected.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateVendorSelected.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateVendorSelected.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.devDateVendorSelected.Size = New System.Drawing.Size(154, 22)
        Me.devDateVendorSelected.TabIndex = 14
        Me.devDateVendorSelected.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(32, 195)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(155, 21)
        Me.LabelControl10.TabIndex = 7
        Me.LabelControl10.Text = "Intent to Respond Due"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(29, 223)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(158, 21)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Text = "Written Questions Due"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl12.Location = New System.Drawing.Point(407, 163)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(125, 21)
        Me.LabelControl12.TabIndex = 5
        Me.LabelControl12.Text = "Responses Posted"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl13.Location = New System.Drawing.Point(402, 191)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(130, 21)
        Me.LabelControl13.TabIndex = 9
        Me.LabelControl13.Text = "RFP Reponses Due"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(386, 219)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(146, 21)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Vendor Target Date"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl15.Location = New System.Drawing.Point(94, 392)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(90, 21)
        Me.LabelControl15.TabIndex = 18
        Me.LabelControl15.Text = "Organization"
        '
        'devMemoPracticeName
        '
        Me.devMemoPracticeName.Location = New System.Drawing.Point(193, 366)
        Me.devMemoPracticeName.MenuManager = Me.BarManager1
        Me.devMemoPracticeName.Name = "devMemoPracticeName"
        Me.devMemoPracticeName.Size = New System.Drawing.Size(337, 22)
        Me.devMemoPracticeName.TabIndex = 17
        Me.devMemoPracticeName.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl17.Location = New System.Drawing.Point(19, 34)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Tag = "AUTO_PAGETITLE"
        Me.LabelControl17.Text = "Instructions"
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(19, 71)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl18.TabIndex = 1
        Me.LabelControl18.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl18.Text = "Enter the information below. These values will be added to your RFP document to cr" & _
            "eate a customized template for your practice."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Location = New System.Drawing.Point(19, 127)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.ShowLineShadow = False
        Me.LabelControl1.Size = New System.Drawing.Size(144, 28)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl1.Text = "Dates"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl19.Location = New System.Drawing.Point(19, 279)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.ShowLineShadow = False
        Me.LabelControl19.Size = New System.Drawing.Size(226, 28)
        Me.LabelControl19.TabIndex = 15
        Me.LabelControl19.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl19.Text = "RFP Practice Information"
        '
        'devMemoRFPOrganization
        '
        Me.devMemoRFPOrganization.Location = New System.Drawing.Point(193, 393)
        Me.devMemoRFPOrganization.MenuManager = Me.BarManager1
        Me.devMemoRFPOrganization.Name = "devMemoRFPOrganization"
        Me.devMemoRFPOrganization.Size = New System.Drawing.Size(337, 22)
        Me.devMemoRFPOrganization.TabIndex = 19
        Me.devMemoRFPOrganization.Tag = "AUTO_DATAENTRY"
        '
        'txtStreetAddress1
        '
        Me.txtStreetAddress1.EnterMoveNextControl = True
        Me.txtStreetAddress1.Location = New System.Drawing.Point(193, 451)
        Me.txtStreetAddress1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStreetAddress1.Name = "txtStreetAddress1"
        Me.txtStreetAddress1.Properties.MaxLength = 50
        Me.txtStreetAddress1.Size = New System.Drawing.Size(337, 22)
        Me.txtStreetAddress1.TabIndex = 23
        Me.txtStreetAddress1.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(73, 450)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl5.TabIndex = 22
        Me.LabelControl5.Text = "Street Address 1"
        '
        'cmbState
        '
        Me.cmbState.EnterMoveNextControl = True
        Me.cmbState.Location = New System.Drawing.Point(193, 530)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbState.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("State", "State")})
        Me.cmbState.Properties.DisplayMember = "State"
        Me.cmbState.Properties.NullText = ""
        Me.cmbState.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbState.Properties.PopupSizeable = False
        Me.cmbState.Properties.PopupWidth = 68
        Me.cmbState.Properties.ShowFooter = False
        Me.cmbState.Properties.ShowHeader = False
        Me.cmbState.Properties.ShowLines = False
        Me.cmbState.Properties.ShowPopupShadow = False
        Me.cmbState.Properties.ValueMember = "State"
        Me.cmbState.Size = New System.Drawing.Size(77, 22)
        Me.cmbState.TabIndex = 29
        Me.cmbState.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.Location = New System.Drawing.Point(73, 476)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl20.TabIndex = 24
        Me.LabelControl20.Text = "Street Address 2"
        '
        'txtStreetAddress2
        '
        Me.txtStreetAddress2.EnterMoveNextControl = True
        Me.txtStreetAddress2.Location = New System.Drawing.Point(193, 477)
        Me.txtStreetAddress2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStreetAddress2.Name = "txtStreetAddress2"
        Me.txtStreetAddress2.Properties.MaxLength = 50
        Me.txtStreetAddress2.Size = New System.Drawing.Size(337, 22)
        Me.txtStreetAddress2.TabIndex = 25
        Me.txtStreetAddress2.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl21.Location = New System.Drawing.Point(160, 502)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(27, 21)
        Me.LabelControl21.TabIndex = 26
        Me.LabelControl21.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.EnterMoveNextControl = True
        Me.txtCity.Location = New System.Drawing.Point(193, 503)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.MaxLength = 50
        Me.txtCity.Size = New System.Drawing.Size(337, 22)
        Me.txtCity.TabIndex = 27
        Me.txtCity.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl22.Location = New System.Drawing.Point(149, 529)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(35, 21)
        Me.LabelControl22.TabIndex = 28
        Me.LabelControl22.Text = "State"
        '
        'txtZipCode
        '
        Me.txtZipCode.EnterMoveNextControl = True
        Me.txtZipCode.Location = New System.Drawing.Point(399, 530)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Properties.Mask.EditMask = "00000"
        Me.txtZipCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtZipCode.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZipCode.Properties.Mask.ShowPlaceHolders = False
        Me.txtZipCode.Properties.MaxLength = 15
        Me.txtZipCode.Size = New System.Drawing.Size(131, 22)
        Me.txtZipCode.TabIndex = 31
        Me.txtZipCode.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl23.Location = New System.Drawing.Point(331, 529)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(62, 21)
        Me.LabelControl23.TabIndex = 30
        Me.LabelControl23.Text = "Zip Code"
        '
        'devMemoContact
        '
        Me.devMemoContact.Location = New System.Drawing.Point(193, 421)
        Me.devMemoContact.MenuManager = Me.BarManager1
        Me.devMemoContact.Name = "devMemoContact"
        Me.devMemoContact.Size = New System.Drawing.Size(337, 22)
        Me.devMemoContact.TabIndex = 21
        Me.devMemoContact.Tag = "AUTO_DATAENTRY"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.EnterMoveNextControl = True
        Me.txtFaxNumber.Location = New System.Drawing.Point(193, 610)
        Me.txtFaxNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Properties.Mask.EditMask = "(999) 000-0000"
        Me.txtFaxNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtFaxNumber.Properties.Mask.ShowPlaceHolders = False
        Me.txtFaxNumber.Properties.MaxLength = 20
        Me.txtFaxNumber.Size = New System.Drawing.Size(182, 22)
        Me.txtFaxNumber.TabIndex = 35
        Me.txtFaxNumber.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(164, 609)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 21)
        Me.LabelControl4.TabIndex = 34
        Me.LabelControl4.Text = "Fax"
        '
        'txtTelephoneNumber
        '
        Me.txtTelephoneNumber.EnterMoveNextControl = True
        Me.txtTelephoneNumber.Location = New System.Drawing.Point(193, 584)
        Me.txtTelephoneNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTelephoneNumber.Name = "txtTelephoneNumber"
        Me.txtTelephoneNumber.Properties.Mask.EditMask = "(999) 000-0000"
        Me.txtTelephoneNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtTelephoneNumber.Properties.Mask.ShowPlaceHolders = False
        Me.txtTelephoneNumber.Properties.MaxLength = 20
        Me.txtTelephoneNumber.Size = New System.Drawing.Size(182, 22)
        Me.txtTelephoneNumber.TabIndex = 33
        Me.txtTelephoneNumber.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl24.Location = New System.Drawing.Point(115, 583)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(72, 21)
        Me.LabelControl24.TabIndex = 32
        Me.LabelControl24.Text = "Telephone"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.EnterMoveNextControl = True
        Me.txtContactEmail.Location = New System.Drawing.Point(193, 636)
        Me.txtContactEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Properties.MaxLength = 80
        Me.txtContactEmail.Size = New System.Drawing.Size(337, 22)
        Me.txtContactEmail.TabIndex = 37
        Me.txtContactEmail.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl25.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl25.Location = New System.Drawing.Point(149, 635)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(38, 21)
        Me.LabelControl25.TabIndex = 36
        Me.LabelControl25.Text = "Email"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(19, 685)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(4, 21)
        Me.LabelControl7.TabIndex = 98
        Me.LabelControl7.Text = " "
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(19, 312)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl8.TabIndex = 99
        Me.LabelControl8.Tag = ""
        Me.LabelControl8.Text = "The information below is pre-filled from data in your practice profile. Edit it h" & _
            "ere as needed to use in the RFP."
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(682, 41)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 100
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorSelectionStepRequirementsForRFP1
        '
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "VendorSelectionStepRequirementsForRFP1"
        Me.Size = New System.Drawing.Size(782, 750)
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.ScrollableControl, 0)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RichEditBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateIssueRFP.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateIssueRFP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateIntentToRespond.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateIntentToRespond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWrittenQuestion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWrittenQuestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReponsePosted.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReponsePosted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateRFPReponse.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateRFPReponse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelected.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelected.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoPracticeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoRFPOrganization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephoneNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FileNewItem1 As DevExpress.XtraRichEdit.UI.FileNewItem
    Friend WithEvents FileOpenItem1 As DevExpress.XtraRichEdit.UI.FileOpenItem
    Friend WithEvents FileSaveItem1 As DevExpress.XtraRichEdit.UI.FileSaveItem
    Friend WithEvents FileSaveAsItem1 As DevExpress.XtraRichEdit.UI.FileSaveAsItem
    Friend WithEvents QuickPrintItem1 As DevExpress.XtraRichEdit.UI.QuickPrintItem
    Friend WithEvents PrintItem1 As DevExpress.XtraRichEdit.UI.PrintItem
    Friend WithEvents PrintPreviewItem1 As DevExpress.XtraRichEdit.UI.PrintPreviewItem
    Friend WithEvents UndoItem1 As DevExpress.XtraRichEdit.UI.UndoItem
    Friend WithEvents RedoItem1 As DevExpress.XtraRichEdit.UI.RedoItem
    Friend WithEvents InsertMergeFieldItem1 As DevExpress.XtraRichEdit.UI.InsertMergeFieldItem
    Friend WithEvents ShowAllFieldCodesItem1 As DevExpress.XtraRichEdit.UI.ShowAllFieldCodesItem
    Friend WithEvents ShowAllFieldResultsItem1 As DevExpress.XtraRichEdit.UI.ShowAllFieldResultsItem
    Friend WithEvents ToggleViewMergedDataItem1 As DevExpress.XtraRichEdit.UI.ToggleViewMergedDataItem
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateIssueRFP As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateVendorSelected As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateRFPReponse As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateReponsePosted As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateWrittenQuestion As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateIntentToRespond As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoPracticeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoRFPOrganization As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStreetAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStreetAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtZipCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFaxNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelephoneNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
End Class
