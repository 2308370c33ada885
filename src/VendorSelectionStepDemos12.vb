Imports System.IO
Imports System.IO.Path
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Fills two editors when the step loads: guidance RTF from a database lookup goes into the
''' read-only upper editor, and a sample evaluation file goes into the lower editor, whose toolbar
''' saves and prints it. Print covers only the guidance.
''' </summary>
Public Class VendorSelectionStepDemos12

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LoadData()
        Me.StepTitle = "Step 3 (continued): Evaluation"
    End Sub

    Public Overrides Sub LoadData()
        ' The key must match the stored lookup entry, and the value is assigned as RTF.
        Me.RichEditControl1.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.VendorSelection, "vendor_selection_demos_score_intro3")
        Dim path As String = Combine(Common.GetApplicationDocumentsFolderLocation, "SampleVendorScenarioEvaluation.rtf")
        ' Reads the sample from the application documents folder each time LoadData runs.
        Me.RichEditControl2.LoadDocument(path, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
    End Sub

    Public Overrides Sub SaveData()
       
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
        Common.ShowLoadingMessage(True)
        RichEditControl1.ShowPrintDialog()
        Common.ShowLoadingMessage(False)
    End Sub


End Class
