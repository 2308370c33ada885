Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Base class that every tool step inherits. It implements iToolStep with placeholder LoadData,
''' SaveData and ValidateData methods that each step is expected to override. It restyles child
''' controls by their Tag strings and drives the owning ToolControl's scroll hint from scroll and
''' resize events of ScrollableControl. Most behaviour depends on _toolInstance. When it is Nothing,
''' help forwarding and the scroll hint are both skipped.
''' </summary>
Public Class ToolStepControl
    Implements iToolStep

#Region " Private Events "
    ''' <summary>
    ''' This Event is raised whenever the <c>IsHelpVisible</c> Property is Changed
    ''' </summary>
    ''' <remarks>The event passes the new Value as e.IsHelpVisible parameter.</remarks>
    Friend Event ToolInstanceHelpPanelVisibilityChanged(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs)
#End Region

#Region " Protected Properties and variables"
    ''' <summary>
    ''' Starts empty, so a label tagged AUTO_PAGETITLE shows no text unless StepTitle is set before
    ''' AutoConfigureTaggedControls runs.
    ''' </summary>
    Dim _stepTitle As String = ""

    ''' <summary>
    ''' Defines the List of Controls already inserted on the Form. It's made out of all Child Control on the Form down to the last element. 
    ''' </summary>
    Dim _controlsOnForm As New List(Of Control)

    ''' <summary>
    ''' Scroll position threshold used by the Scroll handler. At 0 or below, no threshold applies
    ''' and the hint shows at every position short of the bottom, not "never" as the property
    ''' remarks say.
    ''' </summary>
    Protected _overrideScrollMessageScrollHeight As Integer = 0
    ''' <summary>
    ''' Client-height threshold used by the Resize handler. At 0 or below, the hint shows whenever
    ''' the content is taller than the visible area.
    ''' </summary>
    Protected _overrideScrollMessageResizeHeight As Integer = 0

    ''' <summary>
    ''' Defines if the Page Control used as the inherited ToolStepControl should not display its PageTitle on the Banner but just use 
    ''' the name of the tool.
    ''' </summary>
    ''' <remarks>Only Override when you want to have the default tool banner. Set this to <c>False</c> if you need to implement your
    ''' own banner. Then use ShowBannerAndTitle() Sub to indicate where to show the banner.</remarks>
    Protected _hidePageTitleInToolBanner As Boolean = False

    ''' <summary>
    ''' Defines if the Page Control used as the inherited ToolStepControl should not display its PageTitle on the Banner but just use 
    ''' the name of the tool.
    ''' </summary>
    ''' <remarks>Only Override when you want to have the default tool banner. Set this to <c>False</c> if you need to implement your
    ''' own banner. Then use ShowBannerAndTitle() Sub to indicate where to show the banner.</remarks>
    Protected Friend Property HidePageTitleInToolBanner() As Boolean
        Get
            Return _hidePageTitleInToolBanner
        End Get
        Set(ByVal value As Boolean)
            _hidePageTitleInToolBanner = value
        End Set
    End Property

    ''' <summary>
    '''  This is the ScrollHeight where the Scroll Indicator Message stops showing in the bottom right of the screen.
    ''' </summary>
    ''' <value>ScrollHeight Value at which the Two Scroll Indicator Labels entitled: "Scroll Up for more..." and "Scroll Down for more..."
    ''' won't show any longer.</value>
    ''' <remarks>When not set, the Scroll Indicator labels never show in the View Port of the Tool. When set, the Scroll indicator appear
    ''' once the user scrolls for the first 100 pixels and disappear once the user scroll past this value.</remarks>
    ''' <example>To have the indicator stay but the bottom and top of the view.
    ''' <code>MyPageControl.OverrideScrollMessageHeight = 0</code>
    ''' </example>
    Protected Property OverrideScrollMessageScrollHeight As Integer
        Get
            Return _overrideScrollMessageScrollHeight
        End Get
        Set(ByVal value As Integer)
            _overrideScrollMessageScrollHeight = value
        End Set
    End Property

    ''' <summary>
    '''  This is the Scrolling ViewPort Height where the Scroll Indicator Message stops showing in the bottom right of the screen.
    ''' </summary>
    ''' <value>ScrollHeight Value at which the Two Scroll Indicator Labels entitled: "Scroll Up for more..." and "Scroll Down for more..."
    ''' won't show any longer.</value>
    ''' <remarks>When not set, the Scroll Indicator labels never show in the View Port of the Tool. When set, the Scroll indicator appear
    ''' once the user scrolls for the first 100 pixels and disappear once the user resizes the Window to a height higher than this value.</remarks>
    ''' <example>To have the indicator stay but the bottom and top of the view; thus always matching how the user appears to see the ScrollBar.
    ''' <code>MyPageControl.OverrideScrollMessageHeight = 0</code>
    ''' </example>
    Protected Property OverrideScrollMessageResizeHeight As Integer
        Get
            Return _overrideScrollMessageResizeHeight
        End Get
        Set(ByVal value As Integer)
            _overrideScrollMessageResizeHeight = value
        End Set
    End Property

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' The current instance of the ToolControl belonging to this ToolStepControl
    ''' </summary>
    ''' <remarks>Only accessible within the same assembly and by derived classes</remarks>
    Protected Friend ReadOnly Property ToolInstance() As ToolControl
        Get
            Return _toolInstance
        End Get
    End Property

    ''' <summary>
    ''' Set only by the constructor that takes a ToolControl. The parameterless constructor leaves
    ''' it Nothing, and every handler below checks for that first.
    ''' </summary>
    Dim _toolInstance As ToolControl

    ''' <summary>
    ''' The Title of the Current Tool Step
    ''' </summary>
    ''' <value>Text for the Tool Step Title.</value>
    ''' <returns>The Title of this Tool Step.</returns>
    ''' <remarks>
    ''' The StepTitle will be displayed on the Tool Banner. Use Appearance tags of the <c>StepTitle</c> Property
    ''' to Change the Appearance of the Title in the Banner.
    ''' </remarks>
    ''' <example>This code sets the StepTitle to "My First Tool Step".
    ''' <code>MyPageControl.StepTitle = "My First Tool Step"</code>
    ''' </example>
    ''' <example>This code changes exposes how to change the Text Color to DarkBlue.
    ''' <code>MyPageControl.StepTitle = "&lt;color=DarkBlue&gt;My First Tool Step &lt;/color&gt;"</code>
    ''' </example>
    Protected Friend Property StepTitle() As String
        Get
            Return _stepTitle
        End Get
        Set(ByVal value As String)
            _stepTitle = value
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' This is the Contructor of the ToolStepControl.  This constructor is protected and should never be called, but it is needed to
    ''' allow form inheritance in the child pages (ToolSteps)
    ''' </summary>
    Protected Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' This is the Contructor of the ToolStepControl.
    ''' </summary>
    ''' <remarks><para>This constructor should never be called except for the UserControl inheritance. We discourage against its
    ''' use and will always assume that the <c>ToolControl</c> property will be set later on.</para></remarks>
    Protected Sub New(ByRef toolInstance As ToolControl)
        InitializeComponent()
        ' Only the reference is kept. ByRef lets the constructor reassign the caller's variable,
        ' but it does not.
        _toolInstance = toolInstance
    End Sub
#End Region

    ''' <summary>
    ''' Occurs just before the ToolStepControl is Displayed for the first time.
    ''' </summary>
    ''' <remarks>Links to the HelpButton Control Clicks and Always Center the ToolStepControl within its Container.</remarks>
    Private Sub ToolStepControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' We do not want to execute the following code in ToolStepControl when we are in Design Mode
        If Not (Common.IsDesignMode) Then
            ' This code is needed to avoid accidental inheritance of anchoring, dock, and auto scalling attributes during Form Inheritance
            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
            ' Re-applied at run time because derived steps built with form inheritance may have
            ' changed these designer values.
            ScrollableControl.Dock = DockStyle.Fill
            ' Makes mouse-wheel movement raise ScrollableControl.Scroll. Without it, the scroll
            ' hint would only update when the scrollbar itself is dragged.
            ScrollableControl.FireScrollEventOnMouseWheel = True
            ScrollableControl.AutoScroll = True

            ' Help handling is skipped entirely for steps built without a tool instance.
            If Not (_toolInstance Is Nothing) Then
                ' Each step starts with the help panel unavailable and reset. A step that has help
                ' must turn it back on after this Load runs.
                _toolInstance.HelpPanelAvailable = False
                _toolInstance.ResetHelpPanel()
                ' Subscribes once per Load. Load normally fires once per control, so
                ' HelpPanelVisibilityChangedHandler is not called twice per change.
                AddHandler _toolInstance.HelpPanelVisibilityChanged, AddressOf HelpPanelVisibilityChangedHandler

            End If

            ' Scrolls a control into view when it gains focus, for example when tabbing to a field
            ' below the visible area.
            ScrollableControl.AlwaysScrollActiveControlIntoView = True
            ' Both this control and the scroll container take the shared application colour, so
            ' the two layers look the same behind transparent children.
            Me.BackColor = Common.ApplicationBackColor
            ScrollableControl.BackColor = Common.ApplicationBackColor
        End If
    End Sub

    ''' <summary>
    ''' Receive the <c>HelpPanel</c> Change Visibility Event from the <c>ToolControl</c> instance
    ''' </summary>
    ''' <Remarks>Raises the <c>ToolInstanceHelpPanelVisibilityChanged</c> Event so that the <c>ToolStepControl</c> can control the 
    ''' visibility of the Help Panel.</Remarks>
    Friend Sub HelpPanelVisibilityChangedHandler(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs)
        ' Passes the tool instance as the sender instead of the original sender, and forwards the
        ' same args object unchanged, so listeners read the new value from e.IsHelpVisible.
        RaiseEvent ToolInstanceHelpPanelVisibilityChanged(_toolInstance, e)
    End Sub

    ''' <summary>
    ''' A <c>Sub</c> to Load the Page's Data from the <c>ControlVariables</c> Object into the <c>Controls</c>.
    ''' </summary>
    ''' <remarks>Overriden by each ToolStepUserControl</remarks>
    Public Overridable Sub LoadData() Implements iToolStep.LoadData
        ' Placeholder reached only when a step does not override LoadData. It shows a message box
        ' and loads nothing.
        MsgBox("A LoadData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
    End Sub

    ''' <summary>
    ''' A <c>Sub</c> to Store the Page's Data from the Controls into the <c>ControlVariables</c> Object.
    ''' </summary>
    ''' <remarks>Overriden by each ToolStepUserControl</remarks>
    Public Overridable Sub SaveData() Implements iToolStep.SaveData
        ' Placeholder reached only when a step does not override SaveData. Nothing is stored.
        MsgBox("A SaveData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
    End Sub

    ''' <summary>
    ''' A <c>Function </c> used to Validate if the User entry on the current page is acceptable. Returns <c>True</c> if the User has 
    ''' entered acceptable Data. <c>False</c> denotes a condition where the user data entry should not be Accepted.
    ''' </summary>
    ''' <returns>Boolean. Set to <c>True</c> if the User Response is Acceptable and <c>False</c> if it's not acceptable</returns>
    ''' <remarks>Overriden by each ToolStepUserControl</remarks>
    Public Overridable Function ValidateData() As Boolean Implements iToolStep.ValidateData
        ' Placeholder for steps that do not override ValidateData. It always reports failure after
        ' the message box.
        MsgBox("A ValidateData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
        ' Returning False means a step that lacks an override can never pass validation.
        Return False
    End Function

    ''' <summary>
    ''' Occurs when the ToolStepControl needs to be Repainted / Resized.
    ''' </summary>
    Private Sub ToolStepControl_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' In the designer, the dark grey makes the page area visible while editing. At run time,
        ' it is replaced by the application colour on every paint.
        If Common.IsDesignMode Then
            ScrollableControl.BackColor = Color.DarkGray
        Else
            ' Re-applied on every paint, so the step keeps filling its host even if a derived
            ' class or the host changed Dock.
            Me.Dock = DockStyle.Fill
            ScrollableControl.BackColor = Common.ApplicationBackColor
        End If
    End Sub

#Region " Automatic Taged Controls Formatting "

    ''' <summary>
    ''' Process the Tags attached to each control in the Toolstep and Re-Formate if they don't match the company Style.
    ''' </summary>
    ''' <param name="DisableGridRowSeparator">When <c>True</c>, disables the separator between each Group Grid Item making them overlap
    ''' each other.  When <c>False</c>, restores the colored separator between each Grid Item.</param>
    ''' <param name="DisableGridTopAndHeight">When <c>True</c>, disables the ability for the Auto_Grid style to force the Top and Height
    ''' of the Grid so that they don't get overriden at design time.</param>
    ''' <param name="DisablePrintButtonPositioning">When <c>True</c>, disables the ability for the Auto_StepPrintLink and Auto_StepPrintImage
    ''' styles to force the Position of the buttons. When <c>False</c>, uses the a the default location for these buttons.</param>
    ''' <param name="DisableExportButtonPositioning">When <c>True</c>, disables the ability for the Auto_StepExportLink and Auto_StepExportImage
    ''' styles to force the Position of the buttons. When <c>False</c>, uses the a the default location for these buttons.</param>
    ''' <param name="DisableHelpButtonPositioning">When <c>True</c>, disables the ability for the Auto_StepHelp styles to force the Position 
    ''' of the button. When <c>False</c>, uses the a the default location for this button.</param>
    ''' <remarks>Automatic Styles:
    ''' <para>FONT: Segoe UI size 9.5 for DataEdit. MemoEdit Properties.Appearance.Font = "Segoe UI", 9.5F - 
    ''' FONT: LookupEdit Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.5F, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))- 
    ''' FONT: Label Properties.Appearance.Font = "Segoe UI", 9.0F</para>
    ''' </remarks>
    Friend Sub AutoConfigureTaggedControls(Optional ByVal DisableGridRowSeparator As Boolean = False, Optional ByVal DisableGridTopAndHeight As Boolean = False, Optional ByVal DisablePrintButtonPositioning As Boolean = False, Optional ByVal DisableExportButtonPositioning As Boolean = False, Optional ByVal DisableHelpButtonPositioning As Boolean = False)
        ' This code should not fail if any step is left incomplete.

        FillControlsOnFormList(Me)

        ' The list holds every descendant, so nested controls inside panels or group controls are
        ' styled too. Each Tag comparison uses ToUpper, so tags match regardless of case. One
        ' control has one Tag, so at most one style per type block applies.
        For Each ctrlOnForm As Control In _controlsOnForm
            'Auto Configured Controls
            If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_DATAENTRY" Then
                ' MemoEdit, LookUpEdit and SpinEdit all derive from DevExpress TextEdit. They get
                ' these base settings first, and their own block below then applies on top.
                If TypeOf ctrlOnForm Is DevExpress.XtraEditors.TextEdit Then
                    Dim txtEdit As DevExpress.XtraEditors.TextEdit = ctrlOnForm
                    txtEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                    ' Autolocked
                    If ctrlOnForm.Enabled Then
                        ' Colours follow Enabled at the moment this runs. A field enabled or
                        ' disabled later keeps the colours chosen here until the method is called
                        ' again.
                        txtEdit.Properties.Appearance.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.FieldBackgroundColor
                    Else
                        txtEdit.Properties.Appearance.BorderColor = Common.DisabledFieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.DisabledFieldBackgroundColor
                    End If
                End If
                ' A MemoEdit already received the TextEdit colours above. This block repeats them
                ' and adds the tab behaviour.
                If TypeOf ctrlOnForm Is DevExpress.XtraEditors.MemoEdit Then
                    Dim txtEdit As DevExpress.XtraEditors.MemoEdit = ctrlOnForm
                    txtEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                    ' Autolocked
                    If ctrlOnForm.Enabled Then
                        txtEdit.Properties.Appearance.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.FieldBackgroundColor
                    Else
                        txtEdit.Properties.Appearance.BorderColor = Common.DisabledFieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.DisabledFieldBackgroundColor
                    End If
                    ' With AcceptsTab off, Tab moves focus to the next field instead of inserting
                    ' a tab character into the memo text.
                    txtEdit.Properties.AcceptsTab = False
                End If
                ' Lookup fields also colour their drop-down list, so the popup matches the field.
                If TypeOf ctrlOnForm Is DevExpress.XtraEditors.LookUpEdit Then
                    Dim txtEdit As DevExpress.XtraEditors.LookUpEdit = ctrlOnForm
                    txtEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                    ' Auto-Locked
                    If ctrlOnForm.Enabled Then
                        txtEdit.Properties.Appearance.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.FieldBackgroundColor

                        ' The drop-down is recoloured only when the field is enabled. A disabled
                        ' lookup keeps whatever drop-down appearance it already had.
                        txtEdit.Properties.AppearanceDropDown.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.AppearanceDropDown.BackColor = Common.FieldBackgroundColor
                    Else
                        txtEdit.Properties.Appearance.BorderColor = Common.DisabledFieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.DisabledFieldBackgroundColor
                    End If
                End If
                ' Spin editors are styled the same way as lookups, including their drop-down
                ' appearance.
                If TypeOf ctrlOnForm Is DevExpress.XtraEditors.SpinEdit Then
                    Dim txtEdit As DevExpress.XtraEditors.SpinEdit = ctrlOnForm
                    txtEdit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                    ' Auto-Locked
                    If ctrlOnForm.Enabled Then
                        txtEdit.Properties.Appearance.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.FieldBackgroundColor

                        txtEdit.Properties.AppearanceDropDown.BorderColor = Common.FieldBorderColor
                        txtEdit.Properties.AppearanceDropDown.BackColor = Common.FieldBackgroundColor
                    Else
                        txtEdit.Properties.Appearance.BorderColor = Common.DisabledFieldBorderColor
                        txtEdit.Properties.Appearance.BackColor = Common.DisabledFieldBackgroundColor
                    End If
                End If
            End If

            ' Print and export links sit on one row at y 35. Print spans x 584 to 649, and export
            ' spans x 689 to 767. Anchoring to top-right keeps them in the corner when the step is
            ' resized.
            If TypeOf ctrlOnForm Is DevExpress.XtraEditors.HyperLinkEdit Then
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPPRINTLINK" Then
                    Dim prnLink As DevExpress.XtraEditors.HyperLinkEdit = ctrlOnForm
                    prnLink.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    prnLink.EditValue = "Print Page"
                    ' Only the location is optional. Size, font and text are always forced, even
                    ' when positioning is disabled.
                    If Not (DisablePrintButtonPositioning) Then prnLink.Location = New Point(584, 35)
                    prnLink.Properties.Appearance.BackColor = Color.Transparent
                    prnLink.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, System.Byte))
                    prnLink.Properties.Appearance.Options.UseBackColor = True
                    prnLink.Properties.Appearance.Options.UseFont = True
                    prnLink.ToolTip = "Print page"
                    prnLink.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    prnLink.Size = New Size(65, 22)
                End If
                ' Export link. Its 78-pixel width fits the longer "Export Page" text, compared
                ' with 65 pixels for "Print Page".
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPEXPORTLINK" Then
                    Dim expLink As DevExpress.XtraEditors.HyperLinkEdit = ctrlOnForm
                    expLink.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    expLink.EditValue = "Export Page"
                    If Not (DisableExportButtonPositioning) Then expLink.Location = New Point(689, 35)
                    expLink.Properties.Appearance.BackColor = Color.Transparent
                    expLink.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, System.Byte))
                    expLink.Properties.Appearance.Options.UseBackColor = True
                    expLink.Properties.Appearance.Options.UseFont = True
                    expLink.ToolTip = "Export page"
                    expLink.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    expLink.Size = New System.Drawing.Size(78, 22)
                End If
            End If
            ' Icons sit just left of their links. The print image spans x 548 to 585, right before
            ' the print link at 584. The export image spans x 662 to 687, before the export link
            ' at 689.
            If TypeOf ctrlOnForm Is DevExpress.XtraEditors.PictureEdit Then
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPPRINTIMAGE" Then
                    Dim prnImage As DevExpress.XtraEditors.PictureEdit = ctrlOnForm
                    prnImage.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    ' The image comes from the project's embedded resources. The editor's
                    ' EditValue holds the picture itself.
                    prnImage.EditValue = My.Resources.print
                    If Not (DisablePrintButtonPositioning) Then prnImage.Location = New Point(548, 30)
                    prnImage.Properties.Appearance.BackColor = Color.Transparent
                    prnImage.Properties.Appearance.Options.UseBackColor = True
                    prnImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    prnImage.Size = New Size(37, 30)
                End If
                ' Export icon. It is narrower (25 pixels) than the print icon (37 pixels), and
                ' both are 30 pixels tall.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPEXPORTIMAGE" Then
                    Dim expImage As DevExpress.XtraEditors.PictureEdit = ctrlOnForm
                    expImage.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    expImage.EditValue = My.Resources.Export2
                    If Not (DisableExportButtonPositioning) Then expImage.Location = New Point(662, 30)
                    expImage.Properties.Appearance.BackColor = Color.Transparent
                    expImage.Properties.Appearance.Options.UseBackColor = True
                    expImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    expImage.Size = New System.Drawing.Size(25, 30)
                End If
            End If

            'Can be multiple Tags applied to a Control.
            If TypeOf ctrlOnForm Is DevExpress.XtraRichEdit.RichEditControl Then
                ' Embedded read-only document area. It is fixed at x 19 to 764 and y 138 to 474.
                ' Anchoring on all four sides makes it grow with the step.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_EMBEDDEDDOC" Then
                    Dim ctlDoc As DevExpress.XtraRichEdit.RichEditControl = ctrlOnForm
                    ' Print layout shows the document paginated, as it would print.
                    ctlDoc.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.PrintLayout
                    ctlDoc.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                    ctlDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    ctlDoc.Location = New System.Drawing.Point(19, 138)
                    ctlDoc.Size = New System.Drawing.Size(745, 336)
                End If
            End If
            ' Only descendants are in the list, never this step itself. So these tags apply to
            ' nested user controls, not to the step.
            If TypeOf ctrlOnForm Is DevExpress.XtraEditors.XtraUserControl Then
                ' Editable documents get the same box as AUTO_EMBEDDEDDOC, y 138 to 474, so either
                ' kind can take the same slot.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_EMBEDDEDEDITABLEDOC" Then
                    Dim ctlDoc As DevExpress.XtraEditors.XtraUserControl = ctrlOnForm
                    ctlDoc.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                    ctlDoc.BorderStyle = System.Windows.Forms.BorderStyle.None
                    ctlDoc.Location = New System.Drawing.Point(19, 138)
                    ctlDoc.Size = New System.Drawing.Size(745, 336)
                End If

                ' Fixed near the bottom at y 504. Bottom anchoring keeps it below the content as
                ' the step grows taller.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_GRIDFIND" Then
                    Dim ctlDoc As DevExpress.XtraEditors.XtraUserControl = ctrlOnForm
                    ctlDoc.Location = New System.Drawing.Point(19, 504)
                    ctlDoc.Size = New System.Drawing.Size(746, 33)
                    ctlDoc.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                End If
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPHELP" Then
                    ' Only the location honours DisableHelpButtonPositioning. Size, anchor,
                    ' accessibility text and tooltip are always set.
                    If Not (DisableHelpButtonPositioning) Then ctrlOnForm.Location = New Point(708, 87)
                    ctrlOnForm.Size = New System.Drawing.Size(57, 24)
                    ctrlOnForm.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    ctrlOnForm.AccessibleName = "Help link"
                    ctrlOnForm.AccessibleRole = AccessibleRole.Link
                    ctrlOnForm.AccessibleDescription = "Click to see details about this page."
                    ' DirectCast throws InvalidCastException if a user control tagged
                    ' AUTO_STEPHELP is not a HelpLinkControl.
                    DirectCast(ctrlOnForm, HelpLinkControl).Tooltip = "Click to see details about this page."
                End If
                ' Settings bar placed at y 474 to 513, directly under the embedded document box
                ' that ends at 474.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_EMBEDDEDDOCSETTINGS" Then
                    Dim settingsControl As DevExpress.XtraEditors.XtraUserControl = ctrlOnForm
                    settingsControl.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                    settingsControl.Location = New System.Drawing.Point(19, 474)
                    settingsControl.Margin = New Padding(4)
                    settingsControl.Size = New System.Drawing.Size(746, 39)
                    ctrlOnForm.AccessibleName = "Embedded document settings control"
                    ctrlOnForm.AccessibleRole = AccessibleRole.Pane
                    ctrlOnForm.AccessibleDescription = "Holds settings to control the display of the embedded document."
                End If
            End If

            ' Autoresizing Label Controls with Message. Their minimum size must be 13 by 13. 0 by 0 will not work
            If TypeOf ctrlOnForm Is DevExpress.XtraEditors.LabelControl Then
                ' The label text is copied from StepTitle once. Changing StepTitle later does not
                ' update the label unless this method is called again.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_PAGETITLE" Then
                    Dim lblControl As DevExpress.XtraEditors.LabelControl = ctrlOnForm
                    lblControl.Text = StepTitle
                    lblControl.Appearance.Font = New Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    ' Sets the control's ForeColor, not Appearance.ForeColor as the other labels
                    ' do.
                    lblControl.ForeColor = Common.HighlightTextForeColor
                    lblControl.Location = New System.Drawing.Point(19, 33)
                End If
                ' Instruction line below the title at y 66. It is 745 pixels wide, so its right
                ' edge at 764 lines up with the document and grid areas.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPINSTRUCTION" Then
                    Dim lblControl As DevExpress.XtraEditors.LabelControl = ctrlOnForm
                    lblControl.Location = New System.Drawing.Point(19, 66)
                    lblControl.Size = New System.Drawing.Size(745, 21)
                    ' Lets the instruction text use DevExpress HTML-style tags, such as bold or
                    ' colour, in its Text.
                    lblControl.AllowHtmlString = True
                    lblControl.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    lblControl.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, System.Byte))
                    lblControl.Appearance.ForeColor = Color.Black
                    lblControl.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
                    ' The width stays fixed by the anchor, and the height grows to fit wrapped
                    ' text. Controls below are not moved when it grows.
                    lblControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
                    lblControl.Margin = New Padding(0)
                    lblControl.AccessibleName = "Page instruction"
                    lblControl.AccessibleRole = AccessibleRole.StaticText
                    lblControl.AccessibleDescription = "This is the instructions for how to use this page."
                End If
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_GROUPTITLE" Then
                    Dim lblControl As DevExpress.XtraEditors.LabelControl = ctrlOnForm
                    lblControl.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                    lblControl.Appearance.Font = New Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    lblControl.Appearance.ForeColor = Color.LightSlateGray
                    lblControl.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
                    lblControl.Margin = New Padding(0)
                    ' Only the left edge is forced. Top stays as placed in the designer, so
                    ' several group titles can be stacked down the page.
                    lblControl.Left = 19
                    lblControl.AccessibleName = "Group title"
                    lblControl.AccessibleRole = AccessibleRole.StaticText
                    lblControl.AccessibleDescription = "A title for the following related fields."
                End If
                ' Label form of the help link. Unlike the user-control form above, its position is
                ' always forced to x 702 to 765, y 39.
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_STEPHELP" Then
                    Dim lblControl As DevExpress.XtraEditors.LabelControl = ctrlOnForm
                    lblControl.Location = New Point(702, 39)
                    lblControl.Size = New System.Drawing.Size(63, 24)
                    lblControl.Anchor = AnchorStyles.Top Or AnchorStyles.Right
                    lblControl.Appearance.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
                    lblControl.Appearance.ForeColor = Common.HighlightTextForeColor
                    ' The help icon comes from resources and is drawn left of the underlined text.
                    lblControl.Appearance.Image = My.Resources.help20_blue
                    lblControl.Appearance.ImageAlign = ContentAlignment.MiddleCenter
                    lblControl.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
                    lblControl.AccessibleName = "Help link"
                    lblControl.AccessibleRole = AccessibleRole.Link
                    lblControl.AccessibleDescription = "Click for help"
                    lblControl.ToolTip = "Click for help"
                End If
            End If

            ' Grids are restyled only when their MainView is a GridView. Other view types keep
            ' their designer settings, including position.
            If TypeOf ctrlOnForm Is DevExpress.XtraGrid.GridControl Then
                If Not (Common.IsDBNullOrNothingOrEmpty(ctrlOnForm.Tag)) AndAlso ctrlOnForm.Tag.ToString.ToUpper = "AUTO_GRID" Then
                    Dim gridView As DevExpress.XtraGrid.GridControl = ctrlOnForm
                    If TypeOf gridView.MainView Is DevExpress.XtraGrid.Views.Grid.GridView Then
                        Dim mainView As DevExpress.XtraGrid.Views.Grid.GridView = gridView.MainView
                        ' BeginUpdate and EndUpdate bracket the many appearance and option
                        ' changes, so the view redraws once at the end instead of after each
                        ' setting.
                        mainView.BeginUpdate()

                        If Not (DisableGridTopAndHeight) Then
                            ' Default grid box is y 171 to 507. Steps that lay out their own grid
                            ' height pass DisableGridTopAndHeight as True to keep the designer
                            ' values.
                            gridView.Top = 171
                            gridView.Height = 336
                        Else
                            ' Do nothing
                        End If

                        ' Left and width are always forced (x 19 to 765), matching the right edge
                        ' of the help and export controls.
                        gridView.Left = 19
                        gridView.Width = 746
                        gridView.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                        gridView.EmbeddedNavigator.Margin = New Padding(3, 2, 3, 0)
                        ' Applies the named DevExpress skin to this grid only.
                        gridView.LookAndFeel.SkinName = "Office 2013"
                        gridView.Margin = New Padding(3, 2, 3, 2)
                        gridView.AccessibleName = "Data table"
                        gridView.AccessibleRole = System.Windows.Forms.AccessibleRole.Table
                        gridView.AccessibleDescription = "A table that displays information and may allow the user to change data."

                        mainView.Appearance.ViewCaption.Font = New Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
                        mainView.Appearance.ViewCaption.ForeColor = Common.HighlightTextForeColor

                        mainView.Appearance.HeaderPanel.Font = New Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        mainView.Appearance.HeaderPanel.Options.UseFont = True
                        mainView.Appearance.GroupRow.BackColor = Common.ApplicationBackColor
                        mainView.Appearance.GroupRow.Options.UseBackColor = True
                        ' Group rows show the group image, then the group value and the summary
                        ' text, without the column caption. This matches blanking grouped column
                        ' captions below.
                        mainView.GroupFormat = "[#image]{1} {2}"
                        mainView.GroupRowHeight = 40

                        If Not (DisableGridRowSeparator) Then
                            ' A 3-pixel separator in the application background colour (set
                            ' further down) makes rows look like separate cards. When the option
                            ' is disabled, the existing height is left alone.
                            mainView.RowSeparatorHeight = 3
                        Else
                            ' Do nothing
                        End If

                        ' Editor buttons appear only on the focused row, keeping unfocused rows
                        ' plain.
                        mainView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
                        mainView.Appearance.FocusedRow.BackColor = Common.GridFocusedRowBackgroundColor
                        mainView.Appearance.FocusedRow.Options.UseBackColor = True
                        mainView.Appearance.FocusedCell.BackColor = Color.White
                        mainView.Appearance.FocusedCell.BorderColor = Color.Black
                        mainView.Appearance.FocusedCell.Options.UseBackColor = True
                        mainView.Appearance.FocusedCell.Options.UseBorderColor = True

                        mainView.OptionsView.ShowGroupPanel = False
                        ' With grid lines off, rows are separated only by the separator gap and
                        ' focus colours.
                        mainView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
                        mainView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
                        mainView.OptionsView.ShowIndicator = False
                        mainView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
                        ' Groups open automatically, so data is not hidden behind collapsed group
                        ' rows.
                        mainView.OptionsBehavior.AutoExpandAllGroups = True
                        ' Users cannot add or delete rows from the grid itself. Row changes must
                        ' come from the step's code.
                        mainView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                        mainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
                        ' The empty area below the last row blends into the page.
                        mainView.Appearance.Empty.BackColor = Common.ApplicationBackColor
                        mainView.Appearance.Empty.Options.UseBackColor = True
                        mainView.Appearance.RowSeparator.BackColor = Common.ApplicationBackColor
                        mainView.Appearance.RowSeparator.Options.UseBackColor = True

                        ' The find panel is turned off in the view. FindDelay only matters if a
                        ' step enables the panel later.
                        mainView.OptionsFind.AllowFindPanel = False
                        mainView.OptionsFind.FindDelay = 500

                        mainView.OptionsCustomization.AllowColumnMoving = False

                        For Each col As DevExpress.XtraGrid.Columns.GridColumn In mainView.Columns
                            ' Columns tagged this way become display-only. They cannot be edited,
                            ' focused, moved or filtered, and their grey cells signal that.
                            If Not (Common.IsDBNullOrNothingOrEmpty(col.Tag)) AndAlso col.Tag.ToString.ToUpper = "AUTO_READONLYCOLUMN" Then
                                col.AppearanceCell.BackColor = Common.ApplicationBackColor
                                col.AppearanceCell.Options.UseBackColor = True
                                col.AppearanceHeader.Options.UseTextOptions = True
                                col.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
                                col.OptionsColumn.AllowEdit = False
                                col.OptionsColumn.AllowFocus = False
                                col.OptionsColumn.AllowMove = False
                                col.OptionsColumn.ReadOnly = True
                                col.OptionsFilter.AllowAutoFilter = False
                            End If
                            ' A GroupIndex other than -1 means the grid is grouped by this column.
                            ' Its caption is blanked because the group row already shows the
                            ' value.
                            If (col.GroupIndex <> -1) Then
                                col.Caption = ""
                                col.AppearanceCell.BackColor = Common.ApplicationBackColor
                                col.AppearanceCell.Options.UseBackColor = True
                                col.OptionsColumn.ReadOnly = True
                                col.OptionsColumn.ShowCaption = False
                                col.OptionsColumn.AllowEdit = False
                                col.OptionsColumn.AllowFocus = False
                            End If

                            ' Applied to every column, tagged or not.
                            col.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
                        Next

                        ' Must follow the matching BeginUpdate so the view repaints with all of
                        ' the new settings.
                        mainView.EndUpdate()
                        ' Puts the grid above any overlapping siblings, since its forced bounds
                        ' may cover designer-placed controls.
                        gridView.BringToFront()
                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' <para>This subroutine will populate the <c>_controlsOnForms</c> list.</para>
    ''' </summary>
    ''' <param name="controlContainer">The Control Child Container to search for Controls.</param>
    Private Sub FillControlsOnFormList(ByVal controlContainer As Control)
        ' Depth-first walk: each control is added before its children. The list is never cleared
        ' here, so a second call appends the whole tree again and the styling then runs twice per
        ' control.
        For Each ctrlOnform As Control In controlContainer.Controls
            _controlsOnForm.Add(ctrlOnform)

            If ctrlOnform.HasChildren Then
                FillControlsOnFormList(ctrlOnform)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Decides whether the owning tool shows the scroll hint on each vertical scroll, including
    ''' mouse-wheel scrolls enabled in Load. Horizontal scrolls are ignored.
    ''' </summary>
    Private Sub xtraScrollableControl1_Scroll(sender As Object, e As DevExpress.XtraEditors.XtraScrollEventArgs) Handles ScrollableControl.Scroll
        If Not (_toolInstance Is Nothing) Then
            If e.ScrollOrientation = DevExpress.XtraEditors.ScrollOrientation.VerticalScroll Then
                Select e.NewValue
                    ' Bottom check. For example, with Maximum 1000 and LargeChange 200, any
                    ' NewValue of 800 or more means the last page is visible, so the hint is
                    ' hidden whatever the override says.
                    Case Is >= ScrollableControl.VerticalScroll.Maximum - ScrollableControl.VerticalScroll.LargeChange
                        _toolInstance.ShowScrollMessage = False
                    Case Else
                        ' With an override of 300, NewValue 150 shows the hint and NewValue 500
                        ' hides it. The bottom check above has already been passed in both cases.
                        If _overrideScrollMessageScrollHeight > 0 Then
                            'Then OverrideScrollMessageHeight property is set
                            Select e.NewValue
                                Case Is < _overrideScrollMessageScrollHeight
                                    ' Position of the Scroll is lest than the OverrideMessagePosition Property 
                                    _toolInstance.ShowScrollMessage = True
                                Case Else
                                    _toolInstance.ShowScrollMessage = False
                            End Select
                        Else
                            ' With no override, every position short of the bottom shows the hint.
                            _toolInstance.ShowScrollMessage = True
                        End If
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates the scroll hint whenever the visible area changes size.
    ''' </summary>
    Private Sub ScrollableControl_Resize(sender As Object, e As EventArgs) Handles ScrollableControl.Resize
        If Not (_toolInstance Is Nothing) Then
            ' Compares the visible height (ClientRectangle) with the full scrollable content
            ' height (DisplayRectangle).
            Select Case ScrollableControl.ClientRectangle.Height
                ' When the visible area is at least as tall as the content, nothing is hidden, so
                ' no hint is needed.
                Case Is >= ScrollableControl.DisplayRectangle.Height
                    _toolInstance.ShowScrollMessage = False
                Case Else
                    If _overrideScrollMessageResizeHeight > 0 Then
                        'Then OverrideScrollMessageHeight property is set
                        Select Case _overrideScrollMessageResizeHeight > ScrollableControl.ClientRectangle.Height
                            ' With an override of 600, a client height of 500 shows the hint. A
                            ' height of 650 hides it, even though content still overflows.
                            Case True
                                ' Height of the Scroll Container is lest than the OverrideMessageResizeHeight Property 
                                _toolInstance.ShowScrollMessage = True
                            Case Else
                                _toolInstance.ShowScrollMessage = False
                        End Select
                    Else
                        ' With no override set, any overflow shows the hint.
                        _toolInstance.ShowScrollMessage = True
                    End If
            End Select
        End If
    End Sub

#End Region

End Class
