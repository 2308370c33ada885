''' <summary>
''' Read-only step that shows the introduction to the critical issues tracking log; nothing typed
''' here is stored, and ValidateData always returns True.
''' </summary>
Public Class VendorManagementTrackingCumm2

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Invoked when the view has loaded.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load blurb
        Me.LoadData()
        Me.StepTitle = "Critical Issues Tracking Log"
    End Sub

    ''' <summary>
    ''' Loads the step text from the database into the UI.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Runs on every Load and reads the RTF stored under the critical-issues introduction key,
        ' overwriting whatever the editor held before.
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_tracking_communications_critical_intro")
    End Sub

    ''' <summary>
    ''' Saves all data entered into the UI to the database.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Validates the data entered into the UI.
    ''' </summary>
    ''' <returns>boolean of valid state</returns>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
