Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit

''' <summary>
''' Shows a read-only introduction page whose formatted text comes from a lookup value of the vendor
''' selection tool. The Load handler fills the rich edit control through LoadData, then sets an
''' accessible description for screen readers.
''' </summary>
Public Class VendorSelectionStepIntroduction
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing a man and a woman shaking hands."
    End Sub

    Public Overrides Sub LoadData()

        ' The lookup value is assigned as RTF, so it must hold RTF markup for the page to show
        ' formatted text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_intro_page")

    End Sub

    Public Overrides Sub SaveData()
        ' Data is saved immediate on change
    End Sub
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
