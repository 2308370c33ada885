Public Class VendorSelectionStepDemos11

#Region " Form Events "

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load the tool data
        LoadData()


    End Sub

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' Fills the read-only rich edit box with RTF text stored under the lookup key
    ''' vendor_selection_demos_score_intro2 for the vendor selection tool. Nothing is written back,
    ''' so SaveData is empty and ValidateData always returns True.
    ''' </summary>
    Public Overrides Sub LoadData()

        Me.RichEditControl1.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_demos_score_intro2")

    End Sub

    Public Overrides Sub SaveData()
        'currently there is no data to save

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

#End Region

    ''' <summary>
    ''' The loading message is turned on before the print dialog is shown and off again after
    ''' ShowPrintDialog returns.
    ''' </summary>
    Public Sub Print()
        Common.ShowLoadingMessage(True)
        RichEditControl1.ShowPrintDialog()
        Common.ShowLoadingMessage(False)
    End Sub


End Class
