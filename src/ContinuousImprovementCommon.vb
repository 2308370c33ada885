Option Explicit On

Imports RendaVia.Common
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout

''' <summary>
''' Holds the continuous improvement tool's shared constants and a few static helpers that other
''' steps call without creating an instance. The lookup_ constants are keys passed to
''' DB.GetLookupValue to fetch page text, as the introduction step does with
''' lookup_tool_introduction_page. The variable_ constants are plain name strings, grouped
''' beside the lookup keys of the page section they sit in. GetTrackingPeriod turns the stored
''' fiscal_time_period response into a TrackingPeriods value. The IsYesNoMeasure and
''' IsProviderMeasure helpers read flag columns of a DevExpress row by handle, so the views
''' passed in need columns with exactly those field names. No state is kept between calls.
''' </summary>
Public Class ContinuousImprovementCommon
    ''' <summary>
    ''' As a Const, this value is compiled into each caller, so a change reaches other
    ''' assemblies only once they are rebuilt.
    ''' </summary>
    Public Const ToolTitle As String = "Continuous Improvement Tool"
    ''' <summary>
    ''' Citation text kept in one literal so every place that shows it prints the same string.
    ''' </summary>
    Public Const MGMAIncomeStatementAccountDefinitionCitation As String = "(MGMA 2013)"
    ''' <summary>
    ''' vbNewLine splits the message into two lines: the first says nothing is tracked for the
    ''' selected year, and the second names the page where goals are set.
    ''' </summary>
    Public Const NoMeasuresSelectedForTracking As String = "No goals have been selected for tracking in the selected year." & vbNewLine & "Goals can be set on the Goal Setting - Data Entry page."
    ''' <summary>
    ''' Same two-line shape as the tracking message, worded for the Action Plan. If the
    ''' goal-setting page is renamed, both messages name it and both need the change.
    ''' </summary>
    Public Const NoMeasuresSelectedForActionPlan As String = "No goals have been selected for developing an Action Plan in the selected year." & vbNewLine & "Goals can be set on the Goal Setting - Data Entry page."
    ''' <summary>
    ''' Single line with no vbNewLine, unlike the two goal messages above.
    ''' </summary>
    Public Const NoActiveProvidersMessage As String = "No active providers are defined for the selected year to record performance data."

    ''' <summary>
    ''' Keys that begin with lookup_ are passed to DB.GetLookupValue together with a tool value.
    ''' The introduction step fetches lookup_tool_introduction_page this way and assigns the
    ''' result to RtfText, so the stored text for that key is loaded as RTF.
    ''' </summary>
    Public Const lookup_tool_introduction_heading As String = "continuous_improvement_tool_intro_heading"
    Public Const lookup_tool_introduction_page As String = "continuous_improvement_tool_intro_page"

    ''' <summary>
    ''' Held as a one-character String rather than a Char, so it can be joined to or compared
    ''' with other text directly.
    ''' </summary>
    Public Const HightlightMeasure508Character As String = "!"

    ''' <summary>
    ''' Headings, subheadings, instructions and pages have separate keys, so each piece of text
    ''' can be fetched and placed on its own.
    ''' </summary>
    Public Const lookup_practice_tool_intro_subheading As String = "continuous_improvement_tool_intro_subheading"
    Public Const lookup_practice_profile_section_subheading As String = "continuous_improvement_practice_profile_section_subheading"

    Public Const lookup_practice_profile_introduction_heading As String = "continuous_improvement_practice_profile_intro_heading"
    Public Const lookup_practice_profile_introduction_subheading As String = "continuous_improvement_practice_profile_intro_subheading"
    Public Const lookup_practice_profile_introduction_page As String = "continuous_improvement_practice_profile_intro_page"

    Public Const lookup_contact_heading As String = "continuous_improvement_practice_profile_contact_heading"
    Public Const lookup_contact_instruction As String = "continuous_improvement_practice_profile_contact_instruction"
    ''' <summary>
    ''' The variable_ constants are name strings for the practice profile's contact fields. They
    ''' are grouped with the heading and instruction keys of the section that holds them.
    ''' </summary>
    Public Const variable_practice_name As String = "practice_name"
    Public Const variable_contact_person As String = "contact_person"
    Public Const variable_contact_email As String = "contact_email"
    Public Const variable_EHR_champion As String = "ehr_champion"
    Public Const variable_EHR_champion_email As String = "ehr_champion_email"
    Public Const variable_street_address1 As String = "street_address1"
    Public Const variable_street_address2 As String = "street_address2"
    Public Const variable_city As String = "city"
    Public Const variable_state As String = "state"
    Public Const variable_zipcode As String = "zipcode"
    Public Const variable_telephone As String = "telephone"
    Public Const variable_fax As String = "fax"

    ''' <summary>
    ''' Type and services section: one heading key, one instruction key, then the names of the
    ''' organization type, speciality and service fields.
    ''' </summary>
    Public Const lookup_typeandservices_heading As String = "continuous_improvement_practice_profile_typeandservices_heading"
    Public Const lookup_typeandservices_instruction As String = "continuous_improvement_practice_profile_typeandservices_instruction"
    ''' <summary>
    ''' OrganizationTypeCodes below uses 0 for None and 7 for Other. This name sits next to
    ''' variable_organization_type_other.
    ''' </summary>
    Public Const variable_organization_type_code As String = "organization_type_code"
    Public Const variable_organization_type_other As String = "organization_type_other"
    ''' <summary>
    ''' Each speciality and each service has one name per choice. The _other choice is paired
    ''' with an _other_text name.
    ''' </summary>
    Public Const variable_speciality_internal_medicine As String = "speciality_internal_medicine"
    Public Const variable_speciality_family_practice As String = "speciality_family_practice"
    Public Const variable_speciality_ob_gyn As String = "speciality_ob_gyn"
    Public Const variable_speciality_pediatrics As String = "speciality_pediatrics"
    Public Const variable_speciality_other As String = "speciality_other"
    Public Const variable_speciality_other_text As String = "speciality_other_text"
    Public Const variable_service_laboratory As String = "service_laboratory"
    Public Const variable_service_radiology As String = "service_radiology"
    Public Const variable_service_pharmacy As String = "service_pharmacy"
    Public Const variable_service_physical_therapy As String = "service_physical_therapy"
    Public Const variable_service_procedures As String = "service_procedures"
    Public Const variable_service_other As String = "service_other"
    Public Const variable_service_other_text As String = "service_other_text"

    ''' <summary>
    ''' The priority section has only heading and instruction keys and no variable_ names of its
    ''' own.
    ''' </summary>
    Public Const lookup_priority_heading As String = "continuous_improvement_practice_profile_priority_heading"
    Public Const lookup_priority_instruction As String = "continuous_improvement_practice_profile_priority_instruction"

    Public Const lookup_staff_heading As String = "continuous_improvement_practice_profile_staff_heading"
    Public Const lookup_staff_instruction As String = "continuous_improvement_practice_profile_staff_instruction"
    ''' <summary>
    ''' Values do not always mirror constant names: the _num_fte constants hold strings ending
    ''' in _fte without num, and lookup_help_practictioners holds help_practitioners. Refer to
    ''' these through the constants rather than rebuilding the strings from the names.
    ''' </summary>
    Public Const variable_staff_practioner_num_employees As String = "staff_practioner_num_employees"
    Public Const variable_staff_practioner_num_fte As String = "staff_practioner_fte"
    Public Const variable_staff_clinical_num_employees As String = "staff_clinical_num_employees"
    Public Const variable_staff_clinical_num_fte As String = "staff_clinical_fte"
    Public Const variable_staff_non_clinical_num_employees As String = "staff_non_clinical_num_employees"
    Public Const variable_staff_non_clinical_num_fte As String = "staff_non_clinical_fte"
    Public Const lookup_help_practictioners As String = "help_practitioners"
    Public Const lookup_help_clinical_staff As String = "help_clinical_staff"

    Public Const lookup_patients_heading As String = "continuous_improvement_practice_profile_patients_heading"
    Public Const lookup_patients_instruction As String = "continuous_improvement_practice_profile_patients_instruction"
    ''' <summary>
    ''' Seven age bands with no gap or overlap: birth to 9, decades up to 49, then 50 to 64 and
    ''' 65 and older. Each patient age therefore falls in exactly one band.
    ''' </summary>
    Public Const variable_patients_birth_to_9_num As String = "patients_birth_to_9_num"
    Public Const variable_patients_10_to_19_num As String = "patients_10_to_19_num"
    Public Const variable_patients_20_to_29_num As String = "patients_20_to_29_num"
    Public Const variable_patients_30_to_39_num As String = "patients_30_to_39_num"
    Public Const variable_patients_40_to_49_num As String = "patients_40_to_49_num"
    Public Const variable_patients_50_to_64_num As String = "patients_50_to_64_num"
    Public Const variable_patients_65_and_older_num As String = "patients_65_and_older_num"

    Public Const lookup_diseases_conditions_heading As String = "continuous_improvement_practice_profile_diseases_conditions_heading"
    Public Const lookup_diseases_conditions_instruction As String = "continuous_improvement_practice_profile_diseases_conditions_instruction"

    ''' <summary>
    ''' Income statement, goal setting and track performance each use the same intro, entry and
    ''' complete set of keys, each set with a heading and a subheading.
    ''' </summary>
    Public Const lookup_income_statement_intro_heading As String = "continuous_improvement_income_statement_intro_heading"
    Public Const lookup_income_statement_intro_subheading As String = "continuous_improvement_income_statement_intro_subheading"
    Public Const lookup_income_statement_intro_page As String = "continuous_improvement_income_statement_intro_page"

    Public Const lookup_income_statement_entry_heading As String = "continuous_improvement_income_statement_entry_heading"
    Public Const lookup_income_statement_entry_subheading As String = "continuous_improvement_income_statement_entry_subheading"
    Public Const lookup_income_statement_entry_instruction As String = "continuous_improvement_income_statement_entry_instruction"

    Public Const lookup_income_statement_complete_heading As String = "continuous_improvement_income_statement_complete_heading"
    Public Const lookup_income_statement_complete_subheading As String = "continuous_improvement_income_statement_complete_subheading"
    Public Const lookup_income_statement_complete_page As String = "continuous_improvement_income_statement_complete_page"

    Public Const lookup_goal_setting_intro_heading As String = "continuous_improvement_goal_setting_intro_heading"
    Public Const lookup_goal_setting_intro_subheading As String = "continuous_improvement_goal_setting_intro_subheading"
    Public Const lookup_goal_setting_intro_page As String = "continuous_improvement_goal_setting_intro_page"

    Public Const lookup_goal_setting_entry_heading As String = "continuous_improvement_goal_setting_entry_heading"
    Public Const lookup_goal_setting_entry_subheading As String = "continuous_improvement_goal_setting_entry_subheading"
    Public Const lookup_goal_setting_entry_instruction As String = "continuous_improvement_goal_setting_entry_instruction"

    Public Const lookup_goal_setting_complete_heading As String = "continuous_improvement_goal_setting_complete_heading"
    Public Const lookup_goal_setting_complete_subheading As String = "continuous_improvement_goal_setting_complete_subheading"
    Public Const lookup_goal_setting_complete_page As String = "continuous_improvement_goal_setting_complete_page"

    Public Const lookup_track_performance_intro_heading As String = "continuous_improvement_track_performance_intro_heading"
    Public Const lookup_track_performance_intro_subheading As String = "continuous_improvement_track_performance_intro_subheading"
    Public Const lookup_track_performance_intro_page As String = "continuous_improvement_track_performance_intro_page"

    Public Const lookup_track_performance_entry_heading As String = "continuous_improvement_track_performance_entry_heading"
    Public Const lookup_track_performance_entry_subheading As String = "continuous_improvement_track_performance_entry_subheading"
    Public Const lookup_track_performance_entry_instruction As String = "continuous_improvement_track_performance_entry_instruction"
    ''' <summary>
    ''' A separate instruction key for provider entry, so provider-level screens can show
    ''' different text from the general entry instruction above.
    ''' </summary>
    Public Const lookup_track_performance_provider_entry_instruction As String = "continuous_improvement_track_performance_provider_entry_instruction"

    Public Const lookup_track_performance_complete_heading As String = "continuous_improvement_track_performance_complete_heading"
    Public Const lookup_track_performance_complete_subheading As String = "continuous_improvement_track_performance_complete_subheading"
    Public Const lookup_track_performance_complete_page As String = "continuous_improvement_track_performance_complete_page"

    Public Const lookup_goals_objectives_intro_heading As String = "continuous_improvement_goals_objectives_intro_heading"
    Public Const lookup_goals_objectives_intro_subheading As String = "continuous_improvement_goals_objectives_intro_subheading"
    Public Const lookup_goals_objectives_intro_page As String = "continuous_improvement_goals_objectives_intro_page"
    ''' <summary>
    ''' One instruction key per category. The financial, operational, clinical and satisfaction
    ''' keys match the MeasureType members below by name, with mucore and mumenu added for
    ''' meaningful use.
    ''' </summary>
    Public Const lookup_goals_objectives_financial_instruction As String = "continuous_improvement_goals_objectives_financial_instruction"
    Public Const lookup_goals_objectives_operational_instruction As String = "continuous_improvement_goals_objectives_operational_instruction"
    Public Const lookup_goals_objectives_clinicalpreventive_instruction As String = "continuous_improvement_goals_objectives_clinicalpreventive_instruction"
    Public Const lookup_goals_objectives_clinicaldiseases_instruction As String = "continuous_improvement_goals_objectives_clinicaldiseases_instruction"
    Public Const lookup_goals_objectives_satisfaction_instruction As String = "continuous_improvement_goals_objectives_satisfaction_instruction"
    Public Const lookup_goals_objectives_mucore_instruction As String = "continuous_improvement_goals_objectives_mucore_instruction"
    Public Const lookup_goals_objectives_mumenu_instruction As String = "continuous_improvement_goals_objectives_mumenu_instruction"
    Public Const lookup_goals_objectives_practice_heading As String = "continuous_improvement_goals_objectives_practice_heading"
    Public Const lookup_goals_objectives_practice_subheading As String = "continuous_improvement_goals_objectives_practice_subheading"
    Public Const lookup_goals_objectives_practice_instruction As String = "continuous_improvement_goals_objectives_practice_instruction"

    Public Const lookup_goals_objectives_complete_heading As String = "continuous_improvement_goals_objectives_complete_heading"
    Public Const lookup_goals_objectives_complete_page As String = "continuous_improvement_goals_objectives_complete_page"

    Public Const lookup_stepcomplete_heading As String = "continuous_improvement_practice_profile_stepcomplete_heading"
    Public Const lookup_stepcomplete_page As String = "continuous_improvement_practice_profile_stepcomplete_page"
    Public Const lookup_toolcomplete_page As String = "continuous_improvement_toolcomplete_page"

    ''' <summary>
    ''' Priorities keys use one heading and instruction pair for each of the baseline,
    ''' financial, clinical, operational and technical sections.
    ''' </summary>
    Public Const lookup_priorities_section_subheading As String = "continuous_improvement_priorities_section_subheading"
    Public Const lookup_priorities_intro_heading As String = "continuous_improvement_priorities_intro_heading"
    Public Const lookup_priorities_intro_page As String = "continuous_improvement_priorities_intro_page"
    Public Const lookup_priorities_baseline_heading As String = "continuous_improvement_priorities_baseline_heading"
    Public Const lookup_priorities_baseline_instruction As String = "continuous_improvement_priorities_baseline_instruction"
    Public Const lookup_priorities_financial_heading As String = "continuous_improvement_priorities_financial_heading"
    Public Const lookup_priorities_financial_instruction As String = "continuous_improvement_priorities_financial_instruction"
    Public Const lookup_priorities_clinical_heading As String = "continuous_improvement_priorities_clinical_heading"
    Public Const lookup_priorities_clinical_instruction As String = "continuous_improvement_priorities_clinical_instruction"
    Public Const lookup_priorities_operational_heading As String = "continuous_improvement_priorities_operational_heading"
    Public Const lookup_priorities_operational_instruction As String = "continuous_improvement_priorities_operational_instruction"
    Public Const lookup_priorities_technical_heading As String = "continuous_improvement_priorities_technical_heading"
    Public Const lookup_priorities_technical_instruction As String = "continuous_improvement_priorities_technical_instruction"
    Public Const lookup_priorities_complete_heading As String = "continuous_improvement_priorities_complete_heading"
    Public Const lookup_priorities_complete_page As String = "continuous_improvement_priorities_complete_page"

    ''' <summary>
    ''' Meaningful use core, menu set and quality measure instructions each have a general key
    ''' plus one key each for stage 1 and stage 2.
    ''' </summary>
    Public Const lookup_MU_subheading As String = "continuous_improvement_meaningful_use_subheading"
    Public Const lookup_MU_intro_heading As String = "continuous_improvement_meaningful_use_intro_heading"
    Public Const lookup_MU_intro_subheading As String = "continuous_improvement_meaningful_use_intro_subheading"
    Public Const lookup_MU_intro_page As String = "continuous_improvement_meaningful_use_intro_page"
    Public Const lookup_MU_core_heading As String = "continuous_improvement_meaningful_use_core_heading"
    Public Const lookup_MU_core_instruction As String = "continuous_improvement_meaningful_use_core_instruction"
    Public Const lookup_MU_core_stage1_instruction As String = "continuous_improvement_meaningful_use_core_stage1_instruction"
    Public Const lookup_MU_core_stage2_instruction As String = "continuous_improvement_meaningful_use_core_stage2_instruction"
    Public Const lookup_MU_menuset_heading As String = "continuous_improvement_meaningful_use_menuset_heading"
    Public Const lookup_MU_menuset_instruction As String = "continuous_improvement_meaningful_use_menuset_instruction"
    Public Const lookup_MU_menuset_stage1_instruction As String = "continuous_improvement_meaningful_use_menuset_stage1_instruction"
    Public Const lookup_MU_menuset_stage2_instruction As String = "continuous_improvement_meaningful_use_menuset_stage2_instruction"
    Public Const lookup_mu_quality_measures_instruction As String = "continuous_improvement_meaningful_use_quality_measures_instruction"
    Public Const lookup_mu_quality_measures_stage1_instruction As String = "continuous_improvement_meaningful_use_quality_measures_stage1_instruction"
    Public Const lookup_mu_quality_measures_stage2_instruction As String = "continuous_improvement_meaningful_use_quality_measures_stage2_instruction"
    Public Const lookup_MU_complete_page As String = "continuous_improvement_meaningful_use_complete_page"

    Public Const lookup_actionplan_instruction As String = "continuous_improvement_action_plan_instruction"
    ''' <summary>
    ''' Unlike its neighbours, this value has no continuous_improvement_ prefix, so it must
    ''' match the stored key exactly as written.
    ''' </summary>
    Public Const lookup_Action_Plan_intro_page As String = "action_plan_intro_page"
    Public Const lookup_action_plan_complete_page As String = "continuous_improvement_action_plan_complete_page"

    ''' <summary>
    ''' Results keys include two ROI summary instructions, one for the summary and one for its
    ''' detail.
    ''' </summary>
    Public Const lookup_results_intro_heading As String = "continuous_improvement_results_intro_heading"
    Public Const lookup_results_intro_page As String = "continuous_improvement_results_intro_page"
    Public Const lookup_roi_summary_instruction As String = "continuous_improvement_roi_summary_instruction"
    Public Const lookup_roi_summary_detail_instruction As String = "continuous_improvement_roi_summary_detail_instruction"
    Public Const lookup_tool_complete_heading As String = "continuous_improvement_tool_complete_heading"

    ''' <summary>
    ''' Values are explicit so a stored number keeps mapping to the same member even if members
    ''' are reordered. None is 0, the default for an unset enum variable.
    ''' </summary>
    Public Enum OrganizationTypeCodes
        None = 0
        SoloPrimaryCarePractice = 1
        SoloSpecialityCarePractice = 2
        PrimaryCareGroupOrPartnership = 3
        SpecialityGroupOrPartnership = 4
        MultiSpecialityGroupOrPartnership = 5
        NurseManagedClinic = 6
        Other = 7
    End Enum

    ''' <summary>
    ''' The numbers 1 to 3 match the strings GetTrackingPeriod compares against, so changing a
    ''' value here means changing that function too. None is 0 and also covers any unset or
    ''' unknown response.
    ''' </summary>
    Public Enum TrackingPeriods
        None = 0
        Month = 1
        Quarter = 2
        Year = 3
    End Enum

    ''' <summary>
    ''' Explicit values 0 to 5. None is 0, the default for an unset MeasureType variable.
    ''' </summary>
    Public Enum MeasureType
        None = 0
        Financial = 1
        Operational = 2
        ClinicalQualityMeasurePrevention = 3
        ClinicalQualityMeasureDisease = 4
        Satisfaction = 5
    End Enum

    ''' <summary>
    ''' Always returns 0; it reads nothing.
    ''' </summary>
    Public Shared Function GetDefaultStage() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Only the exact strings 1, 2 and 3 produce a period. For example, a response of 2 returns
    ''' Quarter, while 4, an empty string or 2 with a trailing space returns None. ByRef lets
    ''' the caller pass its DB variable, and the function never reassigns it.
    ''' </summary>
    Public Shared Function GetTrackingPeriod(ByRef db As DB) As ContinuousImprovementCommon.TrackingPeriods
        ' The response is read under Tools.SharedNotToolSpecific rather than
        ' Tools.ContinuousImprovement.
        Dim strPeriodReponse As String = db.GetResponse(Tools.SharedNotToolSpecific, "fiscal_time_period", 1)
        ' VB string equality treats Nothing as equal to an empty string, so a missing response
        ' also lands here and returns None.
        If strPeriodReponse = "" Then
            Return ContinuousImprovementCommon.TrackingPeriods.None
        ElseIf strPeriodReponse = "1" Then
            Return ContinuousImprovementCommon.TrackingPeriods.Month
        ElseIf strPeriodReponse = "2" Then
            Return ContinuousImprovementCommon.TrackingPeriods.Quarter
        ElseIf strPeriodReponse = "3" Then
            Return ContinuousImprovementCommon.TrackingPeriods.Year
        End If
        ' Any other value falls through to None instead of raising an error, so callers must
        ' handle None as well as the three periods.
        Return ContinuousImprovementCommon.TrackingPeriods.None
    End Function

    ''' <summary>
    ''' Returns True when MU1ThresholdType or MU2ThresholdType on the row equals 1, checked in
    ''' that order. Example: MU1ThresholdType 2 and MU2ThresholdType 1 returns True from the
    ''' second test; both cells empty returns False.
    ''' </summary>
    Public Shared Function IsYesNoMeasure(ByVal myGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer) As Boolean
        ' AndAlso short-circuits, so the comparison with 1 runs only after the
        ' IsDBNullOrNothingOrEmpty check passes. The cell is read twice, once for the check
        ' and once for the comparison, so a column rename must change both reads.
        If Not IsDBNullOrNothingOrEmpty(myGridView.GetRowCellValue(rowHandle, "MU1ThresholdType")) AndAlso myGridView.GetRowCellValue(rowHandle, "MU1ThresholdType") = "1" Then
            Return True
        ElseIf Not IsDBNullOrNothingOrEmpty(myGridView.GetRowCellValue(rowHandle, "MU2ThresholdType")) AndAlso myGridView.GetRowCellValue(rowHandle, "MU2ThresholdType") = "1" Then
            Return True
        Else
            ' Reached when neither column holds 1, including when both cells fail the
            ' null-or-empty check.
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same rule as the GridView overload, applied through LayoutView's own GetRowCellValue.
    ''' Any change to the rule must be made in both overloads to keep the two views agreeing.
    ''' </summary>
    Public Shared Function IsYesNoMeasure(ByVal myLayoutView As DevExpress.XtraGrid.Views.Layout.LayoutView, ByVal rowHandle As Integer) As Boolean
        If Not IsDBNullOrNothingOrEmpty(myLayoutView.GetRowCellValue(rowHandle, "MU1ThresholdType")) AndAlso myLayoutView.GetRowCellValue(rowHandle, "MU1ThresholdType") = "1" Then
            Return True
        ElseIf Not IsDBNullOrNothingOrEmpty(myLayoutView.GetRowCellValue(rowHandle, "MU2ThresholdType")) AndAlso myLayoutView.GetRowCellValue(rowHandle, "MU2ThresholdType") = "1" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the row's DataEntryType cell equals R, after the same
    ''' null-or-empty guard; an empty cell or any other value returns False. There is only a
    ''' GridView overload, so a LayoutView cannot be passed here.
    ''' </summary>
    Public Shared Function IsProviderMeasure(ByVal myGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer) As Boolean
        If Not IsDBNullOrNothingOrEmpty(myGridView.GetRowCellValue(rowHandle, "DataEntryType")) AndAlso myGridView.GetRowCellValue(rowHandle, "DataEntryType") = "R" Then
            Return True
        Else
            Return False
        End If
    End Function

End Class 'ContinuousImprovementCommon
