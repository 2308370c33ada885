Imports System.ComponentModel
Imports DevExpress.XtraEditors

''' <summary>
''' Shows the tool's introduction as RTF read from the lookup table; it has no inputs, so SaveData
''' does nothing and ValidateData always returns True.
''' </summary>
Public Class PracticeProfileStepIntroduction

#Region "Constructor"

    Public Sub New(ByRef toolInstance As ToolControl)

        ' Tool Step Intialization
        MyBase.New(toolInstance, 1.0F)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ' Set after LoadData has put the text and its photograph in the control, so the
        ' description matches what is shown.
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing 5 medical professionals standing in two groups."
    End Sub

#End Region

#Region "Methods"

    Public Overrides Sub LoadData()
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeProfile, PracticeProfileCommon.lookup_introduction_page)
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

End Class
