Imports System.ComponentModel
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet
Imports System.Deployment.Application
Imports System.Globalization
Imports System.IO
Imports System.Security.Principal
Imports System.Threading
Imports System.Windows.Forms

Public Class Common

#Region "Constants"
    ''' <summary>
    ''' Used as the caption in ShowMessage for every tool that GetToolName does not name, and by
    ''' UserDocumentsFolder as the folder name under the user's personal folder. Changing it
    ''' therefore moves where exports and editable document copies are looked for.
    ''' </summary>
    Public Const ApplicationName As String = "Practice Transformation Toolkit"
    ''' <summary>
    ''' A factor of 1.0F is 100 percent. SetRichEditControlDefaultSettings takes its own
    ''' optional factor, which also defaults to 1, instead of reading this constant.
    ''' </summary>
    Public Const RichEditControlZoomFactor As Single = 1.0F
    Public Const HelpToolTitle As String = "Help"

    ''' <summary>
    ''' GetApplicationDocumentsFolderLocation joins this to the executable's folder.
    ''' ExportSpreadsheet, ExportDocument and PrintPreviewDocument all read their template files
    ''' from there, so this name has to match the folder that ships beside the executable.
    ''' </summary>
    Public Const DocumentsFolderName As String = "Documents"
    ''' <summary>
    ''' GetApplicationVideosFolderLocation joins this to the executable's folder in the same way
    ''' as the Documents folder.
    ''' </summary>
    Public Const VideosFolderName As String = "Videos"

    ''' <summary>
    ''' SetTrackBarDefaultSettings assigns this as the hover text of every zoom trackbar it
    ''' configures.
    ''' </summary>
    Public Const TrackBarToolTip As String = "Click to decrease or increase the document zoom level."
    Public Const test As String = ""

    'App Date Range
    Public Const ApplicationMinimumYear As Integer = 2012
    Public Const ApplicationMaximumYear As Integer = 2022

    'Field Formatting
    Public Const EmptyTelephoneFieldMaskWithOutExtension As String = "(___) ___-____"

    'Document Formatting
    Public Const TemplateDocumentUserVersionSuffix As String = "_PRACTICE"

    'Misc Common Text
    Public Const HelpInstruction As String = " See Help for detailed instructions and guidance."

    ''' <summary>
    ''' A shared, class-wide table that every form can reach through Common. Nothing in this
    ''' class fills or reads it, so its contents belong to whichever code loads it.
    ''' </summary>
    Public Shared Global_UserPreferences As DataTable
    ''' <summary>
    ''' A shared reference to the main form that any code can reach through Common. This class
    ''' never assigns it.
    ''' </summary>
    Public Shared MainForm As FormMain
    ' Practice Info
    Public Const variable_practice_name As String = "practice_name"
    ''' <summary>
    ''' Each variable_ and lookup_ constant holds a string identifier for one practice-profile
    ''' item. The value does not always mirror the constant's name (variable_telephone is
    ''' "telephone_number"), so go by the value when tracing where an item is used.
    ''' </summary>
    Public Const variable_contact_person As String = "contact_person"
    Public Const variable_contact_email As String = "contact_email"
    Public Const variable_EHR_champion As String = "ehr_champion"
    Public Const variable_EHR_champion_email As String = "ehr_champion_email"
    Public Const variable_EHR_director As String = "ehr_director"
    Public Const variable_EHR_director_email As String = "ehr_director_email"
    Public Const variable_street_address1 As String = "street_address1"
    Public Const variable_street_address2 As String = "street_address2"
    Public Const variable_city As String = "city"
    Public Const variable_state As String = "state"
    Public Const variable_zipcode As String = "zipcode"
    Public Const variable_service_area As String = "service_area"
    Public Const variable_telephone As String = "telephone_number"
    Public Const variable_cell_number As String = "cell_number"
    Public Const variable_fax As String = "fax"

    ' Practice Info - Number of Providers
    Public Const lookup_staff_instruction = "staff_page_instruction"
    ''' <summary>
    ''' The FTE keys drop "num" from their values: variable_staff_practitioner_num_fte is
    ''' "staff_practitioner_fte", not "staff_practitioner_num_fte".
    ''' </summary>
    Public Const variable_staff_practitioner_num_employees As String = "staff_practitioner_num_employees"
    Public Const variable_staff_practitioner_num_fte As String = "staff_practitioner_fte"
    '
    Public Const variable_staff_nurse_practitioner_num_employees As String = "staff_nurse_practitioner_num_employees"
    Public Const variable_staff_nurse_practitioner_num_fte As String = "staff_nurse_practitioner_fte"
    Public Const variable_staff_nurse_num_employees As String = "staff_nurse_num_employees"
    Public Const variable_staff_nurse_num_fte As String = "staff_nurse_fte"
    Public Const variable_staff_physician_assistant_num_employees As String = "staff_physician_assistant_num_employees"
    Public Const variable_front_desk_staff_num_employees As String = "front_desk_staff_num_employees"
    Public Const variable_practice_manager_staff_num_employees As String = "practice_manager_staff_num_employees"
    '
    Public Const variable_staff_physician_assistant_num_fte As String = "staff_physician_assistant_fte"
    Public Const variable_staff_medicalassistant_num_employees As String = "staff_medicalassistant_num_employees"
    Public Const variable_staff_medicalassistant_num_fte As String = "staff_medicalassistant_fte"
    Public Const variable_staff_carecoordinator_num_employees As String = "staff_carecoordinator_num_employees"
    Public Const variable_staff_carecoordinator_num_fte As String = "staff_carecoordinator_fte"
    Public Const variable_staff_officestaff_num_employees As String = "staff_officestaff_num_employees"
    Public Const variable_staff_officestaff_num_fte As String = "staff_officestaff_fte"
    Public Const variable_staff_billingstaff_num_employees As String = "staff_billingstaff_num_employees"
    Public Const variable_staff_billingstaff_num_fte As String = "staff_billingstaff_fte"
    ''' <summary>
    ''' The front desk and practice manager FTE keys sit here. Their employee-count counterparts
    ''' are in the group above, and their values run the words together ("frontdeskstaff",
    ''' "practicemanagerstaff"), unlike the employee-count values.
    ''' </summary>
    Public Const variable_staff_frontdeskstaff_num_fte As String = "staff_frontdeskstaff_fte"
    Public Const variable_staff_practicemanagerstaff_num_fte As String = "staff_practicemanagerstaff_fte"

    ' Practice Info - Number of Patients
    Public Const lookup_patients_instruction = "patients_instruction"
    '
    Public Const variable_patients_birth_to_9_num As String = "patients_birth_to_9_num"
    ''' <summary>
    ''' The age bands go up in tens until 60_to_64, which covers five years. They end with
    ''' 65_and_older, which has no upper bound.
    ''' </summary>
    Public Const variable_patients_10_to_19_num As String = "patients_10_to_19_num"
    Public Const variable_patients_20_to_29_num As String = "patients_20_to_29_num"
    Public Const variable_patients_30_to_39_num As String = "patients_30_to_39_num"
    Public Const variable_patients_40_to_49_num As String = "patients_40_to_49_num"
    Public Const variable_patients_50_to_59_num As String = "patients_50_to_59_num"
    Public Const variable_patients_60_to_64_num As String = "patients_60_to_64_num"
    Public Const variable_patients_65_and_older_num As String = "patients_65_and_older_num"
    '
    Public Const variable_patients_visits As String = "patients_visits"
    ''' <summary>
    ''' Each of the three disease-condition slots has a separate "_other" key, declared below,
    ''' for its free-text partner.
    ''' </summary>
    Public Const variable_disease_condition_first As String = "disease_condition_first"
    Public Const variable_disease_condition_second As String = "disease_condition_second"
    Public Const variable_disease_condition_third As String = "disease_condition_third"
    Public Const variable_disease_condition_first_other As String = "disease_condition_first_other"
    Public Const variable_disease_condition_second_other As String = "disease_condition_second_other"
    Public Const variable_disease_condition_third_other As String = "disease_condition_third_other"

    ' Practice Info - Payer Mix
    Public Const lookup_payers_instruction = "payers_instruction"
    ''' <summary>
    ''' The payer-mix keys use the "payers_" prefix and mostly mirror the "priorities_" keys
    ''' further down. The two sets differ, though: only payer mix has indemnity, PPO, HMO,
    ''' Medicare, Medicaid and uninsured, and only priorities has replace_ehr and life_style.
    ''' </summary>
    Public Const variable_payer_mix_comprehensive As String = "payers_comprehensive"
    Public Const variable_payer_mix_medicare_prescribing As String = "payers_medicare_prescribing"
    Public Const variable_payer_mix_medicaid_mu1 As String = "payers_medicaid_mu1"
    Public Const variable_payer_mix_medicaid_mu2 As String = "payers_medicaid_mu2"
    Public Const variable_payer_mix_medicare_mu1 As String = "payers_medicare_mu1"
    Public Const variable_payer_mix_medicare_mu2 As String = "payers_medicare_mu2"
    Public Const variable_payer_mix_pay_performance As String = "payers_pay_performance"
    ''' <summary>
    ''' This value ends in "_other", while its priorities counterpart ends in "_other_text". A
    ''' key cannot be built by swapping one prefix for the other.
    ''' </summary>
    Public Const variable_payer_mix_pay_performance_other As String = "payers_pay_performance_other"
    Public Const variable_payer_mix_medicare_quality_report As String = "payers_medicare_quality_report"
    Public Const variable_payer_mix_medicare_shared_saving As String = "payers_medicare_shared_saving"
    Public Const variable_payer_mix_PCMH As String = "payers_PCMH"
    Public Const variable_payer_mix_ACO As String = "payers_ACO"
    Public Const variable_payer_mix_other As String = "payers_other"
    Public Const variable_payer_mix_other_text As String = "payers_other_text"
    Public Const variable_payer_mix_indemnity As String = "payers_indemnity"
    Public Const variable_payer_mix_ppo As String = "payers_ppo"
    Public Const variable_payer_mix_hmo As String = "payers_hmo"
    Public Const variable_payer_mix_medicare As String = "payers_medicare"
    Public Const variable_payer_mix_medicaid As String = "payers_medicaid"
    Public Const variable_payer_mix_uninsured As String = "payers_uninsured"
    ''' <summary>
    ''' The constant name reads "othe_type", but its value is "payers_other_type". That key is
    ''' distinct from both "payers_other" and "payers_other_text".
    ''' </summary>
    Public Const variable_payer_mix_othe_type As String = "payers_other_type"


    ' Practice Info - Types and Services
    Public Const lookup_typeandservices_instruction = "type_specialties_services_instruction"

    ' Practice Info - Priorities
    Public Const lookup_priorities_instruction = "priorities_instruction"
    '
    Public Const variable_priorities_comprehensive As String = "priorities_comprehensive"
    ''' <summary>
    ''' These priorities keys are the "priorities_" versions of the payer-mix keys above and
    ''' follow the same suffix order.
    ''' </summary>
    Public Const variable_priorities_medicare_prescribing As String = "priorities_medicare_prescribing"
    Public Const variable_priorities_medicaid_mu1 As String = "priorities_medicaid_mu1"
    Public Const variable_priorities_medicaid_mu2 As String = "priorities_medicaid_mu2"
    Public Const variable_priorities_medicare_mu1 As String = "priorities_medicare_mu1"
    Public Const variable_priorities_medicare_mu2 As String = "priorities_medicare_mu2"
    Public Const variable_priorities_pay_performance As String = "priorities_pay_performance"
    Public Const variable_priorities_pay_performance_other_text As String = "priorities_pay_performance_other_text"
    Public Const variable_priorities_medicare_quality_report As String = "priorities_medicare_quality_report"
    Public Const variable_priorities_medicare_shared_saving As String = "priorities_medicare_shared_saving"
    Public Const variable_priorities_PCMH As String = "priorities_PCMH"
    Public Const variable_priorities_ACO As String = "priorities_ACO"
    Public Const variable_priorities_other As String = "priorities_other"
    Public Const variable_priorities_other_text As String = "priorities_other_text"
    Public Const variable_priorities_replace_ehr As String = "priorities_replace_ehr"
    Public Const variable_priorities_life_style As String = "priorities_life_style"

    ' Practice Info - Fiscal Years
    Public Const lookup_financial_instruction As String = "financial_instruction"
    ''' <summary>
    ''' The fiscal start month is a variable_ key, while the fiscal time period next to it is a
    ''' lookup_ key. The two are named under different schemes even though they are declared
    ''' together.
    ''' </summary>
    Public Const variable_fiscal_start_month As String = "fiscal_start_month"
    Public Const lookup_fiscal_time_period As String = "fiscal_time_period"

    ' Timeline
    Public Const lookup_timeline_instruction As String = "timeline_instruction"

    ' Help Texts
    Public Const lookup_help_app_about As String = "help_app_about"
    ''' <summary>
    ''' Most help keys have values starting with "help_", but the favourites-bar,
    ''' vendor-selection and practice-readiness values do not. Some constant names also differ
    ''' from their values: lookup_help_providers is "help_ehr_providers" and
    ''' lookup_help_practice_financial is "help_financial".
    ''' </summary>
    Public Const lookup_help_ehr_champion As String = "help_ehr_champion"
    Public Const lookup_help_ehr_director As String = "help_ehr_director"
    Public Const lookup_help_service_area As String = "help_service_area"
    Public Const lookup_help_providers As String = "help_ehr_providers"
    Public Const lookup_help_patients As String = "help_ehr_patients"
    Public Const lookup_help_nurses As String = "help_ehr_nurses"
    Public Const lookup_help_practice_priority As String = "help_practice_priority"
    Public Const lookup_help_practice_staffing As String = "help_practice_staffing"
    Public Const lookup_help_fiscal_year As String = "help_fiscal_year"
    Public Const lookup_help_fiscal_month As String = "help_fiscal_month"
    Public Const lookup_help_practice_diseases As String = "help_practice_diseases"
    Public Const lookup_help_num_patients_per_fulltime_practitioner As String = "help_num_patients_per_fulltime_practitioner"
    Public Const lookup_help_practictioners As String = "help_practitioners"
    Public Const lookup_help_income_statement As String = "help_income_statement"
    Public Const lookup_help_action_plan As String = "help_action_plan"
    Public Const lookup_help_practice_financial As String = "help_financial"
    Public Const lookup_help_goal_setting As String = "help_goal_setting"
    Public Const lookup_help_track_performance As String = "help_track_performance"
    Public Const lookup_help_roi_summary As String = "help_roi_summary"
    Public Const lookup_help_roi_summary_details As String = "help_roi_summary_details"
    Public Const lookup_help_timeline As String = "help_timeline"
    Public Const lookup_help_favorites_bar_instructions As String = "favorites_bar_instruction"
    Public Const lookup_help_vendor_selection_project_charter_step_3 As String = "vendor_selection_project_charter_step_3"
    Public Const lookup_help_vendor_selection_demo_during_demo As String = "vendor_selection_demo_during_demo"
    Public Const lookup_help_vendor_selection_rfp_dates As String = "vendor_selection_rfp_dates"
    Public Const lookup_help_vendor_selection_ehr_committee As String = "vendor_selection_ehr_committee"
    Public Const lookup_help_vendor_selection_demo_schedule_demo As String = "vendor_selection_demo_schedule_demo"
    Public Const lookup_help_vendor_selection_demo_patient_scenarios As String = "vendor_selection_demo_patient_scenarios"
    Public Const lookup_help_vendor_selection_demo_evaluate_scenarios As String = "vendor_selection_demo_evaluate_scenarios"
    Public Const lookup_help_vendor_selection_demo_qanda As String = "vendor_selection_demo_qanda"
    Public Const lookup_help_vendor_selection_demo_evaluation_scoring_entry As String = "vendor_selection_demo_evaluation_scoring_entry"
    Public Const lookup_help_vendor_selection_demo_evaluation_scoring_results As String = "vendor_selection_demo_evaluation_scoring_results"
    Public Const lookup_help_vendor_selection_demo_reference_doc As String = "vendor_selection_demo_reference_doc"
    Public Const lookup_help_vendor_selection_demo_reference_scoring_entry As String = "vendor_selection_demo_reference_scoring_entry"
    Public Const lookup_help_vendor_selection_demo_reference_scoring_results As String = "vendor_selection_demo_reference_scoring_results"
    Public Const lookup_help_practice_readiness_select_survey As String = "practice_readiness_select_survey"
    Public Const lookup_help_practice_readiness_staff_survey_listing As String = "practice_readiness_staff_survey_listing"
    Public Const lookup_help_practice_readiness_staff_survey As String = "practice_readiness_staff_survey"
    Public Const lookup_help_practice_readiness_leadership_survey As String = "practice_readiness_leadership_survey"
    Public Const lookup_help_practice_readiness_results As String = "practice_readiness_results"

    ''' <summary>
    ''' The heading and subheading keys come in pairs, one pair each for the help document, the
    ''' CQI primer and the change management primer.
    ''' </summary>
    Public Const lookup_help_document_header As String = "help_document_heading"
    Public Const lookup_help_document_subheading As String = "help_document_subheading"

    Public Const lookup_cqi_primer_header As String = "cqi_primer_heading"
    Public Const lookup_cqi_primer_subheading As String = "cqi_primer_subheading"

    Public Const lookup_change_management_primer_header As String = "change_management_primer_heading"
    Public Const lookup_change_management_primer_subheading As String = "change_management_primer_subheading"

    'Tutorial Texts
    Public Const lookup_tutorial_welcome As String = "tutorial_toolkit_welcome"
    ''' <summary>
    ''' These are tutorial text keys. Their values are prefixed "tutorial_" and mostly repeat
    ''' the constant name.
    ''' </summary>
    Public Const lookup_tutorial_toolkit_introduction As String = "tutorial_toolkit_introduction"
    Public Const lookup_tutorial_tools_overview As String = "tutorial_tools_overview"
    Public Const lookup_tutorial_getting_started As String = "tutorial_getting_started"
    Public Const lookup_tutorial_page_types As String = "tutorial_page_types"

    ''' <summary>
    ''' MarkToolCompleted stores the value "1" under this key for a tool to flag that tool as
    ''' finished.
    ''' </summary>
    Public Const toolCompleted As String = "ToolCompleted"

    ''' <summary>
    ''' This string is the tile Tag value that marks a tile as disabled. Nothing in this class
    ''' compares against it.
    ''' </summary>
    Public Const tileDisabledTag As String = "DISABLED"
#End Region

#Region "Types"
    ''' <summary>
    ''' Every member has an explicit number. MarkToolCompleted and ShowTutorialOnStartUp pass
    ''' these values as the first argument of DB calls, so renumbering a member changes which
    ''' stored responses it addresses. New members should get new numbers rather than reuse old
    ''' ones.
    ''' </summary>
    Public Enum Tools
        None = 0
        IntroductionToAssessment = 1
        PracticeReadiness = 2
        ChangeManagementPrimer = 3
        ProviderIncentive = 4
        BaselineAssessment = 5
        GoalsAndObjectives = 6
        IntroductionToPlanning = 7
        PracticeTransformationPlan = 8
        VendorSelection = 9
        IntroductionToImplementation = 10
        ProjectManagementPlan = 11
        VendorManagement = 12
        EHRReporting = 13
        IntroductionToEvaluation = 14
        PracticeTransformationEvaluation = 15
        IntroductionToContinuousQualityImprovement = 16
        ContinuousQualityImprovementPrimer = 17
        ContinuousImprovement = 18
        SustainabilityAndEnhancement = 19
        ''' <summary>
        ''' The member is spelled PCHM, while GetToolName shows it as "PCMH and ACO Roadmaps".
        ''' Use the member name as it stands.
        ''' </summary>
        PCHMAndACORoadmap = 20
        WelcomeAndTutorial = 21
        Settings = 22
        Help = 23
        About = 24
        PracticeProfile = 25
        ''' <summary>
        ''' SharedNotToolSpecific has no name of its own in GetToolName, so messages raised
        ''' under it get ApplicationName as their caption.
        ''' </summary>
        SharedNotToolSpecific = 26
    End Enum
#End Region

#Region "Shared Variables"

    ''' <summary>
    ''' A shared value that starts as None. Nothing in this class changes it.
    ''' </summary>
    Public Shared StandAloneTool As Tools = Tools.None

    ''' <summary>
    ''' These three shared colours are for disabled tiles. The foreground and border share one
    ''' value, and the background has its own. They are writable fields, so any code can change
    ''' them for every tile at once.
    ''' </summary>
    Public Shared tileDisabledForeColor As Color = Color.FromArgb(80, 80, 80)
    Public Shared tileDisabledBorderColor As Color = Color.FromArgb(80, 80, 80)
    Public Shared tileDisabledBackgroundColor As Color = Color.FromArgb(0, 19, 55)

#End Region

#Region "Directory Utility Functions"

    'Description:Sets the Data Directory location based on the current directory structure.
    'Parameters: None
    'Returns:    None
    Public Shared Sub SetDataDirectoryLocation()
        Dim dataLocation As String
        'USER Clickonce Install Directory
        If (ApplicationDeployment.IsNetworkDeployed) Then
            ' ApplicationDeployment.IsNetworkDeployed is true only for ClickOnce installs,
            ' which put App_Data under the deployment's own data directory. The
            ' "DataDirectory" AppDomain entry is what the |DataDirectory| token in a
            ' connection string resolves to, so this method has to run before any such
            ' connection is opened.
            AppDomain.CurrentDomain.SetData("DataDirectory", ApplicationDeployment.CurrentDeployment.DataDirectory + "\App_Data")
        Else
            'When we debug the working directory is the debug folder
            'Lets point up one more level
            dataLocation = Directory.GetParent(Application.StartupPath).Parent.FullName + "\App_Data"
            ' Example: run from C:\Work\Toolkit\bin\Debug, GetParent gives
            ' C:\Work\Toolkit\bin, its Parent is C:\Work\Toolkit, and the data directory
            ' becomes C:\Work\Toolkit\App_Data, two levels above the executable.
            ' GetDataFolderLocation instead returns the App_Data folder right beside the
            ' executable, so the two can point at different folders.
            AppDomain.CurrentDomain.SetData("DataDirectory", dataLocation)
        End If
    End Sub

    'Description:Gets the Application folder location from Application Startup path.
    'Parameters: None
    'Returns:    String
    Public Shared Function GetApplicationFolderLocation() As String
        ' Every folder helper below builds on this path, which is the running executable's
        ' folder. It does not depend on the DataDirectory value set by
        ' SetDataDirectoryLocation.
        Return Application.StartupPath
    End Function

    'Description:Gets the specific Application folder location from Application Startup path for the Documents folder structure.
    '            In this case the App_data and Documents folder are on same level in folder structure.
    '            We require path to documents folder which resides in the same folder as the application executable.
    'Parameters: None
    'Returns:    String
    Public Shared Function GetApplicationDocumentsFolderLocation() As String
        ' Example: with the executable in C:\Toolkit, this returns C:\Toolkit\Documents.
        ' Template file names passed to the export and preview helpers are resolved against
        ' this folder.
        Return Path.Combine(Common.GetApplicationFolderLocation, Common.DocumentsFolderName)
    End Function


    'Description:Gets the specific Application folder location from Application Startup path for the Images folder structure.
    '            In this case the App_data and Images folder are on same level in folder structure.
    '            We require path to Image folder which resides in the same folder as the application executable.
    'Parameters: None
    'Returns:    String
    Public Shared Function GetApplicationImagesFolderLocation() As String
        ' The Images folder name is a literal here, while Documents and Videos use the
        ' constants declared at the top of the class.
        Return Path.Combine(Common.GetApplicationFolderLocation, "Images")
    End Function


    'Description:Gets the specific Application folder location from Application Startup path for the Videos folder structure.
    '            In this case the App_data and Videos folder are on same level in folder structure.
    '            We require path to Video folder which resides in the same folder as the application executable.
    'Parameters: None
    'Returns:    String
    Public Shared Function GetApplicationVideosFolderLocation() As String
        Return Path.Combine(Common.GetApplicationFolderLocation, Common.VideosFolderName)
    End Function

    'Description:Gets the App_Data folder location from Application Startup path.
    'Parameters: None
    'Returns:    String
    Public Shared Function GetDataFolderLocation() As String
        ' This is the App_Data folder directly beside the executable. When the app is not
        ' network-deployed, SetDataDirectoryLocation points DataDirectory two levels higher,
        ' so the two paths differ.
        Return Path.Combine(Common.GetApplicationFolderLocation, "App_Data")
    End Function

#End Region

#Region "Color Functions"

    'Description:Gets the standard application backcolor.
    'Parameters: None
    'Returns:    Color
    Public Shared ReadOnly Property ApplicationBackColor() As Color
        Get
            ' SetRichEditControlDefaultSettings also uses this as the Simple view background,
            ' so changing it recolours those editors too.
            Return System.Drawing.Color.White
        End Get
    End Property

    'Description:Gets the standard help panel backcolor.
    'Parameters: None
    'Returns:    Color
    Public Shared ReadOnly Property HelpPanelBackColor() As Color
        Get
            ' This is a fixed ARGB value, so it stays the same whatever Windows colour scheme
            ' is in use.
            Return Color.FromArgb(250, 250, 250)
        End Get
    End Property

    'Description:Gets the standard highlighted text forecolor.
    'Parameters: None
    'Returns:    Color
    Public Shared ReadOnly Property HighlightTextForeColor() As Color
        Get
            ' This is also a fixed ARGB value and does not follow the system highlight colour.
            Return Color.FromArgb(0, 114, 198)
        End Get
    End Property

#End Region

#Region "Display Property Functions"

#Region "Field Functions"

    ''' <summary>
    ''' SetDataFieldColors applies this border and FieldBackgroundColor to enabled TextEdit
    ''' fields. The two Disabled properties below replace them on disabled fields.
    ''' </summary>
    Public Shared ReadOnly Property FieldBorderColor() As Color
        Get
            Return Color.LightBlue
        End Get
    End Property

    Public Shared ReadOnly Property FieldBackgroundColor() As Color
        Get
            ' This is the background paired with FieldBorderColor for enabled text edits.
            Return Color.FromArgb(247, 251, 255)
        End Get
    End Property

    Public Shared ReadOnly Property DisabledFieldBorderColor() As Color
        Get
            ' This is the border paired with DisabledFieldBackgroundColor, chosen by
            ' SetDataFieldColors when a field's Enabled is False.
            Return Color.FromArgb(171, 171, 171)
        End Get
    End Property

    Public Shared ReadOnly Property DisabledFieldBackgroundColor() As Color
        Get
            Return Color.FromArgb(235, 235, 235)
        End Get
    End Property
#End Region

#Region "Grid Functions"

    Public Shared ReadOnly Property GridFocusedRowBackgroundColor() As Color
        Get
            ' This is a named system colour, unlike the fixed ARGB values used for the field
            ' colours.
            Return System.Drawing.Color.LightSteelBlue
        End Get
    End Property

#End Region

#End Region

#Region "Character Functions"

    Public Shared Function CurrentWindowsUserId() As String
        ' Thread.CurrentPrincipal must already be a WindowsPrincipal, for example after the
        ' app domain's principal policy is set to WindowsPrincipal. These implicit conversions
        ' throw if it is any other kind of principal.
        Dim Principal As WindowsPrincipal = System.Threading.Thread.CurrentPrincipal
        Dim Identity As WindowsIdentity = Principal.Identity
        Return Identity.Name
    End Function

#End Region

#Region "Date Functions"
    Public Shared Function GetLastDayInMonth(ByVal dDate As DateTime) As DateTime

        ' Returns midnight of the last day of dDate's month. It steps to the first day of the
        ' following month and then back one day, which handles 28-, 29-, 30- and 31-day months
        ' and year ends without a table. Any time of day in dDate is dropped.
        Dim intYear As Integer
        Dim strMonth As String

        ' DateAdd clamps to the end of the month: 31 Jan 2020 plus one month is 29 Feb 2020.
        ' The result still falls in the following month, so the month and year read next are
        ' right.
        dDate = DateAdd(DateInterval.Month, 1, dDate)
        strMonth = Month(dDate).ToString
        intYear = Year(dDate)
        ' The invariant culture parses month/day/year, so "2/1/2020" is always 1 February 2020
        ' whatever the user's regional date format.
        dDate = Convert.ToDateTime(strMonth & "/1/" & intYear.ToString, CultureInfo.InvariantCulture)
        ' Example: 10 Dec 2021 becomes 10 Jan 2022, then "1/1/2022", then minus one day gives
        ' 31 Dec 2021. The year rolls back correctly because it was read after the month was
        ' added.
        GetLastDayInMonth = DateAdd(DateInterval.Day, -1, dDate)
    End Function
#End Region

    ''' <summary>
    ''' Shows a message used to notify the user that a lengthy process is occurring
    ''' </summary>
    ''' <param name="show">Flag used to show process if TRUE and hide if FALSE</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowLoadingMessage(Optional show As Boolean = True)

        ' When showing, any visible wait form is closed first so at most one is ever open; a
        ' repeated True call restarts it instead of opening a second. When hiding, it closes
        ' only if one is visible, so a False call with nothing shown does nothing.
        ' ShowExceptionMessage calls this with False, so an error raised mid-task still clears
        ' the wait form.
        If show Then
            If Not SplashScreenManager.Default Is Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseForm(False)
                End If
            End If
            ' WaitForm1 is the wait form type handed to the splash screen manager. The two
            ' Boolean arguments are passed to DevExpress unchanged.
            SplashScreenManager.ShowForm(GetType(WaitForm1), False, True)
        Else
            If Not SplashScreenManager.Default Is Nothing Then
                If SplashScreenManager.Default.IsSplashFormVisible Then
                    SplashScreenManager.CloseForm(False)
                End If
            End If
        End If

    End Sub

#Region "Rich Editor Functions"

    Public Shared Sub SetRichEditControlDefaultSettings(ByRef myRichEditControl As RichEditControl, Optional ZoomFactor As Single = 1)

        ' The Simple view lays text out without page boundaries, and its zoom is set below.
        ' SetRichEditZoomDocumentViewer and AutoZoomDocument change the PrintLayout view's
        ' zoom instead, which is a different view from the one activated here.
        myRichEditControl.ActiveViewType = RichEditViewType.Simple

        myRichEditControl.Views.SimpleView.BackColor = Common.ApplicationBackColor
        ' The zoom is written to the Simple view only. Example: passing 0.9 shows the text at
        ' 90 percent in this view.
        myRichEditControl.Views.SimpleView.ZoomFactor = ZoomFactor

        'Sets hyperlinks to always be clickable if there are any no matter what keys are being pressed down
        myRichEditControl.Options.Hyperlinks.ModifierKeys = Keys.None

    End Sub

    Public Shared Sub SetRichEditZoomDocumentViewer(ByRef myRichEditControl As RichEditControl, trackBarValue As Integer)

        ' This turns the trackbar's percent value into a zoom factor: the 27 to 200 range
        ' becomes 0.27 to 2.0, and the default of 100 becomes 1.0. It affects only the
        ' PrintLayout view, the view LoadReadOnlyDocument switches to.
        myRichEditControl.Views.PrintLayoutView.ZoomFactor = trackBarValue * 0.01

    End Sub

#End Region

#Region "Trackbar Functions"

    Public Shared Sub SetTrackBarDefaultSettings(ByRef myTrackBarControl As DevExpress.XtraEditors.ZoomTrackBarControl)

        'Set Accessibility Information
        myTrackBarControl.Properties.AccessibleDescription = "This control allows you to change the document zoom level."
        ' These accessibility values are what screen readers announce for the zoom slider.
        ' Every trackbar passed here gets the same wording.
        myTrackBarControl.Properties.AccessibleName = "Zoom Track Bar"
        myTrackBarControl.Properties.AccessibleRole = AccessibleRole.Slider

        myTrackBarControl.Properties.ShowValueToolTip = True
        ' The range runs from 27 to 200 percent. 100 is not the arithmetic midpoint (which
        ' would be 113.5), so it is set separately as Middle, and AllowUseMiddleValue is
        ' turned on so that value is used.
        myTrackBarControl.Properties.Minimum = 27
        myTrackBarControl.Properties.Middle = 100
        myTrackBarControl.Properties.Maximum = 200
        ' Both step sizes are 1, so each keyboard or click step changes the zoom by one
        ' percent, that is 0.01 of ZoomFactor once it passes through
        ' SetRichEditZoomDocumentViewer.
        myTrackBarControl.Properties.LargeChange = 1
        myTrackBarControl.Properties.SmallChange = 1
        myTrackBarControl.Properties.AllowUseMiddleValue = True

        myTrackBarControl.Cursor = Cursors.Hand
        myTrackBarControl.ToolTip = Common.TrackBarToolTip
        ' The trackbar starts at Middle (100), which SetRichEditZoomDocumentViewer turns into
        ' a factor of 1.0. A newly configured trackbar therefore shows the document at actual
        ' size.
        myTrackBarControl.EditValue = myTrackBarControl.Properties.Middle

    End Sub

    ''' <summary>
    ''' Function used to calculate what the fit page in window zoom factor in percentage
    ''' </summary>
    ''' <param name="richEditorControl">The RichEdit control that needs the zoom factor</param>
    ''' <returns>The percentage of zoom needed to fit the document</returns>
    Public Shared Function CalcFitPageInWindowZoomFactor(richEditorControl As RichEditControl) As Single

        ' The result is a percent, on the same scale as the zoom trackbar. 100 pixels are
        ' taken off the control width before dividing, and only the first section's page width
        ' is considered.
        Dim newWidth As Integer = richEditorControl.Width - 100
        ' Units.DocumentsToPixelsF converts the page width from document units into pixels at
        ' the control's horizontal DPI, so both widths are in pixels.
        Dim oldWidth As Single = Units.DocumentsToPixelsF(richEditorControl.Document.Sections(0).Page.Width, richEditorControl.DpiX)
        ' Example: a 916-pixel control with an 816-pixel page gives 816 / 816 × 100 = 100; a
        ' 600-pixel control gives 500 / 816 × 100 ≈ 61.3, which CInt rounds to 61. The value
        ' is not clamped, so it can fall outside the trackbar's 27 to 200 range.
        Return CInt(CSng(newWidth / oldWidth * 100))

    End Function

#End Region

    Public Shared Sub MarkToolCompleted(toolID As Tools, db As DB)

        ' Stores "1" under the ToolCompleted key for the given tool; the trailing 1 is passed
        ' through as given. Completion is therefore an ordinary stored response, keyed by the
        ' same kind of tool-plus-key pair that ShowTutorialOnStartUp reads back through
        ' db.GetResponse.
        db.SaveResponse(toolID, toolCompleted, "1", 1)

    End Sub

    ''' <summary>
    ''' Shows a message to the user
    ''' </summary>
    ''' <param name="tool">The tool that is responsible for the message</param>
    ''' <param name="message">A string containng the message to be shown</param>
    ''' <param name="buttons">A Constant specifying which set of buttons to show the user, default is OK</param>
    ''' <param name="icon">A Constant specifying the icon to show the user, default is Asterisk</param>
    ''' <param name="defaultButton">The default button to show as highlighted, default is OK</param>
    ''' <returns>DialogResult type from the user</returns>
    ''' <remarks>The following contants are defines as Forms.MessageBox.XXXXXXXX because if the types are not precised then the MessageBox with parameters will not compile</remarks>
    Public Shared Function ShowMessage(tool As Tools, message As String, _
                                        Optional buttons As System.Windows.Forms.MessageBoxButtons = System.Windows.Forms.MessageBoxButtons.OK, _
                                        Optional icon As System.Windows.Forms.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.Asterisk, _
                                        Optional defaultbutton As System.Windows.Forms.MessageBoxDefaultButton = System.Windows.Forms.MessageBoxDefaultButton.Button1) As DialogResult

        ' The caption comes from GetToolName(tool), so tools without a name of their own show
        ' ApplicationName. Callers compare the returned DialogResult; ExportGridToExcelFile,
        ' for example, checks it for Yes.
        Return DevExpress.XtraEditors.XtraMessageBox.Show(message, GetToolName(tool), buttons, icon, defaultbutton)
    End Function

    ''' <summary>
    ''' Shows a message to the user in a form with a scrollable text area allowing for much longer messages.
    ''' </summary>
    ''' <param name="title">The text in the Titlebar of the form.</param>
    ''' <param name="caption">The caption of the form</param>
    ''' <param name="message">The message that will be displayed</param>
    ''' <param name="icon">The icon to display in the ScrollableTextMessageBox Form.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ShowScrollableTextMessageBox(title As String, caption As String, message As String, icon As FormScrollableTextMessageBox.Icons)
        ' The form is shown modally, and any error while creating or showing it is reported in
        ' a plain MessageBox rather than thrown. The function returns Nothing on every path.
        Try
            Using msg As New FormScrollableTextMessageBox(title, caption, message, icon)
                msg.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gets the name given the tool index constant
    ''' </summary>
    ''' <param name="tool"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetToolName(tool As Tools) As String

        ' Only the tools listed here get their own caption. None, BaselineAssessment,
        ' EHRReporting, PracticeTransformationEvaluation, SustainabilityAndEnhancement,
        ' Settings, Help, About and SharedNotToolSpecific all fall through to Case Else.
        Select Case tool

            Case Tools.PracticeReadiness
                Return "Practice Readiness Tool"

            Case Tools.ChangeManagementPrimer
                Return "Change Management Primer"

            Case Tools.PracticeProfile
                Return "Practice Profile Tool"

            Case Tools.ProviderIncentive
                Return "Provider Incentive Tool"

            Case Tools.GoalsAndObjectives
                ' GoalsAndObjectives is shown as "Practice Goal Setting Tool", a name that
                ' differs from the enum member.
                Return "Practice Goal Setting Tool"

            ' Planning
            Case Tools.VendorSelection
                Return "Vendor Selection"

            ' Implement
            Case Tools.ContinuousImprovement
                Return "Continuous Improvement Tool"

            Case Tools.ProjectManagementPlan
                Return "EHR Project Management and Implementation Plans"

            Case Tools.VendorManagement
                Return "Vendor Management"

            Case Tools.PracticeTransformationPlan
                Return "Practice Plans"

            Case Tools.ContinuousQualityImprovementPrimer
                Return "Continuous Quality Improvement Strategies Primer"

            Case Tools.WelcomeAndTutorial
                ' WelcomeAndTutorial is shown as "Getting Started".
                Return "Getting Started"

            Case Tools.PCHMAndACORoadmap
                Return "PCMH and ACO Roadmaps"

            Case Tools.IntroductionToAssessment
                Return "Introduction To Assessment"

            Case Tools.IntroductionToPlanning
                Return "Introduction To Planning"

            Case Tools.IntroductionToImplementation
                Return "Introduction To Implementation"

            ' These two enum members share one combined caption.
            Case Tools.IntroductionToEvaluation, Tools.IntroductionToContinuousQualityImprovement
                Return "Introduction To Evaluation and Continuous Quality Improvement"

            Case Else
                ' "common" here refers to this same Common class; Visual Basic names are not
                ' case-sensitive.
                Return common.ApplicationName
        End Select

    End Function

    ''' <summary>
    ''' Determines if a string is NULL, Nothing, empty or a DBNull object and returns an empty string.
    ''' Returns the empty string if it is e DBNull, NULL, Empty or Nothing,
    ''' Otherwise returns the string
    ''' </summary>
    ''' <param name="value">The value is returned from the database, e.g. DataAdapter.Item</param>
    ''' <returns>String</returns>
    Public Shared Function CNullToStr(value As Object) As String

        ' Only Nothing is handled specially. DBNull.Value.ToString returns an empty string, so
        ' database nulls also come back as "". Any other value uses its own ToString, so the
        ' number 5 becomes "5".
        If value Is Nothing Then Return ""
        Return value.ToString

    End Function

    ''' <summary>
    ''' Function used to determine if a variable is empty, NULL, or NOTHING.
    ''' </summary>
    ''' <param name="value">Any Value.</param>
    ''' <returns>TRUE if value is a DBNULL, NULL, Nothing, or Empty.String.</returns>
    ''' <remarks></remarks>
    Public Shared Function IsDBNullOrNothingOrEmpty(value As Object) As Boolean
        ' The checks run in order: DBNull, then Nothing, then an empty String. Only strings
        ' can count as empty, so a zero, an empty array or a one-space string " " all return
        ' False.
        If IsDbNull(value) Then
            Return True
        End If

        If IsNothing(value) Then
            Return True
        End If
        If TypeOf (value) Is String Then
            ' Option Strict is off, so this is a late-bound string comparison. Nothing never
            ' reaches it because of the check above.
            If value = "" Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function


    ''' <summary>
    ''' Every member is Shared, so an instance carries no state. This public constructor only
    ''' allows New Common to compile.
    ''' </summary>
    Public Sub New()

    End Sub

#Region ":: RichEditScrollbarWorkaround()"
    '-------------------------------------------------------------------------------------
    ' PURPOSE: This procedure scrolls too fast, and with certain document contents
    '          and views can scroll forever (or at least past your visual, so the user
    '          gets lost in the document.  This workaround changes the scroll bar to
    '          never appear if the scrollable document is shorter than the visual
    '          control.  We do not want to hide the setting
    '          (VerticalScrollBarVisibility) because other views with different
    '          documents may extend past the visible control.
    ' PARAMETERS: Reference to RichEditControl.
    ' RETURNS: Hides or displays VerticalScrollBarVisibility of RichEdit Control
    '-------------------------------------------------------------------------------------
#End Region
    Public Shared Sub RichEditScrollbarWorkaround(ByRef devRichEditControl As RichEditControl)

        ' VerticalScrollBar is a non-public property of the active view's control, so it is
        ' read through reflection by that exact name. If the lookup returns Nothing, the
        ' method exits and the scrollbar visibility option stays as it was.
        Dim DevXVScrollBarControl As DevExpress.XtraEditors.ScrollBarBase = Nothing  ' Set for VerticalScrollBarVisibility (VSVC)
        Dim DevXVScrollBarProperty As Reflection.PropertyInfo = devRichEditControl.ActiveView.Control.GetType().GetProperty("VerticalScrollBar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        If DevXVScrollBarProperty Is Nothing Then
            Exit Sub ' This should never trigger, but it avoids an error if it does.
        End If

        'Get the current value of the private VerticalScrollBar property of the control's active view
        DevXVScrollBarControl = DevXVScrollBarProperty.GetValue(devRichEditControl.ActiveView.Control, Nothing)

        ' Compares the scroll bar's Maximum with the control's Height. Example: a Maximum of
        ' 400 with a Height of 500 hides the bar, and a Maximum of 600 shows it. The option is
        ' set only once per call, so call again after loading a new document or resizing.
        If DevXVScrollBarControl.Maximum < devRichEditControl.Height Then
            devRichEditControl.Options.VerticalScrollbar.Visibility = RichEditScrollbarVisibility.Hidden

        Else
            devRichEditControl.Options.VerticalScrollbar.Visibility = RichEditScrollbarVisibility.Visible
        End If
    End Sub
#Region ":: DisplayDaysBetweenStartDateEndDate()"
    '-------------------------------------------------------------------------------------
    ' PURPOSE: The purpose of this function is to calculate and display the days
    '          between Start and End Date.
    ' PARAMETERS: dateStartControl, dateEndControl - the date editors;
    '             labelControl - the label that shows the difference;
    '             labelPrefix - the text placed in front of the number of days.
    ' RETURNS: Nothing - Updates the label with the Day(s) Difference
    '-------------------------------------------------------------------------------------

    Public Shared Sub DisplayDateDuration(dateStartControl As DevExpress.XtraEditors.DateEdit, dateEndControl As DevExpress.XtraEditors.DateEdit, ByRef labelControl As DevExpress.XtraEditors.LabelControl, labelPrefix As String)

        ' Both editors must hold values that IsDate accepts. And, unlike AndAlso, evaluates
        ' both tests every time.
        If IsDate(dateStartControl.EditValue) And IsDate(dateEndControl.EditValue) Then
            ' DateDiff by day counts calendar-day boundaries and ignores times of day, so 1
            ' Mar 23:00 to 2 Mar 01:00 gives 1. An end date before the start date gives a
            ' negative number.
            Dim difference As Integer = DateDiff(DateInterval.Day, CDate(dateStartControl.EditValue), CDate(dateEndControl.EditValue))
            ' Example: with the prefix "Duration: ", 1 Mar to 15 Mar gives "Duration: 14
            ' days". Only exactly 1 uses the singular, so 0 and -1 read "0 days" and "-1
            ' days". No space is added after the prefix, so the prefix must include one.
            labelControl.Text = labelPrefix + difference.ToString & IIf(difference = 1, " day", " days")
            labelControl.Visible = True
        Else
            ' If either date is missing or invalid, the label is cleared and hidden so it
            ' never shows a stale difference.
            labelControl.Text = ""
            labelControl.Visible = False
        End If

    End Sub
#End Region

    '--------------------------------------------------------------------------------
    ' PURPOSE: OpenWebPage opens a web page with the sent URL.
    ' PARAMETERS: ByVal URL As String - passes the target URL.
    ' RETURNS: No Return Value
    '--------------------------------------------------------------------------------
    Public Shared Sub OpenWebPage(ByVal URL As String)
        Try
            ' The active form shows a wait cursor while the process starts. A ProcessStartInfo
            ' built from the URL alone uses shell execute on .NET Framework, so the URL opens
            ' in its default handler. Any failure is shown in a plain MessageBox.
            Form.ActiveForm.Cursor = Cursors.WaitCursor
            Dim MyProcess As New ProcessStartInfo(URL)
            Process.Start(MyProcess)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Finally restores the default cursor even when Process.Start throws.
            Form.ActiveForm.Cursor = Cursors.Default
        End Try
    End Sub


    '--------------------------------------------------------------------------------
    ' PURPOSE: ConfigureSuperToolTip configures tooltip text
    ' PARAMETERS:
    '         ByRef tooltipController As ToolTipController - passes the applicable tooltip controller as reference
    '         ByRef tooltipControllerShowEventArgs As ToolTipControllerShowEventArgs - passes the event args that receive the tooltip
    '         title As String - passes the text we want to display in a title
    '         content As String - passes the text we want to display in content
    '         footer As String - passes the text we want to display in footer
    '         image As Image - passes the image we may want to display in content
    ' RETURNS: No Return Value
    '--------------------------------------------------------------------------------
    Public Shared Sub ConfigureSuperToolTip(ByRef tooltipController As ToolTipController, ByRef tooltipControllerShowEventArgs As ToolTipControllerShowEventArgs, title As String, content As String, Optional footer As String = Nothing, Optional image As Image = Nothing)
        'create a SuperToolTip instance
        Dim superTooltip As New SuperToolTip()
        ' A new SuperToolTip is built on every call and placed in the event args' SuperTip. It
        ' takes effect only when this is called while the controller is preparing a tooltip
        ' that receives those same args.
        Dim toolTipTitleItem As New ToolTipTitleItem()
        Dim toolTipItem As New ToolTipItem()
        Dim toolTipSeparatorItem As New ToolTipSeparatorItem()
        ' This second title item serves as the footer and is added only when a footer is
        ' given.
        Dim toolTipTitleItem1 As New ToolTipTitleItem()

        ' The current hint is hidden before the new tooltip is assembled, so the previous one
        ' does not stay on screen while this one is built.
        tooltipController.HideHint()


        'configure items 
        toolTipTitleItem.Text = title

        toolTipItem.Text = content
        ' The optional image is attached to the content item, not to the title.
        If image IsNot Nothing Then
            toolTipItem.Image = image
        End If


        ' The footer gets its own smaller regular font here. An empty or Nothing footer skips
        ' both this styling and the separator added below, leaving just the title and the
        ' content.
        If footer IsNot Nothing AndAlso footer <> "" Then
            toolTipTitleItem1.Text = footer
            toolTipTitleItem1.Appearance.Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Pixel)
        End If

        'add items to the SuperToolTip object container
        superTooltip.Items.Add(toolTipTitleItem)
        superTooltip.Items.Add(toolTipItem)
        ' The separator and footer are added together under the same test as above, so a
        ' separator never appears without a footer beneath it.
        If footer IsNot Nothing AndAlso footer <> "" Then
            superTooltip.Items.Add(toolTipSeparatorItem)
            superTooltip.Items.Add(toolTipTitleItem1)
        End If


        'assign the SuperToolTip object in EventArgs parameter
        tooltipControllerShowEventArgs.SuperTip = superTooltip
        ' These settings apply to the whole controller and are reapplied on every call. They
        ' stay in effect for every tooltip that controller shows later, not just this one. The
        ' fonts are sized in pixels: a 10-pixel bold title and a 9-pixel body.
        tooltipController.ShowShadow = False
        tooltipController.AppearanceTitle.Font = New Font("Segoe UI", 10, FontStyle.Bold, GraphicsUnit.Pixel)
        tooltipController.Appearance.Font = New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Pixel)
        tooltipController.ToolTipType = ToolTipType.SuperTip
        ' AutoPopDelay is in milliseconds, so 10000 keeps the tooltip up for 10 seconds unless
        ' a click closes it first.
        tooltipController.AutoPopDelay = 10000
        tooltipController.CloseOnClick = DefaultBoolean.True
    End Sub

    Public Shared Function FormatExceptionText(ex As Exception) As String

        ' Builds the text that ShowExceptionMessage shows: a support line, a blank line, then
        ' the message, TargetSite and stack trace, each on its own line.
        Dim str As String = "Please contact technical support with the information below for help." & vbCrLf & vbCrLf
        str = str & "Error: " & ex.Message & vbCrLf
        ' TargetSite.ToString gives the signature of the method that threw, which points the
        ' reader at the failing member.
        str = str & "Location: " & ex.TargetSite.ToString & vbCrLf
        str = str & "Stack: " & ex.StackTrace.ToString & vbCrLf
        Return str
    End Function

    Public Shared Sub ShowExceptionMessage(ex As Exception)

        ' Close Wait Screen
        ShowLoadingMessage(False)

        ' The dialog shows a fixed title and apology, with FormatExceptionText's details in
        ' the scrollable area. The wait form is closed just before so it cannot cover the
        ' dialog.
        Dim msg As New FormScrollableTextMessageBox("Practice Transformation Toolkit Error",
                                                    "We apologize but an error has occurred.",
                                                    FormatExceptionText(ex), FormScrollableTextMessageBox.Icons.ErrorIcon)

        System.Media.SystemSounds.Beep.Play()
        ' After the modal dialog closes, the End statement that follows stops the whole
        ' application, so code after a call to this method never runs.
        msg.ShowDialog()
        End

    End Sub

    Public Shared Sub CreateUserDocumentsFolderIfItDoesntExist()

        ' UserDocumentsFolder is evaluated again on each call. CreateDirectory also creates
        ' any missing parent folders, and the Exists test only skips that call when the folder
        ' is already there.
        If Not Directory.Exists(UserDocumentsFolder()) Then
            Directory.CreateDirectory(UserDocumentsFolder())
        End If

    End Sub

    ''' <summary>
    ''' Exports the specified Excel Spreadsheet to the users documents folder.
    ''' </summary>
    ''' <param name="DocumentFileName">The filename of the spreadsheet to export</param>
    ''' <remarks></remarks>
    Public Shared Sub ExportSpreadsheet(DocumentFileName As String)

        ' The template is loaded from the application's Documents folder into an off-screen
        ' SpreadsheetControl, and the user chooses where to save a copy, starting in the user
        ' documents folder. The template file itself is never written.
        Try
            ShowLoadingMessage(True)

            CreateUserDocumentsFolderIfItDoesntExist()

            Dim spreadsheetControl As New DevExpress.XtraSpreadsheet.SpreadsheetControl
            Dim fileName As String = Path.Combine(GetApplicationDocumentsFolderLocation, DocumentFileName)

            ' The one-argument LoadDocument works out the format from the file's extension. If
            ' the file cannot be loaded, the exception reaches the Catch below.
            spreadsheetControl.LoadDocument(fileName)

            Dim fileDialog As New SaveFileDialog
            fileDialog.InitialDirectory = Common.UserDocumentsFolder

            ' The wait form is closed before the save dialog opens, so it cannot sit over the
            ' dialog.
            ShowLoadingMessage(False)

            fileDialog.Filter = "Excel files (*.xls)|*.xls"

            ' Only OK writes a file; Cancel leaves nothing behind.
            If fileDialog.ShowDialog = DialogResult.OK Then

                spreadsheetControl.SaveDocument(fileDialog.FileName)

            End If
            fileDialog.Dispose()
            spreadsheetControl.Dispose()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#Region ":: ExportDocument()"
    '--------------------------------------------------------------------------------
    ' PURPOSE: ExportDocument exports the requested document to a location the user
    ' selects, starting in the user's documents folder.
    ' PARAMETERS:
    '          DocumentFileName As String - passes the name of the file with extension
    '          DocumentFormat As DevExpress.XtraRichEdit.DocumentFormat - passes the
    '          document format such as RTF, DOCX, HTML().
    ' RETURNS: No Return Value
    '--------------------------------------------------------------------------------
#End Region
    Public Shared Sub ExportDocument(DocumentFileName As String,
                                     DocumentFormat As DevExpress.XtraRichEdit.DocumentFormat)

        ' This follows the same pattern as ExportSpreadsheet, but for rich-text documents. The
        ' template is loaded with the one-argument LoadDocument, so the DocumentFormat passed
        ' in affects only the saved copy.
        ShowLoadingMessage(True)

        CreateUserDocumentsFolderIfItDoesntExist()

        'Set Up the Exporting RichEdit Control
        Dim richEditControl As New Common.ExportDocumentRichEditControl
        ' The template is resolved against the application's Documents folder, while the save
        ' dialog later starts in the user documents folder under the same file name.
        Dim fileName As String = Path.Combine(GetApplicationDocumentsFolderLocation, DocumentFileName)

        'Load Document
        richEditControl.LoadDocument(fileName)
        ' The wait form is closed before SaveDocumentToUserFolder opens its dialog. That
        ' method disposes the dialog itself; the off-screen editor created here is not shown.
        ShowLoadingMessage(False)

        'Export the document
        richEditControl.SaveDocumentToUserFolder(DocumentFileName, DocumentFormat)
        richEditControl.Dispose()

    End Sub

    ''' <summary>
    ''' Export the users Toolkit data that is contained in a grid to the Users's Documents folder
    ''' </summary>
    ''' <param name="grid">Grid in question that holds the data</param>
    ''' <param name="exportFileName">Main filename to be exported</param>
    ''' <remarks></remarks>
    Public Shared Sub ExportGridToExcelFile(grid As DevExpress.XtraGrid.GridControl, exportFileName As String)

        ' The file dialog lives for the whole method. Both the export and the optional opening
        ' of the file are wrapped so that errors become messages instead of exceptions for the
        ' caller.
        Dim success As Boolean = False
        Dim filedialog As New SaveFileDialog

        Try
            CreateUserDocumentsFolderIfItDoesntExist()

            ' The dialog starts in the user documents folder with the suggested name.
            ' AddExtension with DefaultExt appends ".xls" when the typed name has none, so
            ' "Report" becomes "Report.xls". RestoreDirectory puts back the process's current
            ' directory after the dialog closes.
            filedialog.AddExtension = True
            filedialog.CheckFileExists = False
            filedialog.InitialDirectory = UserDocumentsFolder()
            filedialog.DefaultExt = ".xls"
            filedialog.FileName = exportFileName
            filedialog.Title = "Export this table to Microsoft Excel"
            filedialog.Filter = "Excel files|*.xls"
            filedialog.RestoreDirectory = True

            If filedialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' ExportToXls writes the grid's contents to the chosen path. A failure here
                ' goes to the outer Catch and is reported as "could not be created".
                grid.ExportToXls(filedialog.FileName)
                success = True

                Try
                    ' success is always True at this point. The question box uses the
                    ' ContinuousImprovement caption, and only a Yes answer goes on to open the
                    ' file.
                    If success AndAlso ShowMessage(Tools.ContinuousImprovement, "Export file created. Would you like to open it now in Excel?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Dim myProcess As New ProcessStartInfo()

                        ' The process is started by the executable name alone. The file path
                        ' is wrapped in quotes so a path with spaces, such as C:\My
                        ' Files\a.xls, arrives as one argument. A failure to start is caught
                        ' separately, so the export stands and only the open is reported.
                        myProcess.FileName = "EXCEL.EXE"
                        myProcess.Arguments = """" & filedialog.FileName & """"
                        Process.Start(myProcess)

                    End If

                Catch ex As Exception
                    ShowMessage(Tools.SharedNotToolSpecific, "The file could not be opened in Excel. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Try

            End If

        Catch ex As Exception
            ' Errors from creating the folder or exporting are shown to the user and are not
            ' rethrown.
            ShowMessage(Tools.SharedNotToolSpecific, "The export file could not be created. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
        filedialog.Dispose()

    End Sub

    Public Shared Sub ExportGridToExcelFile(grid As DevExpress.XtraPivotGrid.PivotGridControl, exportFileName As String)

        ' This is the pivot-grid version, with identical steps. Its captions are the other way
        ' round: the open question uses SharedNotToolSpecific and the export failure uses
        ' ContinuousImprovement.
        Dim success As Boolean = False
        Dim filedialog As New SaveFileDialog

        Try
            CreateUserDocumentsFolderIfItDoesntExist()

            filedialog.AddExtension = True
            filedialog.CheckFileExists = False
            filedialog.InitialDirectory = UserDocumentsFolder()
            filedialog.DefaultExt = ".xls"
            filedialog.FileName = exportFileName
            filedialog.Title = "Export this table to Microsoft Excel"
            filedialog.Filter = "Excel files|*.xls"
            filedialog.RestoreDirectory = True

            If filedialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                ' A PivotGridControl writes its own layout through its ExportToXls,
                ' independently of the GridControl overload.
                grid.ExportToXls(filedialog.FileName)
                success = True

                Try
                    If success AndAlso ShowMessage(Tools.SharedNotToolSpecific, "Export file created. Would you like to open it now in Excel?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Dim myProcess As New ProcessStartInfo()

                        myProcess.FileName = "EXCEL.EXE"
                        myProcess.Arguments = """" & filedialog.FileName & """"
                        Process.Start(myProcess)

                    End If

                Catch ex As Exception
                    ShowMessage(Tools.SharedNotToolSpecific, "The file could not be opened in Excel. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Try

            End If

        Catch ex As Exception
            ShowMessage(Tools.ContinuousImprovement, "The export file could not be created. The error was: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
        filedialog.Dispose()

    End Sub
#Region ":: PrintGrid()"
    '--------------------------------------------------------------------------------
    ' PURPOSE: PrintGrid prints the grid.
    ' PARAMETERS:
    '          Grid As DevExpress.XtraGrid.GridControl - passes the grid to be printed.
    '          DB As DB - passes the database.
    '          ReportTitle As String - passes the name of the report.
    '          PortraitOrientation As Boolean - passes the page orientation true=Portrait.
    ' RETURNS: No Return Value

    Public Shared Sub PrintGrid(Grid As DevExpress.XtraGrid.GridControl, db As DB,
                                 Optional ReportTitle As String = "", Optional PortraitOrientation As Boolean = False)

        ' Builds a print preview for the grid with a page header made from the practice name
        ' and the report title. The preview opens as a modal ribbon dialog.
        ShowLoadingMessage(True)

        Dim printingSystem As New PrintingSystem()
        Dim PrintableComponentLink1 As New PrintableComponentLink()
        ' TryCast returns the link's own header/footer object, so the edits below change it in
        ' place. Assigning it back to PageHeaderFooter later stores the same object.
        Dim headerFooter As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)

        ' The practice name comes from the database: first CurrentPractice(db) supplies the
        ' ID, then db.GetPracticeName looks up the name.
        Dim practice As New CurrentPractice(db)
        Dim PracticeName As String = db.GetPracticeName(practice.ID)
        ' The bracketed text is an XtraPrinting placeholder that is filled in with the page
        ' number and page count when the page is drawn. "[Date Printed]" below works the same
        ' way.
        Dim PageHeader As String = "Pages: [Page # of Pages #]"
        ' Example: practice "Practice A" with the title "Timeline" prints "Practice A" on one
        ' line and "Timeline" on the next.
        Dim AllReportTitle As String = PracticeName & vbCrLf & ReportTitle

        Dim PageFooter As String = "Date: [Date Printed]"

        printingSystem.Links.AddRange(New Object() {PrintableComponentLink1})
        PrintableComponentLink1.Component = Grid

        'Header Text

        headerFooter.Header.Content.Clear()
        ' All three strings, including the one named PageFooter, go into the header. They fill
        ' its left, centre and right areas, so the page count sits left, the title centre and
        ' the date right.
        headerFooter.Header.Content.AddRange(New String() {PageHeader, AllReportTitle, PageFooter})
        ' Centre alignment keeps the single-line left and right texts vertically level with
        ' the two-line title.
        headerFooter.Header.LineAlignment = BrickAlignment.Center

        PrintableComponentLink1.PageHeaderFooter = headerFooter

        ' Turns off the page-margin lines in the preview control of this link's printing
        ' system.
        PrintableComponentLink1.PrintingSystem.PreviewFormEx.PrintControl.ShowPageMargins = False
        ' Create the grid's document
        PrintableComponentLink1.CreateDocument()

        ' PortraitOrientation defaults to False, so the page is landscape unless the caller
        ' asks for portrait.
        If PortraitOrientation Then
            printingSystem.PageSettings.Landscape = False
        Else
            printingSystem.PageSettings.Landscape = True
        End If

        ' With AutoFitToPagesWidth set to 1, the document is scaled so every column fits on
        ' one page wide.
        printingSystem.Document.AutoFitToPagesWidth = 1

        ' The wait form is closed before the modal preview opens, so it cannot sit over the
        ' preview.
        ShowLoadingMessage(False)

        ' Show the report's preview.
        PrintableComponentLink1.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)

    End Sub
    Public Shared Sub PrintGrid(pivotGridControl As DevExpress.XtraPivotGrid.PivotGridControl, db As DB,
                         Optional ReportTitle As String = "", Optional PortraitOrientation As Boolean = False)

        ShowLoadingMessage(True)

        ' This matches the GridControl overload step for step; only the component is a pivot
        ' grid.
        Dim printingSystem As New PrintingSystem()
        Dim PrintableComponentLink1 As New PrintableComponentLink()
        Dim headerFooter As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)

        Dim practice As New CurrentPractice(db)
        Dim PracticeName As String = db.GetPracticeName(practice.ID)
        Dim PageHeader As String = "Pages: [Page # of Pages #]"
        Dim AllReportTitle As String = PracticeName & vbCrLf & ReportTitle

        Dim PageFooter As String = "Date: [Date Printed]"

        printingSystem.Links.AddRange(New Object() {PrintableComponentLink1})
        PrintableComponentLink1.Component = pivotGridControl

        'Header Text

        headerFooter.Header.Content.Clear()
        headerFooter.Header.Content.AddRange(New String() {PageHeader, AllReportTitle, PageFooter})
        headerFooter.Header.LineAlignment = BrickAlignment.Center

        PrintableComponentLink1.PageHeaderFooter = headerFooter

        PrintableComponentLink1.PrintingSystem.PreviewFormEx.PrintControl.ShowPageMargins = False
        ' Create the grid's document
        PrintableComponentLink1.CreateDocument()

        If PortraitOrientation Then
            printingSystem.PageSettings.Landscape = False
        Else
            printingSystem.PageSettings.Landscape = True
        End If

        printingSystem.Document.AutoFitToPagesWidth = 1

        ShowLoadingMessage(False)

        ' Show the report's preview.
        PrintableComponentLink1.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)

    End Sub

    ''' <summary>
    ''' Prints a preview of a users Toolkit data that is contained in a Spreadsheet Control
    ''' </summary>
    ''' <param name="spreadsheetControl">Spreadsheet to be printed</param>
    ''' <param name="db">Users DB instance</param>
    ''' <param name="ReportTitle">Title of spreadsheet</param>
    ''' <param name="PortraitOrientation">TRUE if Portrait oriented</param>
    ''' <remarks></remarks>
    Public Shared Sub PrintPreviewSpreadsheet(spreadsheetControl As SpreadsheetControl, db As DB,
                                        Optional ReportTitle As String = "", Optional PortraitOrientation As Boolean = False)

        ' The print settings below are written to the caller's live SpreadsheetControl, so
        ' they remain on its active worksheet after the preview closes.
        ShowLoadingMessage(True)

        Dim printingSystem As New PrintingSystem()
        Dim printableComponentLink As New PrintableComponentLink()
        Dim headerFooter As PageHeaderFooter = TryCast(printableComponentLink.PageHeaderFooter, PageHeaderFooter)

        Dim practice As New CurrentPractice(db)
        Dim PracticeName As String = db.GetPracticeName(practice.ID)

        Dim PageHeader As String = "Pages: [Page # of Pages #]"
        Dim AllReportTitle As String = PracticeName & vbCrLf & ReportTitle

        Dim PageFooter As String = "Date: [Date Printed]"

        'Configure the page layout of the active worksheet

        spreadsheetControl.ActiveWorksheet.PrintOptions.CenterHorizontally = True
        spreadsheetControl.ActiveWorksheet.PrintOptions.CenterVertically = False
        ' The orientation is set on the active worksheet's view, which is the setting the
        ' printed worksheet follows.
        spreadsheetControl.ActiveWorksheet.ActiveView.Orientation = If(PortraitOrientation, DevExpress.Spreadsheet.PageOrientation.Portrait, DevExpress.Spreadsheet.PageOrientation.Landscape)

        'Turn off the scaling and depend on the fit to page settings to try to favor expanded horizontal view. This will help maintain functionality.
        spreadsheetControl.ActiveWorksheet.PrintOptions.Scale = 100
        spreadsheetControl.ActiveWorksheet.PrintOptions.FitToHeight = 0
        spreadsheetControl.ActiveWorksheet.PrintOptions.FitToWidth = -1

        printingSystem.Links.AddRange(New Object() {printableComponentLink})
        ' The whole SpreadsheetControl is the link's component, so what is printed is its
        ' active worksheet as configured above.
        printableComponentLink.Component = spreadsheetControl

        ' Create the grid's document
        printableComponentLink.PrintingSystem.PreviewFormEx.PrintControl.ShowPageMargins = False
        printableComponentLink.CreateDocument()

        'Header Text

        headerFooter.Header.Content.Clear()
        ' These are the same three header parts as in PrintGrid: page count, the
        ' practice-and-title block, and the print date.
        headerFooter.Header.Content.AddRange(New String() {PageHeader, AllReportTitle, PageFooter})

        headerFooter.Header.LineAlignment = BrickAlignment.Center
        printableComponentLink.PageHeaderFooter = headerFooter

        'Fit the document to the page width.
        printingSystem.Document.AutoFitToPagesWidth = 1

        ShowLoadingMessage(False)

        ' Show the report's preview.
        printableComponentLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)

    End Sub
#End Region

    Public Shared Sub PrintPreviewDocument(DocumentFileName As String,
                                     DocumentType As DevExpress.XtraRichEdit.DocumentFormat)

        ' The document is loaded from the application's Documents folder into an off-screen
        ' editor with the DocumentType given, then previewed without any header.
        ShowLoadingMessage(True)

        Dim printingSystem1 As New PrintingSystem()
        Dim printableComponentLink1 As New PrintableComponentLink()
        Dim richEditControl1 As New RichEditControl()
        Dim docPath As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation, DocumentFileName)

        ' The format is passed explicitly here, unlike ExportDocument, so the extension does
        ' not decide how the file is read.
        richEditControl1.LoadDocument(docPath, DocumentType)

        printingSystem1.Links.AddRange(New Object() {printableComponentLink1})
        printableComponentLink1.Component = richEditControl1

        ' Page-margin lines are hidden in the preview, the same as in the grid and spreadsheet
        ' previews.
        printableComponentLink1.PrintingSystem.PreviewFormEx.PrintControl.ShowPageMargins = False
        ShowLoadingMessage(False)

        ' Show the generated document's preview.
        printableComponentLink1.ShowPreviewDialog()
        richEditControl1.Dispose()

    End Sub

    Public Shared Sub PrintChart(chart As DevExpress.XtraCharts.ChartControl, ReportTitle As String, db As DB, MyForm As System.Windows.Forms.Form)

        ' Uses the same header scheme as PrintGrid but sets no orientation or fit-to-width, so
        ' the chart prints with default page settings.
        Dim printingSystem As New PrintingSystem()
        Dim PrintableComponentLink1 As New PrintableComponentLink()
        Dim headerFooter As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)

        Dim practice As New CurrentPractice(db)
        Dim PracticeName As String = db.GetPracticeName(practice.ID)

        Dim PageHeader As String = "Pages: [Page # of Pages #]"
        Dim AllReportTitle As String = PracticeName & vbCrLf & ReportTitle

        Dim PageFooter As String = "Date: [Date Printed]"

        printingSystem.Links.AddRange(New Object() {PrintableComponentLink1})
        PrintableComponentLink1.Component = chart

        'Header Text

        headerFooter.Header.Content.Clear()
        headerFooter.Header.Content.AddRange(New String() {PageHeader, AllReportTitle, PageFooter})
        headerFooter.Header.LineAlignment = BrickAlignment.Center

        PrintableComponentLink1.PageHeaderFooter = headerFooter

        ' Create the chart's document
        ShowLoadingMessage(True)
        PrintableComponentLink1.CreateDocument()
        ShowLoadingMessage(False)

        ' Show the chart's preview.
        PrintableComponentLink1.ShowPreviewDialog()

    End Sub

    Public Shared Sub PrintGrid(grid As DevExpress.XtraGrid.GridControl, ReportTitle As String, db As DB, MyForm As System.Windows.Forms.Form)

        ' This overload takes ReportTitle as a required second argument and sets no
        ' orientation, margin or fit options. Only the argument order tells it apart from the
        ' first GridControl PrintGrid.
        Dim printingSystem As New PrintingSystem()
        Dim PrintableComponentLink1 As New PrintableComponentLink()
        Dim headerFooter As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)

        Dim practice As New CurrentPractice(db)
        Dim PracticeName As String = db.GetPracticeName(practice.ID)

        Dim PageHeader As String = "Pages: [Page # of Pages #]"
        Dim AllReportTitle As String = PracticeName & vbCrLf & ReportTitle

        Dim PageFooter As String = "Date: [Date Printed]"

        printingSystem.Links.AddRange(New Object() {PrintableComponentLink1})
        PrintableComponentLink1.Component = grid

        'Header Text

        headerFooter.Header.Content.Clear()
        headerFooter.Header.Content.AddRange(New String() {PageHeader, AllReportTitle, PageFooter})
        headerFooter.Header.LineAlignment = BrickAlignment.Center

        PrintableComponentLink1.PageHeaderFooter = headerFooter

        ' Create the grid's document.
        ShowLoadingMessage(True)
        PrintableComponentLink1.CreateDocument()
        ShowLoadingMessage(False)

        ' Show the report's preview.
        PrintableComponentLink1.ShowPreviewDialog()

    End Sub

