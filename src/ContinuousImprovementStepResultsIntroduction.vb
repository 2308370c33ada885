Imports DevExpress.XtraRichEdit

Partial Public Class ContinuousImprovementStepResultsIntroduction
    Inherits RendaVia.ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0!)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the page text and then sets the step title to Introduction.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
        StepTitle = "Introduction"
    End Sub

    Public Overrides Sub LoadData()

        ' With no modifier keys required, links respond to a plain click instead of Ctrl+click.
        devRichEditControl.Options.Hyperlinks.ModifierKeys = Keys.None
        ' The page body is RTF stored under a lookup key for the Continuous Improvement tool.
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_results_intro_page")
    End Sub

    ''' <summary>
    ''' Nothing is written back from this page.
    ''' </summary>
    Public Overrides Sub SaveData()
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The step does not act on links itself. It re-raises each click through LinkClick so the
    ''' owner decides what the link does.
    ''' </summary>
    Public Event LinkClick(sender As Object, e As HyperlinkClickEventArgs)

    Private Sub devRichEditControl_HyperlinkClick(sender As Object, e As HyperlinkClickEventArgs) Handles devRichEditControl.HyperlinkClick
        RaiseEvent LinkClick(sender, e)
    End Sub


End Class
