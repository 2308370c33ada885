Imports DevExpress.XtraPrinting

Public Class ProviderIncentiveStepOtherPrograms
    Inherits ToolStepControl

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()

    End Sub

    Private Sub Provider_Incentive_Eligibility_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' StepTitle is set here rather than in the designer, where the title label only holds
        ' placeholder text.
        Me.StepTitle = "Other Programs"
        Me.HidePageTitleInToolBanner = True

        LoadInstructions()
        LoadData()


        'Mark tool as completed since nothing to validate
        Common.MarkToolCompleted(Common.Tools.ProviderIncentive, Me.ToolInstance.DB)

        ' Runs last, after StepTitle and the instruction text are set; the title and instruction
        ' labels carry the AUTO_PAGETITLE and AUTO_STEPINSTRUCTION tags.
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub


    Public Sub LoadInstructions()
        ' The label accepts HTML strings and grows vertically from its 37-pixel minimum height to
        ' fit the lookup text.
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_other_programs_instruction")
    End Sub

    Public Overrides Sub LoadData()
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0F)

        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_other_programs")
    End Sub


    Public Overrides Sub SaveData()

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Prints the read-only rich edit control that LoadData filled.
    ''' </summary>
    Public Sub Print()
        Common.PrintRichEditControl(Me.devRichEditControl)
    End Sub

End Class
