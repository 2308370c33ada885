Option Explicit On
Option Strict On

''' <summary>
''' Introduction step that shows a fixed rich-text page and takes no input.
''' </summary>
Public Class ContinuousImprovementStepCostsIntroduction
    Inherits ToolStepRichEditControl

#Region "New and Load"

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Calling LoadData from the Load event fills the editor each time the control loads.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()

    End Sub

#End Region 'New and Load

#Region "Load and Save"

    Public Overrides Sub LoadData()
        ' The looked-up text is assigned as RTF and replaces whatever the editor held.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, ContinuousImprovementCommon.lookup_tool_introduction_page)

    End Sub

    ''' <summary>
    ''' Left empty because the step only displays lookup text; ValidateData below always reports
    ''' valid.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region 'Load and Save

End Class
