''' <summary>
''' Holds only constants and enums: the key strings passed to DB lookups and variable reads, and the
''' numbered codes for single choices. Step controls fetch page text with
''' GetLookupValue(Common.Tools.PracticeProfile, key), as PracticeProfileStepIntroduction and
''' PracticeProfileStepComplete do.
''' </summary>
Public Class PracticeProfileCommon

    Public Const ToolTitle As String = "Practice Profile Tool"

    'Step 1 - Introduction
    'From Lookup table in DB
    Public Const lookup_introduction_heading As String = "practice_profile_intro_heading"
    ''' <summary>
    ''' Holds the RTF text that PracticeProfileStepIntroduction loads into its rich edit control;
    ''' the heading is a separate lookup entry.
    ''' </summary>
    Public Const lookup_introduction_page As String = "practice_profile_intro_page"

    'Step 2 - Demographics
    'From Lookup table in DB
    Public Const lookup_demographics_heading As String = "practice_profile_demographics_heading"
    'From Lookup table in DB
    Public Const lookup_demographics_instruction As String = "practice_profile_demographics_instruction"

    'Step 3 - Priorities
    'From Lookup table in DB
    Public Const lookup_priorities_heading As String = "practice_profile_priorities_heading"
    'From Lookup table in DB
    Public Const lookup_priorities_instruction As String = "practice_profile_priorities_instruction"
    'From Variable Table in DB. Stores Code of Value Selected but not the Text displayed on the screen. 
    ' You can lookup the text based on the code from the Lookup Table in the DB
    Public Const variable_practice_priority_code As String = "practice_priority_code"
    'From Variable Table in DB. Stores User Entered Free Text Value. Only used when Practice Type is selected
    Public Const variable_practice_priority_text As String = "practice_priority_text"

    'From Variable Table in DB. Stores the Start Date Specified by the User
    Public Const variable_implementation_start_date As String = "implementation_start_date"
    'From Variable Table in DB. Stores the Go Live Date Specified by the User
    Public Const variable_implementation_go_live_date As String = "implementation_go_live_date"
    'From Variable Table in DB. Stores whether a vendor has been selected or not
    Public Const variable_vendor_selected As String = "vendor_selected"
    'From Variable Table in DB. Stores the vendor name, if selected in Vendor Selection Tool
    Public Const variable_implementation_vendor_name As String = "vendor_name"


    'From Lookup Table in DB
    Public Const lookup_help_practice_priority As String = "help_practice_priority"


    'Step 4 - Type & Services
    'From Lookup table in DB
    Public Const lookup_typeandservices_heading As String = "practice_profile_typeandservices_heading"
    'From Lookup table in DB
    Public Const lookup_typeandservices_instruction As String = "practice_profile_typeandservices_instruction"

    'From Variable Table in DB. Stores Code of Value Selected but not the Text displayed on the screen. 
    ' You can lookup the text based on the code from the Lookup Table in the DB
    Public Const variable_organization_type_code As String = "organization_type_code"
    'From Variable Table in DB. Stores User Entered Free Text Value. Only used when Practice Type is selected
    Public Const variable_organization_type_other As String = "organization_type_other"

    'From Variable Table in DB. Stores whether Specialities are selected or not
    Public Const variable_speciality_internal_medicine As String = "speciality_internal_medicine"
    ''' <summary>
    ''' The string on the right, not the constant name, is what gets stored and read, so editing it
    ''' would stop values saved under the old key from being found.
    ''' </summary>
    Public Const variable_speciality_family_practice As String = "speciality_family_practice"
    Public Const variable_speciality_ob_gyn As String = "speciality_ob_gyn"
    Public Const variable_speciality_pediatrics As String = "speciality_pediatrics"
    ''' <summary>
    ''' This key keeps its capitalised words exactly as written; code that reads it uses the string
    ''' as it stands.
    ''' </summary>
    Public Const variable_speciality_Emergency_Medicine As String = "speciality_Emergency_Medicine"
    Public Const variable_speciality_geriatric As String = "speciality_geriatric"
    Public Const variable_speciality_integrative_medicine As String = "speciality_integrative_medicine"
    Public Const variable_speciality_oncology As String = "speciality_oncology"
    Public Const variable_speciality_ophthalmology As String = "speciality_ophthalmology"
    Public Const variable_speciality_orthopedics As String = "speciality_orthopedics"
    Public Const variable_speciality_plastics As String = "speciality_plastics"
    Public Const variable_speciality_surgery As String = "speciality_surgery"
    Public Const variable_speciality_urgent_care As String = "speciality_urgent_care"
    Public Const variable_speciality_dermatology As String = "speciality_dermatology"
    ''' <summary>
    ''' The specialty flags end here, and speciality_other with its free-text key covers anything
    ''' not listed.
    ''' </summary>
    Public Const variable_speciality_diagnostic_radiology As String = "speciality_diagnostic_radiology"
    'From Variable Table in DB. Stores whether Other Speciality is selected or not
    Public Const variable_speciality_other As String = "speciality_other"
    'From Variable Table in DB. Stores User Entered Free Text Value. Only used when Other Specialities is selected
    Public Const variable_speciality_other_text As String = "speciality_other_text"
    'From Variable Table in DB. Stores whether Services are selected or not
    Public Const variable_service_laboratory As String = "service_laboratory"
    ''' <summary>
    ''' Service flags follow the same pattern as the specialties: one key per service, plus
    ''' service_other and service_other_text for anything else.
    ''' </summary>
    Public Const variable_service_radiology As String = "service_radiology"
    Public Const variable_service_pharmacy As String = "service_pharmacy"
    Public Const variable_service_physical_therapy As String = "service_physical_therapy"
    Public Const variable_service_infusions As String = "service_infusions"
    Public Const variable_service_diagnostic_tests As String = "service_diagnostic_tests"
    'From Variable Table in DB. Stores whether Other Services is selected or not
    Public Const variable_service_other As String = "service_other"
    'From Variable Table in DB. Stores User Entered Free Text Value. Only used when Other Services is selected
    Public Const variable_service_other_text As String = "service_other_text"

    'From Variable Table in DB. IT systems the practice utilizes
    Public Const variable_it_utilize_eclaim As String = "service_it_utilize_eclaim"
    ''' <summary>
    ''' The stored keys for IT systems all start with service_it_utilize_, even though the constant
    ''' names drop the service_ part, so search for the string when tracing saved data.
    ''' </summary>
    Public Const variable_it_utilize_eeligibility As String = "service_it_utilize_eeligibility"
    Public Const variable_it_utilize_eprescribing As String = "service_it_utilize_eprescribing"
    Public Const variable_it_utilize_history_form As String = "service_it_utilize_history_form"
    ''' <summary>
    ''' Pairs with the _specify_text key below, the same flag-and-free-text pattern used for
    ''' service_other and service_other_text.
    ''' </summary>
    Public Const variable_it_utilize_portal_specify As String = "service_it_utilize_portal_specify"
    Public Const variable_it_utilize_portal_specify_text As String = "service_it_utilize_portal_specify_text"
    Public Const variable_it_utilize_management_system As String = "service_it_utilize_management_system"
    Public Const variable_it_utilize_web_site As String = "service_it_utilize_web_site"
    Public Const variable_it_utilize_email As String = "service_it_utilize_email"
    Public Const variable_it_utilize_schedule As String = "service_it_utilize_schedule"
    'From Variable Table in DB. IT interfaces of the practice
    Public Const variable_it_interface_billing As String = "service_it_interface_billing"
    Public Const variable_it_interface_disease_registry As String = "service_it_interface_disease_registry"
    ''' <summary>
    ''' Interface keys carry the service_it_interface_ prefix and are separate from the utilize
    ''' keys, so eclaim and eeligibility each have two keys, one in each group.
    ''' </summary>
    Public Const variable_it_interface_eclaim As String = "service_it_interface_eclaim"
    Public Const variable_it_interface_eeligibility As String = "service_it_interface_eeligibility"
    ''' <summary>
    ''' Hospital, provider, pharmacy and voice recognition interfaces each pair a _specify key with
    ''' a _specify_text key.
    ''' </summary>
    Public Const variable_it_interface_hospital_specify As String = "service_it_interface_hospital_specify"
    Public Const variable_it_interface_hospital_specify_text As String = "service_it_interface_hospital_specify_text"
    Public Const variable_it_interface_provider_specify As String = "service_it_interface_provider_specify"
    Public Const variable_it_interface_provider_specify_text As String = "service_it_interface_provider_specify_text"
    Public Const variable_it_interface_pharmacies_specify As String = "service_it_interface_pharmacies_specify"
    Public Const variable_it_interface_pharmacies_specify_text As String = "service_it_interface_pharmacies_specify_text"
    Public Const variable_it_interface_voice_recognition_specify As String = "service_it_interface_voice_recognition_specify"
    Public Const variable_it_interface_voice_recognition_specify_text As String = "service_it_interface_voice_recognition_specify_text"
    ''' <summary>
    ''' The key text must stay exactly as written, because it is the name that stored values are
    ''' kept under.
    ''' </summary>
    Public Const variable_it_interface_labratories As String = "service_it_interface_labratories"
    Public Const variable_it_interface_patient_care_registry As String = "service_it_interface_patient_care_registry"
    Public Const variable_it_interface_radiology_center As String = "service_it_interface_radiology_center"

    'From Lookup table in DB
    Public Const lookup_staff_heading As String = "practice_profile_staff_heading"
    ''' <summary>
    ''' The staff, patients, and diseases and conditions steps each take a heading and an
    ''' instruction from the lookup table; the payer step takes only a heading.
    ''' </summary>
    Public Const lookup_staff_instruction As String = "practice_profile_staff_instruction"
    'From Lookup table in DB
    Public Const lookup_patients_heading As String = "practice_profile_patients_heading"
    Public Const lookup_patients_instruction As String = "practice_profile_patients_instruction"
    'From Lookup table in DB
    Public Const lookup_diseases_conditions_heading As String = "practice_profile_diseases_conditions_heading"
    Public Const lookup_diseases_conditions_instruction As String = "practice_profile_diseases_conditions_instruction"
    'From Lookup table in DB
    Public Const lookup_payer_heading As String = "practice_profile_payer_heading"

    'From Lookup Table in DB
    Public Const lookup_stepcomplete_heading As String = "practice_profile_stepcomplete_heading"
    'From Lookup Table in DB
    Public Const lookup_stepcomplete_page As String = "practice_profile_stepcomplete_page"

    'Common Enumerations and Constants

    Public Enum OrganizationTypeCodes
        ''' <summary>
        ''' Members carry explicit numbers, so reordering them leaves each value unchanged; 0 is
        ''' None, and the thirteen types take 1 to 13 with Other last.
        ''' </summary>
        None = 0
        AmbulatoryClinic = 1
        CommunityHealthCenter = 2
        CriticalAccessHospital = 3
        FQHC = 4
        MultiSpecialityPractice = 5
        NonPriorityHospital = 6
        NurseManagedClinic = 7
        PracticeConsortium = 8
        PrimaryCarePractice = 9
        PublicHospital = 10
        RuralHospital = 11
        SpecialityCarePractice = 12
        Other = 13
    End Enum

    ''' <summary>
    ''' Follows the same scheme as OrganizationTypeCodes: 0 is None and the four priorities take 1
    ''' to 4.
    ''' </summary>
    Public Enum PracticePriorityCodes
        None = 0
        PaperToEHR = 1
        MeaningfulUseStage1ToStage2 = 2
        MeaningfulUseToPatientCenteredMedicalHome = 3
        UpgradeOrReplace = 4
    End Enum

End Class
