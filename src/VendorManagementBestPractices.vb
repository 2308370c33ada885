''' <summary>
''' Shows a read-only best-practices page for vendor management. When the control loads, the editor
''' body is filled from a stored lookup value assigned as RTF, and only then is the step title set.
''' Saving does nothing and validation always passes, so the page holds no state of its own between
''' loads.
''' </summary>
Public Class VendorManagementBestPractices
    Inherits ToolStepControl

    'TOOL SPECIFIC................................................................................................
    'END TOOL SPECIFIC............................................................................................

#Region "MAIN ISSUE LOGIC"
    'MAIN TOOL LOGIC.............................................................................................
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' LoadData runs before StepTitle is assigned, so the text is in place by the time the title is
    ''' set.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'TOOL SPECIFIC............................................................................................
        LoadData()
        'END TOOL SPECIFIC............................................................................................
        Me.StepTitle = "Overall Best Practices"
    End Sub
    ''' <summary>
    ''' Replaces the whole editor content on every call with the stored lookup value, assigned as
    ''' RTF text.
    ''' </summary>
    Public Overrides Sub LoadData()
        'TOOL SPECIFIC............................................................................................
        RichEditControl1.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_best_practices_page")
        'END TOOL SPECIFIC............................................................................................
    End Sub
    ''' <summary>
    ''' Does nothing, since the page takes no user input to store.
    ''' </summary>
    Public Overrides Sub SaveData()
        'TOOL SPECIFIC............................................................................................
        'END TOOL SPECIFIC............................................................................................
    End Sub
    ''' <summary>
    ''' Always reports the page as valid, as it has no input to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        'TOOL SPECIFIC............................................................................................

        'END TOOL SPECIFIC............................................................................................
        Return True
    End Function
#Region "Handlers"
    'TOOL SPECIFIC............................................................................................
    'END TOOL SPECIFIC............................................................................................
#End Region
#End Region
End Class
