Imports EHRToolkit

''' <summary>
''' Displays the closing page of vendor selection. On Load, LoadData pulls the page's RTF from the
''' lookup table into the inherited rich edit control.
''' </summary>
Public Class VendorSelectionStepCompleteSelection

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Public Overrides Sub LoadData()
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_tool_complete_page")
    End Sub

    ''' <summary>
    ''' Left empty because the page only displays text, so there is nothing to persist.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
