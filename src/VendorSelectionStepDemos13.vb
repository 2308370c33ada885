Imports DevExpress.XtraRichEdit

Public Class VendorSelectionStepDemos13
    Inherits ToolStepControl

    ''' <summary>
    ''' Hands toolInstance to the base class before the designer builds the child controls.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadData()
        Me.StepTitle = "Step 5 (continued): Reference Checking"
    End Sub

    Public Overrides Sub LoadData()
        ' Replaces the whole document with the RTF text stored under this lookup key.
        RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_demos_score_intro4")
    End Sub

    Public Overrides Sub SaveData()
    End Sub

    ''' <summary>
    ''' Always passes, since the page takes no input.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function


    Public Sub Print()
        ' The loading message stays up while the modal print dialog is open and is cleared once it
        ' returns.
        Common.ShowLoadingMessage(True)
        RichEditControl1.ShowPrintDialog()
        Common.ShowLoadingMessage(False)
    End Sub



End Class