#Region ":: PrintRichEditControl()"
    '-------------------------------------------------------------------------------------
    ' PURPOSE: The purpose of this function is to display a RichEditControl document
    '          (the document currently loaded into a RichEditControl) in Print Preview.
    ' PARAMETERS: 
    '     Parameter 1: RichEditControl whose document is previewed.
    ' RETURNS: None - Except the Preview Page.
    '-------------------------------------------------------------------------------------
#End Region
    Public Shared Sub PrintRichEditControl(richEditControl As RichEditControl)

        ' Previews the caller's live editor with whatever document it holds. There is no
        ' header and no practice lookup, so no database is needed.
        Dim printingSystem As New PrintingSystem()
        Dim PrintableComponentLink1 As New PrintableComponentLink()
        printingSystem.Links.AddRange(New Object() {PrintableComponentLink1})
        PrintableComponentLink1.Component = richEditControl
        ShowLoadingMessage(True)
        PrintableComponentLink1.CreateDocument()
        ShowLoadingMessage(False)
        PrintableComponentLink1.ShowPreviewDialog()

    End Sub

    Public Shared Function ShowTutorialOnStartUp(db As DB)

        'Checks if user wants to see the tutorial Welcome text on every toolkit start up
        'if the answer is missing, "" or the user selected true "1" then it will be shown at start up,
        'if it is not "1" then don't show it at start up
        Dim ans As String = db.GetResponse(Tools.WelcomeAndTutorial, "ShowTutorialAtStartUp", 1)
        ' Example: a missing answer ("") or "1" returns True, and "0" or any other text
        ' returns False. The function has no declared return type, so the Boolean is returned
        ' as an Object.
        If ans = "" Or ans = "1" Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Function IsDesignMode() As Boolean
        ' Static locals keep their values between calls, so the process is checked once per
        ' run and the cached answer is reused afterwards.
        Static result As Boolean
        Static resolved As Boolean
        If Not resolved Then
            Dim currentProcess As Process = Process.GetCurrentProcess
            ' The result is True only when the current process is named exactly "devenv".
            result = currentProcess.ProcessName = "devenv"
            ' The Process object is disposed once its name has been read. The cached result
            ' stays valid because the process never changes.
            currentProcess.Dispose()
            resolved = True
        End If
        Return result
    End Function


    Public Shared Sub SetDataFieldColors(myField As Object)

        ' Only TextEdit and its subclasses are recoloured; any other object is left unchanged.
        ' Enabled decides between the normal and the disabled colour pairs.
        If TypeOf myField Is DevExpress.XtraEditors.TextEdit Then
            ' Assigning back to an Object parameter does not change its declared type. The
            ' property accesses below are late-bound and work because the object really is a
            ' TextEdit.
            myField = CType(myField, DevExpress.XtraEditors.TextEdit)
            If myField.Enabled Then
                myField.Properties.Appearance.BorderColor = Common.FieldBorderColor
                myField.Properties.Appearance.BackColor = Common.FieldBackgroundColor
            Else
                myField.Properties.Appearance.BorderColor = Common.DisabledFieldBorderColor
                myField.Properties.Appearance.BackColor = Common.DisabledFieldBackgroundColor
            End If
        End If

    End Sub

    ''' <summary>
    ''' Converts an RTF string to plain text.
    ''' </summary>
    ''' <param name="RTF">An RTF String with the source text.</param>
    ''' <returns>A String with the plain text of the RTF source.</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertRTFToText(RTF As String) As String

        ' A WinForms RichTextBox parses the RTF, and its Text returns the plain characters
        ' without formatting. Text that is not valid RTF throws an ArgumentException when
        ' assigned to Rtf.
        Using rtb As New RichTextBox
            rtb.Rtf = RTF
            Return rtb.Text
        End Using

    End Function

    ''' <summary>
    ''' Gets the format and string for the message which is displayed to the user as a confirmation when launching a new tool.
    ''' </summary>
    ''' <param name="includeTheInFrontOfDestinationToolName">True if the word "The" should appear in front of the destination tool name.  Will default to True.</param>
    ''' <returns>The text for the message (with the destination tool missing).</returns>
    ''' <remarks></remarks>
    Public Shared Function GetLaunchToolConfirmationDialogText(Optional ByVal includeTheInFrontOfDestinationToolName As Boolean = True) As String

        ' Meant for String.Format with {0} as the closing tool and {1} as the destination.
        ' Example: "Practice Readiness Tool" and "Vendor Selection" give "The Practice
        ' Readiness Tool will now close and you will be taken to", a line break, then "the
        ' Vendor Selection." False removes only the "the" before {1}.
        If includeTheInFrontOfDestinationToolName Then
            Return "The {0} will now close and you will be taken to" & vbCrLf & "the {1}."
        Else
            Return "The {0} will now close and you will be taken to" & vbCrLf & "{1}."
        End If

    End Function

    ''' <summary>
    ''' Determines if a tool is ready for users to work with.  If the function returns False then the tool should be displayed as greyed out/disabled and the user should not be able to start the tool.
    ''' </summary>
    ''' <param name="Tool">A Common.Tools value representing the current tool page.</param>
    ''' <returns>True if the tool is ready for beta use, False if the tool is disabled.</returns>
    ''' <remarks></remarks>
    Public Shared Function ToolEnabled(Tool As Tools) As Boolean

        ' Each enabled tool needs its own Case. None, BaselineAssessment, EHRReporting,
        ' PracticeTransformationEvaluation, SustainabilityAndEnhancement, WelcomeAndTutorial,
        ' Settings, Help, About and SharedNotToolSpecific all reach Case Else and return
        ' False.
        Select Case Tool
            Case Common.Tools.IntroductionToAssessment
                Return True
            Case Common.Tools.PracticeReadiness
                Return True
            Case Common.Tools.ChangeManagementPrimer
                Return True
            Case Common.Tools.ProviderIncentive
                Return True
            Case Common.Tools.PracticeProfile
                Return True
            Case Common.Tools.GoalsAndObjectives
                Return True
            Case Common.Tools.IntroductionToPlanning
                Return True
            Case Common.Tools.PracticeTransformationPlan
                Return True
            Case Common.Tools.VendorSelection
                Return True
            Case Common.Tools.IntroductionToImplementation
                Return True
            Case Common.Tools.ProjectManagementPlan
                Return True
            Case Common.Tools.VendorManagement
                Return True
            Case Common.Tools.IntroductionToEvaluation, Common.Tools.IntroductionToContinuousQualityImprovement
                Return True
            Case Common.Tools.ContinuousImprovement
                Return True
            Case Common.Tools.ContinuousQualityImprovementPrimer
                Return True
            Case Common.Tools.PCHMAndACORoadmap
                Return True
            Case Else
                Return False
        End Select

    End Function

    Public Shared Sub LoadReadOnlyDocument(richEditControl As RichEditControl, sourceDocumentFQP As String, DocumentFormat As DevExpress.XtraRichEdit.DocumentFormat)

        Try

            ' The editor is hidden and BeginUpdate is called so the view switch, ruler changes
            ' and load are drawn once at EndUpdate. PrintLayout is the view whose zoom
            ' SetRichEditZoomDocumentViewer and AutoZoomDocument change.
            ShowLoadingMessage(True)
            richEditControl.Visible = False
            richEditControl.BeginUpdate()
            richEditControl.ReadOnly = True
            richEditControl.ActiveViewType = RichEditViewType.PrintLayout
            richEditControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
            richEditControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
            ' sourceDocumentFQP is used as given, so it must be a full path. The format is
            ' passed explicitly rather than taken from the extension.
            richEditControl.LoadDocument(sourceDocumentFQP, DocumentFormat)
            ' EndUpdate must pair with BeginUpdate above before the control is shown again, or
            ' the loaded content is not drawn.
            richEditControl.EndUpdate()
            richEditControl.Visible = True
            ShowLoadingMessage(False)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub


#Region ":: AutoZoomDocument()"
    '--------------------------------------------------------------------------------
    ' PURPOSE: AutoZoomDocument resizes the document shown in the RichEditControl to
    ' fit the width of the visible page.
    ' PARAMETERS:
    '          sender As Object - the RichEditControl on which the document is loaded.
    '          e As EventArgs - the event arguments.
    ' RETURNS: No Return value.
    ' NOTES: Ignores long documents spanning multiple pages.
    '--------------------------------------------------------------------------------
#End Region
    Public Shared Sub AutoZoomDocument(sender As Object, e As EventArgs)

        ' The method has an event-handler signature so it can be attached directly to an
        ' event. sender must be a RichEditControl, or DirectCast throws an
        ' InvalidCastException.
        Dim richEditControl As RichEditControl = DirectCast(sender, RichEditControl)

        Dim newWidth As Integer = richEditControl.Width - 100
        Dim oldWidth As Single = Units.DocumentsToPixelsF(richEditControl.Document.Sections(0).Page.Width, richEditControl.DpiX)

        ' Example: a 916-pixel control with an 816-pixel page gives 816 / 816 - 0.04 = 0.96.
        ' Unlike CalcFitPageInWindowZoomFactor, this writes a factor rather than a percent,
        ' takes off 0.04 on top of the 100-pixel allowance, and uses only the first section's
        ' page.
        richEditControl.Views.PrintLayoutView.ZoomFactor = newWidth / oldWidth - 0.04F

    End Sub

    ''' <summary>
    ''' Given a template document name returns a user editable document name
    ''' </summary>
    ''' <param name="TemplateDocumentName">The original template document name such as "important.doc".</param>
    ''' <returns>A String containing the user version document name with the user version suffix added to the end of the file name - such as "important_PRACTICE.doc".</returns>
    ''' <remarks></remarks>
    Public Shared Function TemplateDocumentEditableName(TemplateDocumentName As String) As String

        ' Example: "plan.docx" becomes "plan_PRACTICE.docx", "a.b.xls" becomes
        ' "a.b_PRACTICE.xls" and "notes" becomes "notes_PRACTICE". Any folder in the input is
        ' dropped because only the name and extension are kept.
        Return System.IO.Path.GetFileNameWithoutExtension(TemplateDocumentName) & TemplateDocumentUserVersionSuffix & System.IO.Path.GetExtension(TemplateDocumentName)

    End Function

    ''' <summary>
    ''' Given a template document description returns the fully qualified path name for the users version of that template.
    ''' </summary>
    ''' <param name="TemplateDocumentName">The original template document name such as "important.xls".</param>
    ''' <returns>A String containing the users version of the file qualified with path - such as "C:\Users\User\Documents\Practice Transformation Toolkit\important_PRACTICE.xls".</returns>
    ''' <remarks></remarks>
    Public Shared Function TemplateDocumentEditableFQN(TemplateDocumentName As String) As String

        ' The editable copy always lives in the user documents folder. This only builds the
        ' path; CreateUserDocumentsFolderIfItDoesntExist is what creates the folder.
        Return System.IO.Path.Combine(UserDocumentsFolder, TemplateDocumentEditableName(TemplateDocumentName))

    End Function

    ''' <summary>
    ''' Returns the fully qualified path to the users documents folder.
    ''' </summary>
    ''' <returns>A String containing the folder - such as "C:\Users\User\Documents\Practice Transformation Toolkit".</returns>
    ''' <remarks></remarks>
    Public Shared Function UserDocumentsFolder() As String
        ' The Personal special folder is the user's Documents folder, and ApplicationName is
        ' appended to it. Every save dialog in this class starts here.
        Return Path.Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal), Common.ApplicationName)
    End Function

    Public Shared Sub SetAccessibilityInformationForTrackBarRepositoryItem(repositoryItemTrackBar As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar)
        ' Sets only the accessibility text and role for a repository trackbar. Unlike
        ' SetTrackBarDefaultSettings, it sets no range, steps or tooltip.
        repositoryItemTrackBar.AccessibleDescription = "A slider control that is used to select a value for this question."
        repositoryItemTrackBar.AccessibleName = "Slider control"
        repositoryItemTrackBar.AccessibleRole = AccessibleRole.Slider

    End Sub

    Public Class ExportDocumentRichEditControl : Inherits RichEditControl

        ''' <summary>
        ''' This RichEditControl subclass is used off-screen by ExportDocument. It adds a save
        ''' method that asks the user for a destination and sends the Save As command to
        ''' SaveDocument.
        ''' </summary>
        Public Sub SaveDocumentToUserFolder(FileName As String, DocumentFormat As DevExpress.XtraRichEdit.DocumentFormat)

            ' The dialog is declared outside the Try so the Finally block can dispose it even
            ' if showing it throws.
            Dim dialog As SaveFileDialog = Nothing
            Try

                dialog = New SaveFileDialog
                'Configure the save dialog to show all files and start in the user's documents folder with the given file name.
                dialog.Filter = "All files (*.*)|*.*"
                dialog.InitialDirectory = UserDocumentsFolder()
                dialog.FileName = FileName
                ' CheckFileExists is False, so the user may type a name that does not exist
                ' yet.
                dialog.CheckFileExists = False
                Dim result As DialogResult = dialog.ShowDialog()

                ' Only OK writes; Cancel closes the dialog without saving.
                If (result = DialogResult.OK) Then
                    Me.SaveDocument(dialog.FileName, DocumentFormat)
                End If

            Finally

                ' The dialog is disposed whether or not the save succeeded.
                If (Not (dialog) Is Nothing) Then
                    dialog.Dispose()
                End If

            End Try

        End Sub


        Public Overloads Overrides Sub SaveDocumentAs()
            ' Any Save As command on this control goes to SaveDocument with no arguments,
            ' replacing the base class's Save As behaviour.
            Me.SaveDocument()
        End Sub

    End Class

End Class
