Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Wizard step with its own rich-text panel and two links that open plan templates. It stores
''' nothing, so SaveData is empty and ValidateData always lets the wizard move on.
''' </summary>
Public Class VendorManagementProjectPlan1

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs on this control's Load through the Handles clause, whatever its name says. It fills the
    ''' instructions first, then sets the step's title.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        StepTitle = "Project Management Templates"
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the panel's content with the RTF stored under this lookup key in the
        ' VendorManagement table.
        Me.RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorManagement, "vendor_management_project_plan_inst1")
    End Sub

    Public Overrides Sub SaveData()
        'unused
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Shows an open-file dialog limited to .docx and pre-filled with the template path. Only on OK
    ''' does Process.Start open the chosen file in its associated program; Cancel does nothing.
    ''' </summary>
    Private Sub HyperLinkEdit1_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit1.OpenLink
        Dim saveFileDialog As New SaveFileDialog
        Dim openFileDialog As New OpenFileDialog
        ' The name has no extension. With documents folder D, the dialog starts at
        ' D\Full_Implementation_Project_Plan_Template.
        Dim saveFileLocation As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), "Full_Implementation_Project_Plan_Template")
        openFileDialog.Filter = "MS Word|*.docx"
        openFileDialog.FileName = saveFileLocation

        If (openFileDialog.ShowDialog() = DialogResult.OK) Then
            System.Diagnostics.Process.Start(openFileDialog.FileName)
        End If
        openFileDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as the Word link, but filtered to .mpp and pre-filled with
    ''' D\PracticeTransformationRoadmap.mpp.
    ''' </summary>
    Private Sub HyperLinkEdit2_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit2.OpenLink
        Dim saveFileDialog As New SaveFileDialog
        Dim openFileDialog As New OpenFileDialog
        Dim saveFileLocation As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), "PracticeTransformationRoadmap.mpp")
        openFileDialog.Filter = "MS Project|*.mpp"
        openFileDialog.FileName = saveFileLocation

        If (openFileDialog.ShowDialog() = DialogResult.OK) Then
            System.Diagnostics.Process.Start(openFileDialog.FileName)
        End If
        openFileDialog.Dispose()
    End Sub
End Class
