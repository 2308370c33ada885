''' <summary>
''' Holds every primer step's text lookup keys as string constants. The step classes read them by
''' class name, such as ChangeManagementPrimerCommon.lookup_impact_page2, so they never need an
''' instance of this UserControl.
''' </summary>
Public Class ChangeManagementPrimerCommon
    Public Const ToolTitle = "Change Management Primer"

    '1111111111111111111111111111111111111111111111111111111111111111

    '2222222222222222222222222222222222222222222222222222222222222222
    'Intro Page 1
    Public Const lookup_intro_heading1 As String = "change_management_primer_intro_heading1"
    ''' <summary>
    ''' Each page constant pairs with the heading constant above it. GetLookupValue matches the
    ''' string value, not the constant name. Renaming a constant is harmless, but editing a value
    ''' changes which stored entry is read. Most values are the prefix change_management_primer_
    ''' plus the constant name without lookup_, so lookup_intro_page1 becomes
    ''' change_management_primer_intro_page1.
    ''' </summary>
    Public Const lookup_intro_page1 As String = "change_management_primer_intro_page1"

    '3333333333333333333333333333333333333333333333333333333333333333
    'Change Model Page 1
    Public Const lookup_model_heading1 As String = "change_management_primer_model_heading1"
    ''' <summary>
    ''' The model, intro and impact page values end in page1, page2 and so on, with no underscore
    ''' before the number.
    ''' </summary>
    Public Const lookup_model_page1 As String = "change_management_primer_model_page1"

    'Change Model Page 2
    Public Const lookup_model_heading2 As String = "change_management_primer_model_heading2"
    ''' <summary>
    ''' This is the second of the three model pages, and its value follows the constant name
    ''' exactly.
    ''' </summary>
    Public Const lookup_model_page2 As String = "change_management_primer_model_page2"

    'Change Model Page 3
    Public Const lookup_model_headng3 As String = "change_management_primer_model_heading3"
    ''' <summary>
    ''' The heading constant above is named lookup_model_headng3, while its value reads heading3.
    ''' Code must refer to it by that constant name as written.
    ''' </summary>
    Public Const lookup_model_page3 As String = "change_management_primer_model_page3"

    '4444444444444444444444444444444444444444444444444444444444444444
    'Impact Page 1
    Public Const lookup_impact_heading1 As String = "change_management_primer_impact_heading1"
    ''' <summary>
    ''' ChangeManagementPrimerStepImpact1.LoadData reads this key. Impact keys 1 to 4 map one to one
    ''' onto the classes StepImpact1 to StepImpact4.
    ''' </summary>
    Public Const lookup_impact_page1 As String = "change_management_primer_impact_page1"

    'Impact Page 2
    Public Const lookup_impact_heading2 As String = "change_management_primer_impact_heading2"
    ''' <summary>
    ''' ChangeManagementPrimerStepImpact2.LoadData reads this key.
    ''' </summary>
    Public Const lookup_impact_page2 As String = "change_management_primer_impact_page2"

    'Impact Page 3
    Public Const lookup_impact_heading3 As String = "change_management_primer_impact_heading3"
    ''' <summary>
    ''' ChangeManagementPrimerStepImpact3.LoadData reads this key.
    ''' </summary>
    Public Const lookup_impact_page3 As String = "change_management_primer_impact_page3"

    'Impact Page 4
    Public Const lookup_impact_heading4 As String = "change_management_primer_impact_heading4"
    ''' <summary>
    ''' ChangeManagementPrimerStepImpact4.LoadData assigns this entry's value to RtfText, so the
    ''' stored entry must hold RTF markup.
    ''' </summary>
    Public Const lookup_impact_page4 As String = "change_management_primer_impact_page4"

    '5555555555555555555555555555555555555555555555555555555555555555
    'Get Started Page 1
    Public Const lookup_getstarted_heading1 As String = "change_management_primer_getstarted_heading1"
    ''' <summary>
    ''' From this group on, page values use an underscore before the number, as in page_1.
    ''' ChangeManagementPrimerStepGetStarted.LoadData reads this key.
    ''' </summary>
    Public Const lookup_getstarted_page_1 As String = "change_management_primer_getstarted_page_1"

    'Paper to EHR Page 1
    Public Const lookup_papertoehr_heading1 As String = "change_management_primer_papertoehr_heading1"
    ''' <summary>
    ''' The Paper to EHR keys run from 1 to 5, and each value follows its constant name exactly.
    ''' </summary>
    Public Const lookup_papertoehr_page_1 As String = "change_management_primer_papertoehr_page_1"

    'Paper to EHR Page 2
    Public Const lookup_papertoehr_heading2 As String = "change_management_primer_papertoehr_heading2"
    Public Const lookup_papertoehr_page_2 As String = "change_management_primer_papertoehr_page_2"

    'Paper to EHR Page 3
    Public Const lookup_papertoehr_heading3 As String = "change_management_primer_papertoehr_heading3"
    Public Const lookup_papertoehr_page_3 As String = "change_management_primer_papertoehr_page_3"

    'Paper to EHR Page 4
    Public Const lookup_papertoehr_heading4 As String = "change_management_primer_papertoehr_heading4"
    Public Const lookup_papertoehr_page_4 As String = "change_management_primer_papertoehr_page_4"

    'Paper to EHR 5
    Public Const lookup_papertoehr_heading5 As String = "change_management_primer_papertoehr_heading5"
    ''' <summary>
    ''' This is the fifth and last Paper to EHR page, with the same page_5 form as its value.
    ''' </summary>
    Public Const lookup_papertoehr_page_5 As String = "change_management_primer_papertoehr_page_5"

    'Stage 1 to Stage 2
    'Stage 1 to Stage 2 Page 1
    Public Const lookup_stage1tostage2_heading1 As String = "change_management_primer_stage1tostage2_heading1"
    ''' <summary>
    ''' The Stage 1 to Stage 2 keys also run from 1 to 5, and their values match the constant names.
    ''' </summary>
    Public Const lookup_stage1tostage2_page_1 As String = "change_management_primer_stage1tostage2_page_1"

    'Stage 1 to Stage 2 Page 2
    Public Const lookup_stage1tostage2_heading2 As String = "change_management_primer_stage1tostage2_heading2"
    Public Const lookup_stage1tostage2_page_2 As String = "change_management_primer_stage1tostage2_page_2"

    'Stage 1 to Stage 2 Page 3
    Public Const lookup_stage1tostage2_heading3 As String = "change_management_primer_stage1tostage2_heading3"
    Public Const lookup_stage1tostage2_page_3 As String = "change_management_primer_stage1tostage2_page_3"

    'Stage 1 to Stage 2 Page 4
    Public Const lookup_stage1tostage2_heading4 As String = "change_management_primer_stage1tostage2_heading4"
    Public Const lookup_stage1tostage2_page_4 As String = "change_management_primer_stage1tostage2_page_4"

    'Stage 1 to Stage 2 Page 5
    Public Const lookup_stage1tostage2_heading5 As String = "change_management_primer_stage1tostage2_heading5"
    ''' <summary>
    ''' This is the fifth and last Stage 1 to Stage 2 page.
    ''' </summary>
    Public Const lookup_stage1tostage2_page_5 As String = "change_management_primer_stage1tostage2_page_5"

    '88888888888888888888888888888888888888888888888888888888888888888
    'Rip and Replace Page 1
    Public Const lookup_ripreplace_heading1 As String = "change_management_primer_ripreplace_heading1"
    ''' <summary>
    ''' The page values in this group read ripreplaces_page_, while the headings above read
    ''' ripreplace_heading. The value string, not the constant name, is what the lookup matches.
    ''' </summary>
    Public Const lookup_ripreplace_page_1 As String = "change_management_primer_ripreplaces_page_1"

    'Rip and Replace Page 2
    Public Const lookup_ripreplace_heading2 As String = "change_management_primer_ripreplace_heading2"
    ''' <summary>
    ''' This value uses the same ripreplaces_page_ form as page 1.
    ''' </summary>
    Public Const lookup_ripreplace_page_2 As String = "change_management_primer_ripreplaces_page_2"

    'Rip and Replace Page 3
    Public Const lookup_ripreplace_heading3 As String = "change_management_primer_ripreplace_heading3"
    Public Const lookup_ripreplace_page_3 As String = "change_management_primer_ripreplaces_page_3"

    'Rip and Replace Page 4
    Public Const lookup_ripreplace_heading4 As String = "change_management_primer_ripreplace_heading4"
    Public Const lookup_ripreplace_page_4 As String = "change_management_primer_ripreplaces_page_4"

    'Rip and Replace Page 5
    Public Const lookup_ripreplace_heading5 As String = "change_management_primer_ripreplace_heading5"
    ''' <summary>
    ''' This is the fifth and last Rip and Replace page, still using the ripreplaces_page_ form.
    ''' </summary>
    Public Const lookup_ripreplace_page_5 As String = "change_management_primer_ripreplaces_page_5"

    '99999999999999999999999999999999999999999999999999999999999999999
    'Patient-Centered Page 1
    Public Const lookup_patientcentered_heading1 As String = "change_management_primer_patientcentered_heading1"
    ''' <summary>
    ''' The Patient-Centered keys follow their constant names unchanged, with an underscore before
    ''' the page number.
    ''' </summary>
    Public Const lookup_patientcentered_page_1 As String = "change_management_primer_patientcentered_page_1"

    'Patient-Centered Page 2
    Public Const lookup_patientcentered_heading2 As String = "change_management_primer_patientcentered_heading2"
    Public Const lookup_patientcentered_page_2 As String = "change_management_primer_patientcentered_page_2"

    'Patient-Centered Page 3
    Public Const lookup_patientcentered_heading3 As String = "change_management_primer_patientcentered_heading3"
    Public Const lookup_patientcentered_page_3 As String = "change_management_primer_patientcentered_page_3"

    'Patient-Centered Page 4
    Public Const lookup_patientcentered_heading4 As String = "change_management_primer_patientcentered_heading4"
    Public Const lookup_patientcentered_page_4 As String = "change_management_primer_patientcentered_page_4"

    'Patient-Centered Page 5
    Public Const lookup_patientcentered_heading5 As String = "change_management_primer_patientcentered_heading5"
    Public Const lookup_patientcentered_page_5 As String = "change_management_primer_patientcentered_page_5"
    'aaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaaa
    'Success Strategies Page 1
    Public Const lookup_success_strategies_heading1 As String = "change_management_primer_success_strategies_heading1"
    ''' <summary>
    ''' This value ends in page1 with no underscore, although the constant name ends in page_1. The
    ''' heading values keep the heading1 form.
    ''' </summary>
    Public Const lookup_success_strategies_page_1 As String = "change_management_primer_success_strategies_page1"
    'Success Strategies Page 2
    Public Const lookup_success_strategies_heading2 As String = "change_management_primer_success_strategies_heading2"
    ''' <summary>
    ''' The value ends in page2, following the same pattern as page 1.
    ''' </summary>
    Public Const lookup_success_strategies_page_2 As String = "change_management_primer_success_strategies_page2"
    'Success Strategies Page 3
    Public Const lookup_success_strategies_heading3 As String = "change_management_primer_success_strategies_heading3"
    ''' <summary>
    ''' The value ends in page3 and is the last Success Strategies page.
    ''' </summary>
    Public Const lookup_success_strategies_page_3 As String = "change_management_primer_success_strategies_page3"

    ''' <summary>
    ''' More information Step heading
    ''' </summary>
    Public Const lookup_moreinformaiton_heading As String = "change_management_primer_moreinformaiton_heading"
    ''' <summary>
    '''  More info Step Content
    ''' </summary>
    Public Const lookup_moreinformaiton_page As String = "change_management_primer_moreinformaiton_page"


    'Complete Page
    Public Const lookup_complete_heading As String = "change_management_primer_complete_heading"
    ''' <summary>
    ''' ChangeManagementPrimerStepComplete.LoadData reads this key. The moreinformaiton keys above
    ''' use that spelling in both name and value, so searching for "information" will not find them.
    ''' </summary>
    Public Const lookup_complete_page As String = "change_management_primer_complete_page"
End Class
