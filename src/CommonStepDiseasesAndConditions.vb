''' <summary>
''' Wizard step holding three disease lookups, each paired with its own Specify box:
''' devLookupDisease1 with txtSpecialityOther, devLookupDisease2 with TxtSpecifyOther1, and
''' devLookupDisease3 with TxtSpecifyOther2.
''' </summary>
Public Class CommonStepDiseasesAndConditions
    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' The change handlers only check that the lookup text contains this word, but validation needs
    ''' an exact match. A description that merely contains it will enable the box without making it
    ''' required.
    ''' </summary>
    Private Const OtherAnswerChoice As String = "Other"

    Sub New(ByVal toolInstance As RendaVia.ToolControl)

        MyBase.New(toolInstance)

        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The dropdowns get their data sources before LoadData assigns the saved EditValues, so the
    ''' values can match rows in the lists.
    ''' </summary>
    Private Sub PracticeProfileStepPatients_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        StepTitle = "Diseases and Conditions"

        ' The title is hidden in the banner only when hosted by PracticeProfileTool; other hosts
        ' keep it.
        If Me.ToolInstance.Name = "PracticeProfileTool" Then
            HidePageTitleInToolBanner = True
        End If

        LoadInstructions()

        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_practice_diseases", "Diseases and Conditions")

        LoadDropdowns()
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Picks the instruction lookup key by host tool name. Any other host keeps the designer's
    ''' placeholder text.
    ''' </summary>
    Public Sub LoadInstructions()
        Select Case Me.ToolInstance.Name
            Case "PracticeProfileTool"
                lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.PracticeProfile, "practice_profile_diseases_conditions_instruction")

            Case "ContinuousImprovementTool"
                lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_diseases_conditions_instruction")

        End Select


    End Sub
    ''' <summary>
    ''' Each editor gets the result of its own GetDiseasesConditions call instead of sharing one
    ''' result.
    ''' </summary>
    Public Sub LoadDropdowns()
        devLookupDisease1.Properties.DataSource = (Me.ToolInstance.DB.GetDiseasesConditions())

        devLookupDisease2.Properties.DataSource = (Me.ToolInstance.DB.GetDiseasesConditions())

        devLookupDisease3.Properties.DataSource = (Me.ToolInstance.DB.GetDiseasesConditions())

    End Sub

    ''' <summary>
    ''' Reads six shared responses, all with index 1. Setting a lookup's EditValue fires its
    ''' EditValueChanged handler, which enables or clears the paired box. Each lookup is set before
    ''' its box so the loaded text is not wiped. For example, if the saved first value is "Other",
    ''' txtSpecialityOther is enabled and then filled; if not, it is disabled, then filled with the
    ''' saved text.
    ''' </summary>
    Overrides Sub LoadData()

        Me.devLookupDisease1.EditValue = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first", 1)

        txtSpecialityOther.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first_other", 1)

        Me.devLookupDisease2.EditValue = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second", 1)

        TxtSpecifyOther1.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second_other", 1)

        Me.devLookupDisease3.EditValue = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third", 1)

        TxtSpecifyOther2.Text = Me.ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third_other", 1)


    End Sub
    ''' <summary>
    ''' Saves to the same keys and index LoadData reads. A lookup left empty (Nothing) is saved as
    ''' an empty string by CStr.
    ''' </summary>
    Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first", CStr(Me.devLookupDisease1.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second", CStr(Me.devLookupDisease2.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third", CStr(Me.devLookupDisease3.EditValue), 1)

        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_first_other", txtSpecialityOther.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_second_other", TxtSpecifyOther1.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "disease_condition_third_other", TxtSpecifyOther2.Text, 1)


    End Sub
    ''' <summary>
    ''' Gathers every problem into one message so all are shown at once; False keeps the wizard on
    ''' this step. Only the first lookup is required. For example, an empty first lookup plus a
    ''' third lookup of "Other" with a blank box gives two lines and returns False.
    ''' </summary>
    Overrides Function ValidateData() As Boolean

        Dim ErrorString As String = ""

        If Common.IsDBNullOrNothingOrEmpty(devLookupDisease1.EditValue) Then
            ErrorString = ErrorString + "Please specify at least one top disease or condition." + vbCrLf
        End If


        If Not Common.IsDBNullOrNothingOrEmpty(devLookupDisease1.Text) AndAlso devLookupDisease1.Text = OtherAnswerChoice Then
            ' In VB, Nothing compares equal to "", so an untouched box also counts as blank.
            If Me.txtSpecialityOther.EditValue = "" Then
                ErrorString = ErrorString + "Please enter a value for Specify for the first condition." + vbCrLf
            End If
        End If

        If Not Common.IsDBNullOrNothingOrEmpty(devLookupDisease2.Text) AndAlso devLookupDisease2.Text = OtherAnswerChoice Then
            If Me.TxtSpecifyOther1.EditValue = "" Then
                ErrorString = ErrorString + "Please enter a value for Specify for the second condition." + vbCrLf
            End If
        End If

        If Not Common.IsDBNullOrNothingOrEmpty(devLookupDisease3.Text) AndAlso devLookupDisease3.Text = OtherAnswerChoice Then
            If Me.TxtSpecifyOther2.EditValue = "" Then
                ErrorString = ErrorString + "Please enter a value for Specify for the third condition." + vbCrLf
            End If
        End If


        ' The message is shown only when at least one check added text.
        If ErrorString <> "" Then
            Common.ShowMessage(RendaVia.Common.Tools.PracticeProfile, ErrorString, MessageBoxButtons.OK, _
                             MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Any other choice disables and clears the box, so text typed for "Other" is not saved with a
    ''' different disease.
    ''' </summary>
    Private Sub devLookupDisease1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookupDisease1.EditValueChanged
        If devLookupDisease1.Text.Contains(OtherAnswerChoice) = True Then
            txtSpecialityOther.Enabled = True
        Else
            txtSpecialityOther.Enabled = False
            txtSpecialityOther.Text = ""
        End If
        ' Called after Enabled changes so the box's colors are refreshed for its new state.
        RendaVia.Common.SetDataFieldColors(txtSpecialityOther)
    End Sub
    Private Sub devLookupDisease2_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookupDisease2.EditValueChanged
        If devLookupDisease2.Text.Contains(OtherAnswerChoice) = True Then
            TxtSpecifyOther1.Enabled = True
        Else
            TxtSpecifyOther1.Enabled = False
            TxtSpecifyOther1.Text = ""
        End If
        RendaVia.Common.SetDataFieldColors(TxtSpecifyOther1)

    End Sub

    Private Sub devLookupDisease3_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookupDisease3.EditValueChanged
        If devLookupDisease3.Text.Contains(OtherAnswerChoice) = True Then
            TxtSpecifyOther2.Enabled = True
        Else
            TxtSpecifyOther2.Enabled = False
            TxtSpecifyOther2.Text = ""
        End If
        RendaVia.Common.SetDataFieldColors(TxtSpecifyOther2)

    End Sub


    ''' <summary>
    ''' Uses the same topic key and title that Load passes to SetHelpTopic.
    ''' </summary>
    Private Sub lblHelpLink_Click(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ToolInstance.DisplayHelp("help_practice_diseases", "Diseases and Conditions")
    End Sub
    ''' <summary>
    ''' The link is visible only while the help panel is hidden, so the two are never offered
    ''' together.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As System.Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If (Not e.HelpPanelVisible) Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If

    End Sub

End Class
