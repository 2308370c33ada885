''' <summary>
''' Presents three choice groups (staff survey, leadership survey, results), each a panel holding a
''' picture, a link and a description. A click on any of the four controls in a group raises
''' MenuOptionSelected with that group's MenuOptions value, and the host decides what happens next.
''' Mouse enter and leave on the same four controls tint the group's panel and switch the cursor, so
''' the whole group acts as one button. The step keeps no data of its own, and its validation always
''' passes.
''' </summary>
Public Class PracticeReadinessStepSelectSurvey

    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' Action to take when a user selects a menu option
    ''' </summary>
    Public Event MenuOptionSelected(ByVal sender As Object, ByVal e As MenuOptionEventArgs)

    ''' <summary>
    ''' Names a choice group so SetMenuButtonAsDisabled can pick which panel and labels to grey out.
    ''' </summary>
    Private Enum MenuButtons
        Staff
        Leadership
        Results
    End Enum

    ''' <summary>
    ''' None is only the default in MenuOptionEventArgs; every click handler here replaces it with
    ''' one of the other three values.
    ''' </summary>
    Public Enum MenuOptions
        None
        StaffSurvey
        LeadershipSurvey
        Results
    End Enum

    ' Arguments passed when firing event to indicate a raised menu option
    Public Class MenuOptionEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Selected menu option
        ''' </summary>
        Public OptionSelected As MenuOptions = MenuOptions.None

    End Class

    ''' <summary>
    ''' The designer-built controls exist only after InitializeComponent, which must run before Load
    ''' wires titles and tagged controls.
    ''' </summary>
    Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ' Help information
    Private helpTopic As String = "practice_readiness_select_survey"
    Private helpTitle As String = "Select Survey"

    ''' <summary>
    ''' Loads form information
    ''' </summary>
    Private Sub Introduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' *** REQUIREMENTS ****
        ' Entire Step must have an Appearance.BackColor of "WhiteSmoke"
        ' Entire Step must NOT have an Appearance.BackColor of "White"
        ' *** REQUIREMENTS ****

        ' Set the step title
        Me.StepTitle = "Select Survey"

        ' LoadData is empty here; it runs before the tagged controls are auto-configured.
        LoadData()

        ' Tag some common controls
        Me.AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' Empty because the step only routes a choice to the host and holds nothing to load or save.
    ''' </summary>
    Public Overrides Sub LoadData()

    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' Always True, so this step never stops the wizard from moving on.
        Return True

    End Function

    ''' <summary>
    ''' The sender passed on is whichever control was clicked (label, link, picture or panel), so
    ''' listeners should read OptionSelected rather than the sender.
    ''' </summary>
    Private Sub devLinkStaff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelStaffDescription.Click, devLinkStaff.Click, devPictureStaff.Click, devPanelStaff.Click
        Dim eventData As New MenuOptionEventArgs()
        eventData.OptionSelected = MenuOptions.StaffSurvey
        RaiseEvent MenuOptionSelected(sender, eventData)
    End Sub

    Private Sub devLinkLeadership_Click(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelLeadership.Click, devLinkLeadership.Click, devPictureLeadership.Click, devPanelLeadership.Click
        Dim eventData As New MenuOptionEventArgs()
        eventData.OptionSelected = MenuOptions.LeadershipSurvey
        RaiseEvent MenuOptionSelected(sender, eventData)
    End Sub

    Private Sub devLinkResults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles devLinkResults.Click, devLabelResultsDescription.Click, devPictureResults.Click, devPanelResults.Click
        Dim eventData As New MenuOptionEventArgs()
        eventData.OptionSelected = MenuOptions.Results
        RaiseEvent MenuOptionSelected(sender, eventData)
    End Sub

    ''' <summary>
    ''' RGB 130, 191, 223, shared by all three groups as the hover tint.
    ''' </summary>
    Private _menuHighlightColor As Color = Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(223, Byte), Integer))

    ''' <summary>
    ''' Because the panel and its three children share this handler, entering any of them re-applies
    ''' the tint to the whole panel.
    ''' </summary>
    Private Sub devPanelStaff_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelStaffDescription.MouseEnter, devLinkStaff.MouseEnter, devPictureStaff.MouseEnter, devPanelStaff.MouseEnter
        devPanelStaff.BackColor = _menuHighlightColor
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Leaving any control in the group resets the panel to White and the cursor to the default.
    ''' </summary>
    Private Sub devPanelStaff_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelStaffDescription.MouseLeave, devLinkStaff.MouseLeave, devPictureStaff.MouseLeave, devPanelStaff.MouseLeave
        devPanelStaff.BackColor = Color.White
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub devPanelLeadership_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelLeadership.MouseEnter, devLinkLeadership.MouseEnter, devPictureLeadership.MouseEnter, devPanelLeadership.MouseEnter
        devPanelLeadership.BackColor = _menuHighlightColor
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub devPanelLeadership_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles devLabelLeadership.MouseLeave, devLinkLeadership.MouseLeave, devPictureLeadership.MouseLeave, devPanelLeadership.MouseLeave
        devPanelLeadership.BackColor = Color.White
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub devPanelResults_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles devLinkResults.MouseEnter, devLabelResultsDescription.MouseEnter, devPictureResults.MouseEnter, devPanelResults.MouseEnter
        devPanelResults.BackColor = _menuHighlightColor
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub devPanelResults_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles devLinkResults.MouseLeave, devLabelResultsDescription.MouseLeave, devPictureResults.MouseLeave, devPanelResults.MouseLeave
        devPanelResults.BackColor = Color.White
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the Results group is handled; passing Staff or Leadership matches no case and changes
    ''' nothing. Disabling the panel stops its clicks and hover events, and the grey colours mark it
    ''' as unavailable.
    ''' </summary>
    Private Sub SetMenuButtonAsDisabled(ByVal menuButton As MenuButtons)
        Select Case menuButton
            Case MenuButtons.Results
                devPanelResults.Enabled = False
                devLinkResults.Properties.AppearanceDisabled.ForeColor = Color.LightGray
                devLabelResultsDescription.Appearance.ForeColor = Color.LightGray
        End Select
    End Sub

End Class
