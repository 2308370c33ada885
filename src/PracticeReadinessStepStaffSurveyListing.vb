Public Class PracticeReadinessStepStaffSurveyListing

    ''' <summary>
    ''' The same topic key and title are used when the step loads and when the help link is clicked,
    ''' so the help panel and the link always point to one topic.
    ''' </summary>
    Private helpTopic As String = "practice_readiness_staff_survey_listing"
    Private helpTitle As String = "Staff Surveys"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Help is registered before data loads, and AutoConfigureTaggedControls runs last, after the
    ''' instructions and data are loaded, so the tagged labels and grid are set up once everything
    ''' else is in place.
    ''' </summary>
    Private Sub Introduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'Set the step label
        Me.StepTitle = "Staff Surveys"

        'Set the instance of help panel is visible
        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        'Load the instructions
        LoadInstructions()

        'Load the datasource of the form
        LoadData()

        'Configure all the controls with auto-configurations depending on their Tag properties.
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Sub LoadInstructions()

    End Sub


    Public Overrides Sub LoadData()
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function

    Public Sub Print()

    End Sub

    Public Sub Export()

    End Sub

    Public Sub Graph()

    End Sub

    ''' <summary>
    ''' The link is visible only while the help panel is hidden, so there is always one way to open
    ''' help.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        'Hide/Show the help link on this step depending on if the help panel is visible         
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the topic that the Load handler registered through SetHelpTopic.
    ''' </summary>
    Private Sub lblHelpLink_Click_1(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        'Display the corresponding help topic associated with this step
        Me.ToolInstance.DisplayHelp(helpTopic, helpTitle)
    End Sub
End Class
