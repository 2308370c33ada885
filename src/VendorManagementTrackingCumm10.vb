''' <summary>
''' Introduction step that only displays stored rich text; it keeps no user input, so SaveData does
''' nothing and ValidateData always returns True.
''' </summary>
Public Class VendorManagementTrackingCumm10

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
        Me.StepTitle = "Introduction"
    End Sub

    ''' <summary>
    ''' Loads the step text from the database into the UI.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Replaces the editor's whole content with the RTF stored under this key for the vendor
        ' management tool, so each call discards whatever was shown before.
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_tracking_communications_intro")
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
