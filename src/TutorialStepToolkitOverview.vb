Imports System.ComponentModel
Imports RendaVia.Common

Public Class TutorialStepToolkitOverview
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' Passed to the base constructor as the text zoom for this page.
    ''' </summary>
    Private Const textZoomFactor As Single = 1.0

#Region " Class Constructor or LoadForm Event "
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, textZoomFactor)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Reloads the text from the database each time the control loads.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        LoadData()

    End Sub
#End Region

#Region "Public Methods"
    Public Overrides Sub LoadData()
        ' Replaces the whole editor content with the RTF stored under the toolkit introduction key
        ' of the welcome and tutorial tool.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.WelcomeAndTutorial, "tutorial_toolkit_introduction")
    End Sub

    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' The page takes no input, so it always reports valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
        PrintRichEditControl(devRichEditControl)
    End Sub
#End Region

End Class
