''' <summary>
''' Partial class whose controls are laid out in the designer file; it holds one spin editor per age
''' band, and each band's count is stored under its own response key through ToolInstance.DB.
''' </summary>
Public Class ContinuousImprovementStepPracticeProfilePatients

    ''' <summary>
    ''' The tool instance goes to the base constructor first, so ToolInstance is set before
    ''' LoadInstructions, LoadData and SaveData use it.
    ''' </summary>
    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' LoadData runs after InitializeComponent has built the editors. Setting each EditValue raises
    ''' that editor's change handler, so the total label matches the loaded counts without a
    ''' separate call.
    ''' </summary>
    Private Sub PracticeProfileStepPatients_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Patient Mix"
        LoadInstructions()
        LoadData()
    End Sub

    ''' <summary>
    ''' The instruction text is stored under a lookup key rather than in the form. lblInstruction
    ''' allows HTML strings, so markup in the stored value is rendered.
    ''' </summary>
    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_patients_instruction")
    End Sub

    ''' <summary>
    ''' Each key and the trailing 1 must match SaveData exactly, or saved counts will not come back.
    ''' Loading one band fires its change handler while the other bands still hold their earlier
    ''' values, so the label is only final after the last assignment.
    ''' </summary>
    Public Overrides Sub LoadData()
        SpinEditBirthTo9.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_birth_to_9_num", 1)
        SpinEdit10To19.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_10_to_19_num", 1)
        SpinEdit20to29.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_20_to_29_num", 1)
        SpinEdit30To39.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_30_to_39_num", 1)
        SpinEdit40To49.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_40_to_49_num", 1)
        SpinEdit50To64.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_50_to_64_num", 1)
        SpinEdit65AndOlder.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "patients_65_and_older_num", 1)
    End Sub

    ''' <summary>
    ''' Each EditValue is turned into text with CStr before saving, so the counts are stored as
    ''' strings under the same keys LoadData reads.
    ''' </summary>
    Public Overrides Sub SaveData()
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_birth_to_9_num", CStr(SpinEditBirthTo9.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_10_to_19_num", CStr(SpinEdit10To19.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_20_to_29_num", CStr(SpinEdit20to29.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_30_to_39_num", CStr(SpinEdit30To39.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_40_to_49_num", CStr(SpinEdit40To49.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_50_to_64_num", CStr(SpinEdit50To64.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "patients_65_and_older_num", CStr(SpinEdit65AndOlder.EditValue), 1)
    End Sub

    ''' <summary>
    ''' Always accepts the step. The only limits are the editors' own settings: whole numbers from
    ''' the "n0" mask and IsFloatValue false, with a maximum of 100000 per band.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The seven EditValues are added as Object, so the result depends on their runtime types. With
    ''' Decimal values 12, 30 and zero in the others, the label shows 42.
    ''' </summary>
    Private Sub SpinEditBirthTo9_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditBirthTo9.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    ''' <summary>
    ''' Recomputes the full sum rather than adjusting it by this band's change, so the order of
    ''' edits never matters.
    ''' </summary>
    Private Sub SpinEdit10To19_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit10To19.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    ''' <summary>
    ''' Same seven-term sum as the other handlers, so a change to any one band refreshes the same
    ''' total label.
    ''' </summary>
    Private Sub SpinEdit20to29_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit20to29.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    ''' <summary>
    ''' Uses the same formula as the other handlers. A new band needs its editor added to all seven
    ''' handlers.
    ''' </summary>
    Private Sub SpinEdit30To39_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit30To39.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    ''' <summary>
    ''' Recomputes the full seven-band sum whenever this band's value changes.
    ''' </summary>
    Private Sub SpinEdit40To49_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit40To49.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub
    ''' <summary>
    ''' Recomputes the full seven-band sum whenever this band's value changes.
    ''' </summary>
    Private Sub SpinEdit50To64_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit50To64.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub
    ''' <summary>
    ''' Last of the seven identical handlers. Together they keep lblPatientTotal equal to the sum of
    ''' all seven bands.
    ''' </summary>
    Private Sub SpinEdit65AndOlder_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit65AndOlder.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + _
     SpinEdit40To49.EditValue + SpinEdit50To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

End Class
