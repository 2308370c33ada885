Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit

''' <summary>
''' Shows a read-only page whose formatted text comes from a lookup value of the vendor selection
''' tool. Its Load handler fills the rich edit control through LoadData, then sets the step title,
''' so the title is reapplied on every Load.
''' </summary>
Public Class VendorSelectionStepRequirementsForRFP
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()

        Me.StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()

        ' The lookup value is assigned as RTF, so it must hold RTF markup for formatting to
        ' appear.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_requirements_for_rfp_intro")

    End Sub

    Public Overrides Sub SaveData()
        ' Data is saved immediate on change
    End Sub
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    Public Sub Print()


    End Sub

    Private Sub LabelControl6_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
