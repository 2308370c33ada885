Public Class ChangeManagementPrimerStepPatientCentered1
    Inherits ToolStepRichEditControl

    ''' <summary>
    ''' ToolInstance must be set by the base constructor before Load, because LoadData reads
    ''' ToolInstance.DB.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)                                                'Must be first line of code. Passes local toolInstance to base's ToolInstance

        ' This call is required by the Windows Form Designer.            
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Every Load refetches the text and replaces whatever the editor showed.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepPatientCentered1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Loads the page data using db call or helper load(s) against ToolInstance.ToolStorageFile
    ''' </summary>
    Public Overrides Sub LoadData()
        ' The lookup value is assigned as RTF, so the value stored under the page_1 key must be
        ' RTF text.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_patientcentered_page_1")
    End Sub


    ''' <summary>
    ''' This page only displays text and stores nothing.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub


    ''' <summary>
    ''' There is no input, so it is always valid.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True
    End Function


End Class
