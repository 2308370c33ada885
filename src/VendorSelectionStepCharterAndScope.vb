Imports RendaVia.Common

''' <summary>
''' Charter-and-scope step that shows stored RTF introduction text; it saves nothing and always
''' validates.
''' </summary>
Public Class VendorSelectionStepCharterAndScope
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the text before setting the step title.
        LoadData()
        Me.StepTitle = "Introduction"
    End Sub
    Public Overrides Sub LoadData()
        ' Replaces the whole editor content, so the lookup value must be RTF for RtfText to show
        ' it.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Tools.VendorSelection, VendorSelectionCommon.project_charter_and_scope_intro)
    End Sub

    Public Overrides Sub SaveData()
        ' no saving for vendor selection planning
    End Sub

    Public Overrides Function ValidateData() As Boolean
        ' No required fields, so no real validation
        Return True

    End Function
End Class
