Imports System.ComponentModel
Imports DevExpress.XtraEditors

''' <summary>
''' A read-only closing page: it shows stored RTF text, and loading it records the practice profile
''' tool as completed.
''' </summary>
Public Class PracticeProfileStepComplete

#Region "Constructor"

    Public Sub New(ByVal toolInstance As ToolControl)

        ' Tool Step Intialization
        MyBase.New(toolInstance, 1.0F)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every load of this page marks PracticeProfile completed, not only the first one.
    ''' </summary>
    Private Sub PracticeProfileStepComplete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
        Common.MarkToolCompleted(Common.Tools.PracticeProfile, ToolInstance.DB)
    End Sub

#End Region

#Region "Methods"

    Public Overrides Sub LoadData()
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.PracticeProfile, PracticeProfileCommon.lookup_stepcomplete_page)

    End Sub

    ''' <summary>
    ''' The page has no inputs, so there is nothing to save.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Always True, since there is no entry to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

End Class
