Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraBars.Docking2010

Partial Public Class ToolControl

    '---------------------------------------------------------------
    Protected Friend Event ExitButtonClicked() 'raised if the exit button was clicked
    ''' <summary>
    ''' Each of these events is raised from the bottom-bar click handlers further down, so a derived
    ''' tool or host form reacts to a button by handling the matching event rather than the button
    ''' panel itself.
    ''' </summary>
    Protected Friend Event PrintButtonClicked() 'raised if the Print button was clicked
    Protected Friend Event ExportButtonClicked() 'raised if the Export button was was clicked
    Protected Friend Event ChartButtonClicked() 'raised if the chart button was clicked
    Protected Friend Event NextButtonClicked()
    Protected Friend Event PreviousButtonClicked()
    Protected Friend Event HelpButtonClicked()
    Protected Friend Event JumpToPageButtonClicked()
    Protected Friend Event FavoritesButtonClicked()
    ''' <summary>
    ''' Raised on every run of DisplayPanelsAccordingToFormSize, so handlers can receive the same
    ''' visibility value many times during a drag-resize and should treat it as a state report
    ''' rather than a change notice.
    ''' </summary>
    Protected Friend Event HelpPanelVisibilityChanged(sender As Object, e As HelpPanelVisibilityChangedArgs)



    '---------------------------------------------------------------
    Friend WithEvents _formJumpToPage As FormJumpToPage

    '---------------------------------------------------------------
    Private _initialStep As Integer = 0
    ''' <summary>
    ''' Setting CurrentStep through its property also re-reads the favorite flag for that step;
    ''' writing the field directly would leave the Favorite button showing the previous page's
    ''' state.
    ''' </summary>
    Private _currentStep As Integer = 0
    Private _helpPanelAvailable As Boolean = False
    Private _db As DB
    ''' <summary>
    ''' Used both for the heading text and as the key for favorites and the jump-to-page dialog, so
    ''' it must be set before any step is shown.
    ''' </summary>
    Private _toolID As Common.Tools = Common.Tools.None
    Private _formHelp As FormHelp
    Private _formSummary1 As FormSummary1
    Private _autoGenerateHeadingAndSubHeading As Boolean = False
    ''' <summary>
    ''' Heading and SubHeading return these stored strings, not the label text, so after
    ''' GenerateHeadingAndSubheading rewrites the labels the getters still report the last manually
    ''' set values.
    ''' </summary>
    Private _manuallySetHeading As String = ""
    Private _manuallySetSubheading As String = ""
    Private _nextButtonEnabledStateWhenJumpToPageButtonClicked As Boolean
    Private _previousButtonEnabledStateWhenJumpToPageButtonClicked As Boolean
    Private _printButtonEnabledStateWhenJumpToPageButtonClicked As Boolean

    '-------------------------------------------------------------
    Private _showHeaderLogo As Boolean = True
    Private _showHeaderBackgroundImage As Boolean = True

    '-------------------------------------------------------------
    Private _headingForeColor As Color = Color.White
    Private _subHeadingForeColor As Color = Color.White
    Private _headerBackgroundColor As Color = Color.White

    '---------------------------------------------------------------
    Private _currentPractice As CurrentPractice

    '---------------------------------------------------------------
    Public Event LaunchToolRequest(sender As Object, e As LaunchToolRequestEventArgs)
    ''' <summary>
    ''' Event data for LaunchToolRequest; it carries only the tool to open, and the receiver decides
    ''' how to launch it.
    ''' </summary>
    Public Class LaunchToolRequestEventArgs
        Inherits System.EventArgs
        'used when link in a ToolStepRichEditControl is clicked to open a paticular tool
        Private _launchToolID As Common.Tools
        Public ReadOnly Property LaunchToolID() As Common.Tools
            Get
                Return _launchToolID
            End Get
        End Property
        Public Sub New(LaunchToolID As Common.Tools)
            Me._launchToolID = LaunchToolID
        End Sub

    End Class
    ''' <summary>
    ''' Seeded by the DB-taking constructor; this class only stores it, and a derived tool reads it
    ''' to pick its first page.
    ''' </summary>
    Protected Property InitialStep() As Integer
        Get
            Return _initialStep
        End Get
        Set(ByVal value As Integer)
            _initialStep = value
        End Set
    End Property

    Protected Friend Property CurrentPractice() As CurrentPractice
        Get
            Return _currentPractice
        End Get
        Set(value As CurrentPractice)
            _currentPractice = value
        End Set
    End Property

    Protected Friend Property AutoGenerateHeadingAndSubheading() As Boolean
        Get
            Return _autoGenerateHeadingAndSubHeading
        End Get
        Set(ByVal value As Boolean)
            _autoGenerateHeadingAndSubHeading = value 'sets or gets whether the Heading and sub heading will automatically populate based on the tool ID and section from the ToolSectionMenuControl1
        End Set
    End Property

    'sets the Tool so the heading and sub heading can be automatically generated.
    Protected Friend Property ToolID() As Common.Tools
        Get
            Return _toolID
        End Get
        Set(ByVal value As Common.Tools)
            _toolID = value
        End Set
    End Property

    'sets whether the logo is drawn at the top right of the header.  This is accomplished in the Paint event
    'of the header panel
    Protected Friend Property ShowHeaderLogo() As Boolean
        Get
            Return _showHeaderLogo
        End Get
        Set(Value As Boolean)
            _showHeaderLogo = Value
        End Set
    End Property

    'sets whether the background image  is visible 
    Protected Friend Property ShowHeaderBackgroundImage() As Boolean
        Get
            Return _showHeaderBackgroundImage
        End Get
        Set(Value As Boolean)
            _showHeaderBackgroundImage = Value
            ' Switching the image back on always restores the stock menuwallpaper resource, not
            ' whatever was last assigned through HeaderBackgroundImage.
            If Value = True Then
                Me.PanelHeader.Appearance.Image = My.Resources.menuwallpaper
            Else
                Me.PanelHeader.Appearance.Image = Nothing
            End If
        End Set
    End Property

    'gets or sets the forecolor of the heading
    Protected Friend Property HeadingForeColor() As Color
        Get
            Return lblHeading.Appearance.ForeColor
        End Get
        Set(Value As Color)
            lblHeading.Appearance.ForeColor = Value
        End Set
    End Property

    'gets or sets the background color of the header
    Protected Friend Property HeaderBackgroundColor() As Color
        Get
            Return Me.PanelHeader.Appearance.BackColor
        End Get
        Set(Value As Color)
            Me.PanelHeader.Appearance.BackColor = Value
        End Set
    End Property

    'gets or sets the forecolor of the subheading
    Protected Friend Property SubHeadingForeColor() As Color
        Get
            Return lblSubHeading.Appearance.ForeColor
        End Get
        Set(Value As Color)
            lblSubHeading.Appearance.ForeColor = Value
        End Set
    End Property

    'gets or sets the height of the header panel
    Protected Friend Property HeaderHeight() As Integer
        Get
            Return PanelHeader.Height
        End Get
        Set(Value As Integer)
            PanelHeader.Height = Value
        End Set
    End Property

    'gets or sets the background image of the header
    Protected Friend Property HeaderBackgroundImage() As Image
        Get
            Return Me.PanelHeader.Appearance.Image
        End Get
        Set(Value As Image)
            Me.PanelHeader.Appearance.Image = Value
        End Set
    End Property

    'Gets or sets the heading text
    Protected Friend Property Heading() As String
        Get
            Return _manuallySetHeading
        End Get
        Set(ByVal value As String)
            _manuallySetHeading = value 'holds the heading if set manually.
            ' The label changes at once; a later GenerateHeadingAndSubheading call replaces the
            ' label text but not this stored value.
            lblHeading.Text = _manuallySetHeading
        End Set
    End Property

    'gets the left position of the heading label (in case it needs to be matched to other elements)
    Protected Friend ReadOnly Property HeadingLeft() As Integer
        Get
            Return lblHeading.Left
        End Get
    End Property


    'Gets or sets the subheading text
    Protected Friend Property SubHeading() As String
        Get
            Return _manuallySetSubheading
        End Get
        Set(ByVal value As String)
            _manuallySetSubheading = value 'holds the subheading if set manually.
            lblSubHeading.Text = _manuallySetSubheading
        End Set
    End Property

    'updates the heading bar with the text of the current step (from the tool section menu control) and the step title of 
    'the current step page.
    Public Sub GenerateHeadingAndSubheading(Optional ByVal toolStepTypeControl As Control = Nothing)
        'look step is in the panel1 of the splitcontainer control
        lblHeading.Visible = False
        ' Both labels are hidden while the text is rebuilt and shown again at the end, so the user
        ' never sees the plain section name before the step title is appended.
        lblSubHeading.Visible = False
        ' The heading always comes from ToolID and the subheading starts as the trimmed text of
        ' the menu's current section; a section named "Plan " yields "Plan".
        lblHeading.Text = Common.GetToolName(Me.ToolID)
        lblSubHeading.Text = ToolSectionMenuControl1.CurrentSection.Text.Trim()
        ' Only the first control in Panel1 is examined; LoadStep keeps exactly one step there, and
        ' whatever control was passed in is replaced by it.
        If Me.SplitContainerControl1.Panel1.Controls.Count > 0 Then
            toolStepTypeControl = Me.SplitContainerControl1.Panel1.Controls(0)

            If TypeOf toolStepTypeControl Is ToolStepControl Then
                ' The step title is appended only when it is non-empty and the step has not asked
                ' to keep it out of the banner.
                If CType(toolStepTypeControl, ToolStepControl).StepTitle <> "" AndAlso
                       CType(toolStepTypeControl, ToolStepControl).HidePageTitleInToolBanner = False Then
                    ' lblSubHeading has AllowHtmlString set in the designer, so these color tags
                    ' render as colors: a grey bullet, then the title in a darker blue for the
                    ' tutorial and a lighter blue for other tools.
                    If TypeOf Me Is TutorialTool Then
                        lblSubHeading.Text &= " <color=150,150,150>●</color> <color=0, 114, 198>" & CType(toolStepTypeControl, ToolStepControl).StepTitle & "</color>"
                    Else
                        lblSubHeading.Text &= " <color=150,150,150>●</color> <color=133,206,238>" & CType(toolStepTypeControl, ToolStepControl).StepTitle & "</color>"
                    End If
                End If
            ElseIf TypeOf toolStepTypeControl Is ToolStepRichEditControl Then
                If CType(toolStepTypeControl, ToolStepRichEditControl).StepTitle <> "" AndAlso
                       CType(toolStepTypeControl, ToolStepRichEditControl).HidePageTitleInToolBanner = False Then
                    ' Rich-edit steps get a plain bullet and always the lighter blue title,
                    ' whatever the tool type.
                    lblSubHeading.Text &= " ● <color=133,206,238>" & CType(toolStepTypeControl, ToolStepRichEditControl).StepTitle & "</color>"
                End If
            End If
        End If

        lblHeading.Visible = True
        lblSubHeading.Visible = True
    End Sub

    'get or set if the message that says the window can be scrolled should be shown.
    Protected Friend Property ShowScrollMessage() As Boolean
        Get
            Return Me.lblScrollMessage.Visible
        End Get
        Set(Value As Boolean)
            Me.lblScrollMessage.Visible = Value
        End Set
    End Property

    Protected Property CurrentStep() As Integer
        Get
            Return _currentStep
        End Get
        Set(Value As Integer)
            ' The favorite lookup below needs DB and ToolID, so this setter depends on the
            ' DB-taking constructor having run.
            _currentStep = Value

            SetFavoritesButtonState(Value)
        End Set
    End Property

    Protected Friend ReadOnly Property DB() As DB
        Get
            Return Me._db
        End Get
    End Property

    'If a help panel is visible, set ToolHasHelpPanel to true.  This will cause
    'the Panel Help to be rendered when the window size allows.
    Protected Friend Property HelpPanelAvailable() As Boolean
        Get
            Return _helpPanelAvailable
        End Get
        Set(Value As Boolean)
            _helpPanelAvailable = Value
            ' Layout is recalculated immediately, so turning the help panel on or off takes effect
            ' without waiting for a resize.
            DisplayPanelsAccordingToFormSize()
        End Set
    End Property

    'can be used to see if the help panel is visible and the step can be collapsed
    Protected Friend ReadOnly Property HelpPanelVisible As Boolean
        Get
            Return Me.PanelHelp.Visible
        End Get
    End Property

    'displays the text in the lookupvalues table in the tutorial pane in the prepare tool.  Can pass in a specific
    'lookupkey to display and the field that is being described.
    Protected Friend Sub DisplayHelp(ByVal lookupkey As String, ByVal fieldName As String)
        ' A Nothing key just clears the help text; the title label keeps whatever it showed
        ' before.
        If Not lookupkey Is Nothing Then
            lblHelpTitle.Text = "Help - " & fieldName
            lblHelpTitle.ForeColor = Common.HighlightTextForeColor
            ' The text is looked up under the shared Help tool, not this tool's ID, and is loaded
            ' as RTF.
            devRichEditControlHelp.RtfText = Me.DB.GetLookupValue(Common.Tools.Help, lookupkey)

            devRichEditControlHelp.ActiveView.BackColor = Color.WhiteSmoke
            ' When the window is too narrow for the docked panel, the same topic is also shown in
            ' a floating help form, reused while it is still open and recreated after it has been
            ' closed and disposed.
            If Not HelpPanelVisible Then
                ' Without a parent form there is nothing to own the popup, so only the hidden
                ' embedded panel is updated.
                If Me.FindForm() IsNot Nothing Then
                    If _formHelp Is Nothing OrElse _formHelp.IsDisposed = True Then
                        _formHelp = New FormHelp(Me._db)
                        _formHelp.LoadTopic(Common.Tools.Help, lookupkey, fieldName)
                        _formHelp.Show()
                        _formHelp.BringToFront()
                    Else
                        _formHelp.LoadTopic(Common.Tools.Help, lookupkey, fieldName)
                        _formHelp.Show()
                        _formHelp.BringToFront()
                    End If
                End If
            End If
        Else
            Me.devRichEditControlHelp.ResetText()
        End If
    End Sub

    'displays the help text for a specific help key in the help pane.  Can pass in a specific
    'lookupkey to display and the field that is being described.
    Protected Friend Sub DisplayHelpGrid(ByVal lookupkey As Integer, ByVal fieldName As String)
        ' Keys of zero or below are treated as no topic and clear the help text; positive keys go
        ' through GetHelpText rather than the lookup table.
        If lookupkey > 0 Then
            lblHelpTitle.Text = "Help - " & fieldName
            lblHelpTitle.ForeColor = Common.HighlightTextForeColor
            devRichEditControlHelp.RtfText = CStr(Me.DB.GetHelpText(lookupkey))

            devRichEditControlHelp.ActiveView.BackColor = Color.WhiteSmoke
            ' Unlike DisplayHelp, this path opens the popup without first checking for a parent
            ' form.
            If Not HelpPanelVisible Then
                If _formHelp Is Nothing OrElse _formHelp.IsDisposed = True Then
                    _formHelp = New FormHelp(Me._db)
                    _formHelp.LoadHelpText(lookupkey, fieldName)
                    _formHelp.Show()
                    _formHelp.BringToFront()
                Else
                    _formHelp.LoadHelpText(lookupkey, fieldName)
                    _formHelp.Show()
                    _formHelp.BringToFront()
                End If
            End If
        Else
            Me.devRichEditControlHelp.ResetText()
        End If
    End Sub

    'get or sets the width of the section (left) menu.
    Protected Friend Property ToolSectionMenuWidth() As Integer
        Get
            Return Me.ToolSectionMenuControl1.Width
        End Get
        Set(Value As Integer)
            Me.ToolSectionMenuControl1.Width = Value
        End Set
    End Property

    'used to display the grid summary on some tools.  When a plus is clicked on a \number cell in the grid, a new form
    'is launched with the relevant quick responses below it.  The grid control with the plus, the lookup key, the lookupkey value
    'and the dataset containing the relevant parent "type" records (1, 2, 3), and a second dataset with all instances of them
    Protected Friend Sub DisplaySummaryGrid(lookupkey As Integer, fieldName As String, dataset1 As Object, dataset2 As Object)
        ' A fresh summary form is built for every call and shown modally, so this call blocks
        ' until the user closes it; the topic is always loaded under the IntroductionToAssessment
        ' tool whatever ToolID is.
        If lookupkey >= 0 Then
            _formSummary1 = Nothing
            _formSummary1 = New FormSummary1(Me._db)
            _formSummary1.LoadTopic(Common.Tools.IntroductionToAssessment, lookupkey, fieldName, dataset1, dataset2)
            _formSummary1.ShowDialog()
            _formSummary1.Dispose()
        Else
            Me.devRichEditControlHelp.ResetText()
        End If
    End Sub

    'manually sets the topic to display with specific lookup key and fieldname for a tutorial (note if a tutorial, is not required to call this)
    Public Sub SetHelpTopic(lookupkey As String, fieldName As String)
        lblHelpTitle.Text = "Help - " & fieldName
        lblHelpTitle.ForeColor = Common.HighlightTextForeColor
        ' This overload passes no tool ID to GetLookupValue, so the key alone selects the text.
        devRichEditControlHelp.RtfText = Me.DB.GetLookupValue(lookupkey)
        devRichEditControlHelp.ActiveView.BackColor = Common.HelpPanelBackColor
    End Sub

    'manually sets the topic to display with specific lookup key and fieldname for a tool
    Public Sub SetHelpTopic(ByVal toolID As Common.Tools, lookupkey As String, fieldName As String)
        lblHelpTitle.Text = "Help - " & fieldName
        lblHelpTitle.ForeColor = Common.HighlightTextForeColor
        ' Both overloads paint the help view with HelpPanelBackColor, whereas DisplayHelp and
        ' DisplayHelpGrid use WhiteSmoke.
        devRichEditControlHelp.RtfText = Me.DB.GetLookupValue(toolID, lookupkey)
        devRichEditControlHelp.ActiveView.BackColor = Common.HelpPanelBackColor
    End Sub

    'clears out the content of the help panel
    Protected Friend Sub ResetHelpPanel()
        lblHelpTitle.Text = "Help"
        devRichEditControlHelp.ResetText()
    End Sub

    'returns a reference tot he Print button on bottom toolbar
    Protected Friend ReadOnly Property PrintButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            ' These button accessors rely on the order set in the designer: 0 Print, 1 Export, 2
            ' Chart, 3 Favorite, 4 Jump; reordering the buttons there changes which button each
            ' accessor and the click handler sees.
            Return Me.ButtonPanelMain.Buttons(0)
        End Get
    End Property

    'returns a reference tot he Export button on bottom toolbar
    Protected Friend ReadOnly Property ExportButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelMain.Buttons(1)
        End Get
    End Property

    'returns a reference tot he Chart button on bottom toolbar
    Protected Friend ReadOnly Property ChartButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelMain.Buttons(2)
        End Get
    End Property

    'returns a reference tot he Favorites button on bottom toolbar
    Protected Friend ReadOnly Property FavoritesButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelMain.Buttons(3)
        End Get
    End Property

    'returns a reference tot he Jump to Page button on bottom toolbar
    Protected Friend ReadOnly Property JumpToPageButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelMain.Buttons(4)
        End Get
    End Property


    'gets or sets the image of the chart button
    Protected Friend Property ChartButtonImage() As Bitmap
        Get
            Return Me.ChartButton.Image
        End Get
        Set(ByVal value As Bitmap)
            Me.ChartButton.Image = value
        End Set
    End Property

    'gets or sets the image of the export button
    Protected Friend Property ExportButtonImage() As Bitmap
        Get
            Return Me.ExportButton.Image
        End Get
        Set(ByVal value As Bitmap)
            Me.ExportButton.Image = value
        End Set
    End Property


    'gets or sets the text label of the print button
    Protected Friend Property PrintButtonLabel() As String
        Get
            ' Caption is an object, so ToString turns it into the label text shown under the
            ' button.
            Return Me.ButtonPanelMain.Buttons(0).Properties.Caption.ToString
        End Get
        Set(ByVal value As String)
            Me.ButtonPanelMain.Buttons(0).Properties.Caption = value
        End Set
    End Property

    'gets or sets the text label on the export button
    Protected Friend Property ExportButtonLabel() As String
        Get
            Return Me.ButtonPanelMain.Buttons(1).Properties.Caption.ToString
        End Get
        Set(ByVal value As String)
            Me.ButtonPanelMain.Buttons(1).Properties.Caption = value
        End Set
    End Property

    'gets or sets the text label on the chart button
    Protected Friend Property ChartButtonLabel() As String
        Get
            Return Me.ButtonPanelMain.Buttons(2).Properties.Caption.ToString
        End Get
        Set(ByVal value As String)
            Me.ButtonPanelMain.Buttons(2).Properties.Caption = value
        End Set
    End Property

    'returns a reference tot he Previous button on bottom toolbar
    Protected Friend ReadOnly Property PreviousButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            ' The navigation panel holds Previous at index 0 and Next at index 1, the same order
            ' the navigation click handler tests.
            Return Me.ButtonPanelNavigation.Buttons(0)
        End Get
    End Property

    'returns a reference tot he Next button on bottom toolbar
    Protected Friend ReadOnly Property NextButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelNavigation.Buttons(1)
        End Get
    End Property

    'returns a reference tot he Exit button on bottom toolbar
    Protected Friend ReadOnly Property ExitButton() As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            Return Me.ButtonPanelExit.Buttons(0)
        End Get
    End Property

    'Calls the dermined sub step's savedata member function.  This could be a ToolstepControl
    Public Sub SaveLoadedStepData()
        ' Only ToolStepControl pages save; rich-edit pages have nothing saved here. An empty
        ' Panel1 makes Item(0) throw, which also ends in the Catch and shows the could-not-save
        ' message instead of propagating.
        Try
            If TypeOf (Me.SplitContainerControl1.Panel1.Controls.Item(0)) Is ToolStepControl Then
                CType(Me.SplitContainerControl1.Panel1.Controls.Item(0), ToolStepControl).SaveData()
            End If
        Catch ex As Exception
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Could not save data on this page.",
                               MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    'Returns the currently loaded step in the splitcontainer panel or nothing if no step is loaded
    Public ReadOnly Property LoadedStep() As Object
        Get
            ' The result is typed as Object, so callers test with TypeOf before using members of
            ' either step type; any other control in Panel1 gives Nothing.
            If Me.SplitContainerControl1.Panel1.Controls.Count > 0 Then
                If TypeOf (Me.SplitContainerControl1.Panel1.Controls.Item(0)) Is ToolStepControl Then
                    Return CType(Me.SplitContainerControl1.Panel1.Controls.Item(0), ToolStepControl)
                ElseIf TypeOf (Me.SplitContainerControl1.Panel1.Controls.Item(0)) Is ToolStepRichEditControl Then
                    Return CType(Me.SplitContainerControl1.Panel1.Controls.Item(0), ToolStepRichEditControl)
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property

    'loads a ToolStepControl step object into the left panel of the splitcontainercontrol
    Friend Sub LoadStep(ByVal myStep As ToolStepControl)
        ' Form-based steps have no zoom, so the zoom panel is hidden before the new step is
        ' placed.
        Me.PanelZoom.Visible = False
        ' Clearing first keeps Panel1 down to a single step, which every Controls(0) lookup in
        ' this class assumes.
        Me.SplitContainerControl1.Panel1.Controls.Clear()
        Me.SplitContainerControl1.Panel1.Controls.Add(myStep)
        Me.SplitContainerControl1.Panel1.Controls.Item(0).Dock = DockStyle.Fill
    End Sub

    Friend Sub LoadStep(ByVal myStep As ToolStepRichEditControl)
        Me.SplitContainerControl1.Panel1.Controls.Clear()
        Me.SplitContainerControl1.Panel1.Controls.Add(myStep)
        Me.SplitContainerControl1.Panel1.Controls.Item(0).Dock = DockStyle.Fill
        ' The step is added before the trackbar is reset, so if the reset changes the value, the
        ' resulting EditValueChanged already finds the new rich-edit step and applies the zoom to
        ' it.
        Me.PanelZoom.Visible = True
        Common.SetTrackBarDefaultSettings(Me.ZoomTrackBar)
    End Sub

    'changes the zoom of the page when the zoom trackbar is moved
    Private Sub ZoomTrackBar_EditValueChanged_1(sender As Object, e As EventArgs) Handles ZoomTrackBar.EditValueChanged
        ' Zoom is applied only when a rich-edit step is loaded; on form steps moving the trackbar
        ' does nothing.
        If Me.SplitContainerControl1.Panel1.Controls.Count > 0 AndAlso
           TypeOf (Me.SplitContainerControl1.Panel1.Controls.Item(0)) Is ToolStepRichEditControl Then
            devlblZoomValue.Text = ZoomTrackBar.EditValue.ToString() & "%"
            ' The trackbar value is a percentage and Zoom takes a factor, so 150 becomes 1.5; with
            ' the designer range of 27 to 200 the factor runs from 0.27 to 2.0.
            CType(Me.SplitContainerControl1.Panel1.Controls.Item(0), ToolStepRichEditControl).Zoom = ZoomTrackBar.EditValue / 100
        End If
    End Sub

    '------------------------------------------------------------------------
    'favorites functions
    Protected Sub SetFavoritesButtonState(ByVal StepID As Integer)
        ' Setting Checked raises ButtonChecked or ButtonUnchecked; the temporary tag makes
        ' MarkUnMarkPageAsFavorite skip the database write and the alert for this code-driven
        ' change.
        Me.FavoritesButton.Tag = "CalledFromCode" 'note that this is temporarily set to indicate that this is a button being set by the code rather than the user
        If Me.DB.IsPageMarkedAsFavorite(Me.ToolID, StepID) Then
            Me.FavoritesButton.Checked = True
        Else
            Me.FavoritesButton.Checked = False
        End If
        ' Clearing the tag afterwards lets the next user click be treated as a real toggle.
        Me.FavoritesButton.Tag = ""
    End Sub

    'toggles whether a certain tool and stepid are marked as favorite depending on the current button state of the 
    'favorites state (if it's not set, it gets set).
    Private Sub MarkUnMarkPageAsFavorite(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles ButtonPanelMain.ButtonUnchecked, ButtonPanelMain.ButtonChecked
        ' Both checked and unchecked events of the whole main panel arrive here, but only Favorite
        ' is a check button, so e.Button is in practice the Favorite button.
        If Me.FavoritesButton.Tag = "" Then 'do nothing if it's tag is set to "CalledFromCode"
            ' The new checked state decides whether the page is marked or unmarked for this tool
            ' and CurrentStep.
            Me.DB.MarkUnMarkPageAsFavorite(e.Button.IsChecked, Me.ToolID, Me.CurrentStep)
            If e.Button.IsChecked = True Then
                Me.AlertControl1.Show(Me.ParentForm, "Favorites", "Page marked as favorite.")
            Else
                Me.AlertControl1.Show(Me.ParentForm, "Favorites", "Page unmarked as favorite.")
            End If
        End If
    End Sub

    '------------------------------------------------------------------------
    Private Sub alertControl1_BeforeFormShow(sender As Object, e As DevExpress.XtraBars.Alerter.AlertFormEventArgs) Handles AlertControl1.BeforeFormShow
        e.AlertForm.OpacityLevel = 1.0
        ' The alert is centred horizontally on this control with its bottom edge at mid-height; at
        ' location 0,0 and size 1006 by 723, a 250 by 100 alert gets X = 503 - 125 = 378 and Y =
        ' 361.5 - 100 = 261.5, which CInt rounds to 262.
        e.Location = New Point(CInt(Me.PointToScreen(Point.Empty).X + Me.Width / 2.0 - e.AlertForm.Width / 2.0), CInt(Me.PointToScreen(Point.Empty).Y + Me.Height / 2.0 - e.AlertForm.Height))
    End Sub

    'Updates the progress bar to the new value
    Public Sub UpdateProgressBar(ByVal sender As Object, ByVal e As ToolSectionMenuControl.ToolProgressBarValueChangedEventArgs) Handles _
        ToolSectionMenuControl1.ToolProgressBarValueChanged
        ' The progress value is written as text, and the bar converts it to its position.
        ProgressBar.Text = e.NewValue.ToString()
    End Sub

    ''' <summary>
    ''' This constructor leaves the database unset, so members that call DB need the other
    ''' constructor.
    ''' </summary>
    Public Sub New()

        'Required by the controls D Designer.
        InitializeComponent()

    End Sub

    'Replaces the default constructor so we can save a reference to the database that is passed from the main form.
    Public Sub New(DB As DB, Optional InitialStep As Integer = 0)
        'Required by the controls D Designer.
        InitializeComponent()
        _db = DB
        _initialStep = InitialStep
    End Sub

    Private Sub ToolControl_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' All setup is skipped in the designer, where the database and main form are not
        ' available.
        If Not Common.IsDesignMode() Then
            Me.CurrentPractice = New CurrentPractice(_db)
            'set up common settings for the header and status bar
            If Not Me.FindForm() Is Nothing Then
                ' Sizing to the form first gives the width-based layout in the resize handler a
                ' realistic size before docking takes over.
                Me.Size = Me.FindForm.Size
            End If

            Me.Dock = DockStyle.Fill
            MyBase.Dock = DockStyle.Fill
            ' Through the SubHeading property, so the text is also stored as the manually set
            ' subheading.
            SubHeading = "Practice Transformation Toolkit"
            Me.SplitContainerControl1.BackColor = Common.ApplicationBackColor
            Me.SplitContainerControl1.Appearance.BackColor = Common.ApplicationBackColor
            Me.SplitContainerControl1.Panel1.BackColor = Common.ApplicationBackColor

            Me.PanelHelp.BackColor = Common.HelpPanelBackColor
            Me.ShowHeaderBackgroundImage = True
            Me.HeaderBackgroundImage = My.Resources.Resources.menuwallpaper


            Me.ShowHeaderLogo = True
            Me.HeadingForeColor = System.Drawing.Color.White
            Me.SubHeadingForeColor = System.Drawing.Color.White

            'account for a tool progress bar.
            Me.SplitContainerControl1.Panel1.MinSize = 715
            ' Alt+J is caught by the main form, and this handler lets the shortcut open the same
            ' jump dialog as the Jump button.
            AddHandler FormMain.AltJPressed, AddressOf Me.ShowJumpToPageDialog 'used to receive the Keydown event received by the main form.

        End If

    End Sub

    Private Sub ToolControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler FormMain.AltJPressed, AddressOf Me.ShowJumpToPageDialog
    End Sub
    Private Sub WindowsUIButtonPanelNavigation_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelNavigation.ButtonClick

        ' Any button other than the first is treated as Next.
        If e.Button Is Me.ButtonPanelNavigation.Buttons(0) Then
            RaiseEvent PreviousButtonClicked()    'if previous button clicked, raise event
        Else
            RaiseEvent NextButtonClicked()    'next clicked
        End If

    End Sub
    Private Sub WindowsUIButtonPanelExit_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelExit.ButtonClick
        If e.Button Is Me.ButtonPanelExit.Buttons(0) Then
            RaiseEvent ExitButtonClicked()
        End If
    End Sub

    Private Sub WindowsUIButtonPanelPrint_ButtonClick(sender As Object, e As ButtonEventArgs) Handles ButtonPanelMain.ButtonClick
        If e.Button Is Me.ButtonPanelMain.Buttons(0) Then
            RaiseEvent PrintButtonClicked()    'if print button clicked, raise event
        ElseIf e.Button Is Me.ButtonPanelMain.Buttons(1) Then
            RaiseEvent ExportButtonClicked()    'export clicked
        ElseIf e.Button Is Me.ButtonPanelMain.Buttons(2) Then
            RaiseEvent ChartButtonClicked()
        ElseIf e.Button Is Me.ButtonPanelMain.Buttons(3) Then
            ' Clicking Favorite raises this event, while the check-state change is handled
            ' separately by MarkUnMarkPageAsFavorite, which saves the flag.
            RaiseEvent FavoritesButtonClicked()
        ElseIf e.Button Is Me.ButtonPanelMain.Buttons(4) Then
            ' Jump is handled here by opening the dialog rather than by raising
            ' JumpToPageButtonClicked.
            ShowJumpToPageDialog()
        Else
            MsgBox("Error - Unknown button clicked.")
        End If
    End Sub

    Private Sub ShowJumpToPageDialog()
        ' A new dialog is created on each call, sized to the parent form and shown modally; with
        ' no parent form nothing happens.
        If Not Me.FindForm Is Nothing Then
            _formJumpToPage = New FormJumpToPage(_toolID, Me.FindForm.Size, _db)
            _formJumpToPage.Size = Me.FindForm.Size
            _formJumpToPage.ShowDialog()
            _formJumpToPage.Dispose()
        End If
    End Sub

    Private Sub PanelHeader_Paint(sender As Object, e As PaintEventArgs) Handles PanelHeader.Paint
        If Common.IsDesignMode() = False Then
            If Me._showHeaderLogo Then
                ' The logo is drawn 360 pixels in from the right edge and 2 pixels above the top
                ' so it tracks the header width; it is painted over the background image on every
                ' repaint.
                e.Graphics.DrawImage(My.Resources.UpdatedLogo2, CInt(Me.PanelHeader.Width - 360), -2)
            End If
        End If
    End Sub

    Private Sub ToolControl_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Common.IsDesignMode() = False Then
            ' The main button row is kept 30 pixels left of the scroll message; with the designer
            ' positions that is 777 - 296 - 30 = 451.
            Me.ButtonPanelMain.Left = Me.lblScrollMessage.Left - Me.ButtonPanelMain.Width - 30
            DisplayPanelsAccordingToFormSize()
            If TypeOf (Me) Is TutorialTool Then
                If TypeOf LoadedStep Is ToolStepRichEditControl Then
                    ' In the tutorial the zoom panel is hidden below 940 pixels wide so it does
                    ' not crowd the bottom bar, but only while a rich-edit page is loaded.
                    If Me.Width < 940 Then
                        Me.PanelZoom.Visible = False
                    Else
                        Me.PanelZoom.Visible = True
                    End If
                End If
            End If
        End If
    End Sub

    Protected Sub RaiseLaunchToolRequestEvent(sender As Object, e As LaunchToolRequestEventArgs)
        ' The sender is always replaced with this control, so handlers of LaunchToolRequest see
        ' the tool control rather than the step that asked.
        RaiseEvent LaunchToolRequest(Me, e)
    End Sub

    'returns the percentage of myEnum's values reached by value, rounded to a whole number
    Protected Function calculateProgressBarPercent(ByVal value As Integer, ByVal myEnum As Type) As Integer

        ' The count of names in the enum is the total; for value 2 in an enum of five names, (2 +
        ' 1) * 100 / 5 = 60, while value 1 gives 40.
        Return CInt((value + 1) * 100 / System.Enum.GetNames(myEnum).Length)
    End Function

    'used by subclasses to populate the menu.  A string array is passed in and the menu is drawn.
    Protected Sub DrawSections(ByVal sections() As String)
        ' Both overloads pass straight to the menu control, which draws the sections.
        ToolSectionMenuControl1.DrawSections(sections)
    End Sub

    'used by subclasses to populate the menu.  A list of sections is passed in and the menu is drawn.
    Protected Sub DrawSections(ByVal sections As List(Of ToolSectionMenuControl.Section))
        ToolSectionMenuControl1.DrawSections(sections)
    End Sub

    'called to go to a specific section if the progress is clicked.
    Protected Friend Sub HighlightSection(ByVal section As String, ByVal toolProgressPercent As Integer, Optional sectionProgressPercent As Integer = 0)

        ' The tool percentage and optional section percentage are forwarded with the section name
        ' to the menu, which highlights that section.
        ToolSectionMenuControl1.HighlightSection(section, toolProgressPercent, sectionProgressPercent)

    End Sub

    'helper sub that determines if there is sufficient room to show a tool progress window, a help panel and a section
    'menu.
    Protected Sub DisplayPanelsAccordingToFormSize()
        If Common.IsDesignMode() = False Then
            ' PanelHelp is always set visible here; whether help shows is decided by which split
            ' panels are visible.
            Me.PanelHelp.Visible = True
            ' Width picks one of three layouts: up to 972 pixels only the page and header progress
            ' bar, 973 to 1165 the page and section menu, and wider windows add the help panel
            ' when HelpPanelAvailable is set.
            Select Case Me.Width
                Case <= 972
                    'small form.  Hide the section menu and the help panel, show the progress bar
                    Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
                    RaiseEvent HelpPanelVisibilityChanged(Me, New HelpPanelVisibilityChangedArgs(False))
                    Me.ToolSectionMenuControl1.Visible = False
                    Me.ProgressBar.Visible = True

                Case 973 To 1165
                    'medium form.  Show the section menu without the help panel
                    Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
                    RaiseEvent HelpPanelVisibilityChanged(Me, New HelpPanelVisibilityChangedArgs(False))
                    Me.ToolSectionMenuControl1.Visible = True
                    Me.ProgressBar.Visible = False


                Case Else
                    'normal form.  Make sure everything fits
                    Me.ToolSectionMenuControl1.Visible = True
                    If Me.HelpPanelAvailable = True Then
                        Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Both
                        ' The help panel gets the width beyond 800 pixels, so a 1280-pixel control
                        ' places the splitter at 480.
                        Me.SplitContainerControl1.SplitterPosition = Me.Width - 800
                        RaiseEvent HelpPanelVisibilityChanged(Me, New HelpPanelVisibilityChangedArgs(True))
                    Else
                        Me.SplitContainerControl1.PanelVisibility = SplitPanelVisibility.Panel1
                        RaiseEvent HelpPanelVisibilityChanged(Me, New HelpPanelVisibilityChangedArgs(False))
                    End If
                    ' The header progress bar is shown only in the narrow layout, where the
                    ' section menu that normally shows progress is hidden.
                    Me.ProgressBar.Visible = False
            End Select
        End If
    End Sub

    'custom eventargs class to be passed when the help panel visibility is changed
    Public Class HelpPanelVisibilityChangedArgs
        Inherits System.EventArgs
        ''' <summary>
        ''' The value is exposed both as this public field and through the read-only property below.
        ''' </summary>
        Public _helpPanelVisible As Boolean = False
        Public Sub New(ByVal helpPanelVisible As Boolean)
            Me._helpPanelVisible = helpPanelVisible
        End Sub
        Public ReadOnly Property HelpPanelVisible() As Boolean
            Get
                Return Me._helpPanelVisible
            End Get
        End Property
    End Class

    Private Sub devCheckShowTutorialAtStartup_CheckedChanged(sender As Object, e As EventArgs) Handles devCheckShowTutorialAtStartup.CheckedChanged
        If devCheckShowTutorialAtStartup.Checked = True Then
            ' The preference is stored as the text "1" or "0" under the tutorial tool's
            ' ShowTutorialAtStartUp key; the checkbox starts hidden in the designer, so this runs
            ' only where a tool shows it.
            _db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "1", 1)
        Else
            _db.SaveResponse(Common.Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", "0", 1)
        End If
    End Sub

    Private Sub UpdateProgressBar(ByVal sender As Control, ByVal e As ToolSectionMenuControl.ToolProgressBarValueChangedEventArgs) Handles ToolSectionMenuControl1.ToolProgressBarValueChanged

    End Sub
End Class
