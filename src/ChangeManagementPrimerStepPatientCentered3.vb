''' <summary>
''' Page that shows rich text stored under a lookup key and takes no input: SaveData does nothing
''' here and ValidateData always passes.
''' </summary>
Public Class ChangeManagementPrimerStepPatientCentered3
    Public Sub New(ByRef toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ChangeManagementPrimerStepPatientCentered3_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the editor's whole content with the stored RTF each time it runs. The key's
        ' page_3 suffix selects this page's text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_patientcentered_page_3")
    End Sub
    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function
End Class
