Imports System.Text
Imports EHRChoice
Imports RendaVia.Common
Imports RendaVia.ToolStepControl


''' <summary>
''' Holds the string keys the vendor-selection pages use to read lookup text and store answers, plus
''' shared helpers that put sample text into memo editors. Lookup keys go to db.GetLookupValue with
''' Tools.VendorSelection to fetch headings, instructions, page text and sample text; the variable_
''' keys are grouped under Responses headings and are not read anywhere in this class. The two
''' InsertSampleText overloads get their text in different ways, one straight from a lookup key and
''' one built from practice-profile responses. Both then fill the editor the same way, asking before
''' they overwrite anything. GetPracticeProfileAddress builds an address block from shared practice
''' responses. Every member is Shared and holds no state, so callers pass in the DB on each call.
''' </summary>
Public Class VendorSelectionCommon

#Region "Constants"
    ' Public

    ' Tool title 
    Public Const ToolTitle As String = "Vendor Selection"

    '---------------------------------------------------------------------------------
    '             ' Reference values from [lookup_value] table in database
    '           Below value must exactly match data in [lookup_value] table
    ' ------------------------------------------------------------------------------------

    ' Pages
    Public Const lookup_introduction_heading As String = "vendor_selection_intro_heading"
    Public Const lookup_introduction_page As String = "vendor_selection_intro_page"
    ''' <summary>
    ''' Heading key for the charter-and-scope page; that page's instructions and sample-text keys
    ''' follow in three numbered groups.
    ''' </summary>
    Public Const lookup_project_charter_and_scope_heading As String = "vendor_selection_project_charter_and_scope_heading"

    'From the charter page...remember if any of the sample text varies greatly
    'from the original text that was loaded remainder of text is not inserted.  In other
    'words if a constraint (related to number a) is added then text b and c and d will
    'not be inserted. If an individual needs to delete something then constraint c they
    'have to manually delete the constraint text and then the text for budget and completion
    'date will be inserted.
    Public Const lookup_project_charter_and_scope_instruction1 As String = "vendor_selection_project_charter_and_scope_instruction1"

    ''' <summary>
    ''' These three sample-text keys sit next to the purpose, objective and description response
    ''' names below; any of them can be passed to the key-based InsertSampleText overload.
    ''' </summary>
    Public Const lookup_project_charter_and_scope_insert_text_purpose As String = "vendor_selection_project_charter_and_scope_sample_text_purpose"
    Public Const lookup_project_charter_and_scope_insert_text_objective As String = "vendor_selection_project_charter_and_scope_sample_text_objective"
    Public Const lookup_project_charter_and_scope_insert_text_description As String = "vendor_selection_project_charter_and_scope_sample_text_description"
    ' ' Responses
    Public Const variable_project_charter_and_scope_purpose As String = "charter_purpose"
    Public Const variable_project_charter_and_scope_objective As String = "charter_objective"
    Public Const variable_project_charter_and_scope_description As String = "charter_description"

    ''' <summary>
    ''' Second charter group: one instruction key and sample text for constraints, budget and
    ''' completion date.
    ''' </summary>
    Public Const lookup_project_charter_and_scope_instruction2 As String = "vendor_selection_project_charter_and_scope_instruction2"
    Public Const lookup_project_charter_and_scope_insert_text_constraints As String = "vendor_selection_project_charter_and_scope_sample_text_constraints"
    Public Const lookup_project_charter_and_scope_insert_text_budget As String = "vendor_selection_project_charter_and_scope_sample_text_budget"
    Public Const lookup_project_charter_and_scope_insert_text_completion_date As String = "vendor_selection_project_charter_and_scope_sample_text_completion_date"

    ' Responses
    Public Const variable_project_charter_and_scope_constraints As String = "charter_constraints"
    Public Const variable_project_charter_and_scope_budget As String = "charter_budget"
    Public Const variable_project_charter_and_scope_completion_date As String = "charter_completion_date"
    ''' <summary>
    ''' The decision-maker response has no matching sample-text key, unlike the three responses
    ''' above it.
    ''' </summary>
    Public Const variable_project_charter_and_scope_decision_maker As String = "charter_decision_maker"

    ''' <summary>
    ''' Third charter group has a single sample-text key, for communications.
    ''' </summary>
    Public Const lookup_project_charter_and_scope_instruction3 As String = "vendor_selection_project_charter_and_scope_instruction3"
    Public Const lookup_project_charter_and_scope_insert_text_communications As String = "vendor_selection_project_charter_and_scope_sample_text_communications"
    ' ' Responses
    Public Const variable_project_charter_and_scope_communications As String = "charter_communications"

    ''' <summary>
    ''' Milestone dates come in start/finish pairs per phase; the training and go-live strings carry
    ''' an extra "readiness" segment that the constant names lack, so match on the string value.
    ''' </summary>
    Public Const variable_project_charter_and_scope_readiness_assessment_start As String = "charter_readiness_assessment_start_date"
    Public Const variable_project_charter_and_scope_readiness_assessment_finish As String = "charter_readiness_assessment_finish_date"

    Public Const variable_project_charter_and_scope_workflow_redesign_start As String = "charter_workflow_redesign_start_date"
    Public Const variable_project_charter_and_scope_workflow_redesign_finish As String = "charter_workflow_redesign_finish_date"

    Public Const variable_project_charter_and_scope_vendor_selection_start As String = "charter_vendor_selection_start_date"
    Public Const variable_project_charter_and_scope_vendor_selection_finish As String = "charter_vendor_selection_finish_date"

    Public Const variable_project_charter_and_scope_training_start As String = "charter_readiness_training_start_date"
    Public Const variable_project_charter_and_scope_training_finish As String = "charter_readiness_training_finish_date"

    ''' <summary>
    ''' Go-live has only a start-date key, with no finish counterpart.
    ''' </summary>
    Public Const variable_project_charter_and_scope_golive_start As String = "charter_readiness_golive_start_date"


    ''' <summary>
    ''' Each of champion, sponsor and manager gets name, phone and address keys here; their cphone
    ''' keys and the manager and champion email keys are declared further down.
    ''' </summary>
    Public Const variable_project_charter_and_scope_project_champion_name As String = "charter_project_champion_name"
    Public Const variable_project_charter_and_scope_project_champion_phone As String = "charter_project_champion_phone"
    Public Const variable_project_charter_and_scope_project_champion_address As String = "charter_project_champion_address"

    Public Const variable_project_charter_and_scope_project_sponsor_name As String = "charter_project_sponsor_name"
    Public Const variable_project_charter_and_scope_project_sponsor_phone As String = "charter_project_sponsor_phone"
    Public Const variable_project_charter_and_scope_project_sponsor_address As String = "charter_project_sponsor_address"

    Public Const variable_project_charter_and_scope_project_manager_name As String = "charter_project_manager_name"
    Public Const variable_project_charter_and_scope_project_manager_phone As String = "charter_project_manager_phone"
    Public Const variable_project_charter_and_scope_project_manager_address As String = "charter_project_manager_address"

    Public Const variable_project_charter_and_scope_project_champion_cphone As String = "charter_project_champion_cphone"
    Public Const variable_project_charter_and_scope_project_manager_cphone As String = "charter_project_manager_cphone"
    Public Const variable_project_charter_and_scope_project_sponsor_cphone As String = "charter_project_sponsor_cphone"

    'additional Project Decision Maker fields
    Public Const variable_project_charter_and_scope_project_decisionmaker_address As String = "charter_project_decisionmaker_address"
    ''' <summary>
    ''' No decisionmaker_name key exists; charter_decision_maker above is the only other
    ''' decision-maker key, and these strings spell decisionmaker as one word.
    ''' </summary>
    Public Const variable_project_charter_and_scope_project_decisionmaker_cphone As String = "charter_project_decisionmaker_cphone"
    Public Const variable_project_charter_and_scope_project_decisionmaker_phone As String = "charter_project_decisionmaker_phone"
    Public Const variable_project_charter_and_scope_project_decisionmaker_email As String = "charter_project_decisionmaker_email"

    'next are change or adds
    Public Const variable_project_charter_and_scope_project_manager_email As String = "charter_project_manager_email"
    ''' <summary>
    ''' Sponsor has no email key in this class.
    ''' </summary>
    Public Const variable_project_charter_and_scope_project_champion_email As String = "charter_project_champion_email"

    ''' <summary>
    ''' Has no lookup_ prefix, yet the charter-and-scope step passes it to GetLookupValue and loads
    ''' the result as RTF page text.
    ''' </summary>
    Public Const project_charter_and_scope_intro As String = "project_charter_scope_intro"

    ' ' Responses
    '' EHR Plan
    Public Const variable_practice_EHR_plan_organization As String = "practice_ehr_org"
    ''' <summary>
    ''' The stored string for the payer answer is practice_ehr_pay, not practice_ehr_payer.
    ''' </summary>
    Public Const variable_practice_EHR_plan_population As String = "practice_ehr_population"
    Public Const variable_practice_EHR_plan_payer As String = "practice_ehr_pay"
    Public Const variable_practice_EHR_plan_location As String = "practice_ehr_location"
    Public Const variable_practice_EHR_plan_network As String = "practice_ehr_network"
    Public Const variable_practice_EHR_plan_staffmix As String = "practice_ehr_staffmix"
    Public Const variable_practice_EHR_plan_otherlocations As String = "practice_ehr_otherlocations"
    Public Const variable_practice_EHR_plan_currentPMS As String = "practice_ehr_currentpms"
    Public Const variable_practice_EHR_plan_newPMS As String = "practice_ehr_newpms"

    Public Const variable_practice_EHR_plan_home As String = "practice_ehr_home"
    Public Const variable_practice_EHR_plan_hospital As String = "practice_ehr_hospital"
    Public Const variable_practice_EHR_plan_phone As String = "practice_ehr_phone"

    Public Const variable_practice_EHR_plan_implementation As String = "practice_ehr_implementation"
    Public Const variable_practice_EHR_plan_5yearcost As String = "practice_ehr_5yearcost"
    Public Const variable_practice_EHR_plan_functionality As String = "practice_ehr_functionality"
    Public Const variable_practice_EHR_plan_usability As String = "practice_ehr_usability"
    Public Const variable_practice_EHR_plan_other As String = "practice_ehr_other"  'multipicklist, if other then need textbox

    'complicated scenario
    'fields from the RFP list dropdown section-reportable output for physician practice
    ' new fields 5-6-2014

    Public Const variable_practice_EHR_rfp_issuedate As String = "practice_rfp_issuedate"
    ''' <summary>
    ''' practiceaddress is a single key, while the street, city, state and zip keys below store the
    ''' address in parts.
    ''' </summary>
    Public Const variable_practice_EHR_rfp_practicename As String = "practice_rfp_practicename"
    Public Const variable_practice_EHR_rfp_practiceaddress As String = "practice_rfp_practiceaddress"
    Public Const variable_practice_EHR_rfp_contact As String = "practice_rfp_contact"
    Public Const variable_practice_EHR_rfp_intentrespond As String = "practice_rfp_intentrespond"
    Public Const variable_practice_EHR_rfp_writtenquestion As String = "practice_rfp_writtenquestion"
    Public Const variable_practice_EHR_rfp_responseposted As String = "practice_rfp_responseposted"
    Public Const variable_practice_EHR_rfp_rfpresponse As String = "practice_rfp_rfpresponse"
    Public Const variable_practice_EHR_rfp_vendorselected As String = "practice_rfp_vendorselected"
    Public Const variable_practice_EHR_rfp_organization As String = "practice_rfp_organization"
    Public Const variable_practice_EHR_rfp_role As String = "practice_rfp_role"
    ''' <summary>
    ''' Stored strings drop "street_" and use practice_rfp_zip, so they differ from the constant
    ''' names.
    ''' </summary>
    Public Const variable_practice_EHR_rfp_street_address1 As String = "practice_rfp_address1"
    Public Const variable_practice_EHR_rfp_street_address2 As String = "practice_rfp_address2"
    Public Const variable_practice_EHR_rfp_city As String = "practice_rfp_city"
    Public Const variable_practice_EHR_rfp_state As String = "practice_rfp_state"
    Public Const variable_practice_EHR_rfp_zipcode As String = "practice_rfp_zip"
    Public Const variable_practice_EHR_rfp_phone As String = "practice_rfp_phone"
    Public Const variable_practice_EHR_rfp_fax As String = "practice_rfp_fax"
    Public Const variable_practice_EHR_rfp_email As String = "practice_rfp_email"



    ''' <summary>
    ''' Declared with a variable_ prefix, but the strings name EHR plan intro text.
    ''' </summary>
    Public Const variable_practice_EHR_rfp_intro1 As String = "practice_rfp_EHR_Plan_intro1"
    Public Const variable_practice_EHR_rfp_intro2 As String = "practice_rfp_EHR_Plan_intro2"
    Public Const variable_practice_EHR_rfp_intro3 As String = "practice_rfp_EHR_Plan_intro3"

    ''' <summary>
    ''' Fourth charter instruction comes in two parts, a and b.
    ''' </summary>
    Public Const lookup_project_charter_and_scope_instruction4a As String = "vendor_selection_project_charter_and_scope_instruction4a"
    Public Const lookup_project_charter_and_scope_instruction4b As String = "vendor_selection_project_charter_and_scope_instruction4b"

    Public Const lookup_ehr_plan_heading As String = "vendor_selection_ehr_plan_heading"

    Public Const lookup_requirements_for_rfp_heading As String = "vendor_selection_requirements_for_rfp_heading"
    Public Const lookup_requirements_for_rfp_intro1 As String = "vendor_selection_requirements_for_rfp_intro1"
    Public Const lookup_requirements_for_rfp_intro2 As String = "vendor_selection_requirements_for_rfp_intro2"
    ''' <summary>
    ''' A distinct key from intro1 and intro2; all three exist side by side.
    ''' </summary>
    Public Const lookup_requirements_for_rfp_intro As String = "vendor_selection_requirements_for_rfp_intro"

    Public Const lookup_demos_intro_page As String = "vendor_selection_demos_intro_page"
    Public Const lookup_demos_heading As String = "vendor_selection_demos_heading"
    ''' <summary>
    ''' The demo scoring intro is split across four numbered keys.
    ''' </summary>
    Public Const lookup_demos_score_intro1 As String = "vendor_selection_demos_score_intro1"
    Public Const lookup_demos_score_intro2 As String = "vendor_selection_demos_score_intro2"
    Public Const lookup_demos_score_intro3 As String = "vendor_selection_demos_score_intro3"
    Public Const lookup_demos_score_intro4 As String = "vendor_selection_demos_score_intro4"

    Public Const lookup_site_visits_heading As String = "vendor_selection_site_visits_heading"
    Public Const lookup_site_visits_intro As String = "vendor_selection_site_visits_intro"

    Public Const lookup_complete_selection_heading As String = "vendor_selection_complete_selection_heading"
    Public Const lookup_complete_selection_page As String = "vendor_selection_complete_selection_page"


    Public Const lookup_tool_complete_heading As String = "vendor_selection_tool_complete_heading"
    Public Const lookup_tool_complete_page As String = "vendor_selection_tool_complete_page"

    ''' <summary>
    ''' The completion step has heading, page and intro keys, each its own lookup entry.
    ''' </summary>
    Public Const lookup_tool_complete_intro As String = "vendor_selection_tool_complete_intro"



    ' Vendor Selection Calculated for initial Sample Text. (If new code table added with ref values-add here)
    Public Enum VendorSelectionCalculatedInsertSampleTextFields
        ''' <summary>
        ''' Chooses the branch in the calculated InsertSampleText: OrgOrSpecialty uses the
        ''' organization type, PatientPopulation and StaffingMix use a fiscal start year, and
        ''' PayerMix and GeographicalLocation fall to Case Else with an empty replacement value.
        ''' </summary>
        OrgOrSpecialty
        PatientPopulation
        PayerMix
        GeographicalLocation
        StaffingMix
    End Enum

#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Puts lookup text for key into memoEdit; the sample text is a stored lookup value, not one
    ''' built from responses.
    ''' </summary>
    Public Shared Sub InsertSampleText(ByVal key As String, ByRef memoEdit As DevExpress.XtraEditors.MemoEdit, ByVal db As DB)
        ' The lookup runs before the prompt, so it happens even when the user then declines.
        Dim textToInsert As String = db.GetLookupValue(Tools.VendorSelection, key)
        ' If the editor already has text, the user must confirm; Button2 (No) is the default, and
        ' answering No leaves the text unchanged.
        If memoEdit.EditValue <> "" Then
            If Common.ShowMessage(Tools.VendorSelection, "Replace existing text?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                memoEdit.EditValue = textToInsert
                ' After a replacement the caret is not reset, unlike the empty-editor branch
                ' below.
                memoEdit.Focus()
            End If
        Else
            memoEdit.EditValue = textToInsert
            memoEdit.Focus()
            ' Caret at position 0 with nothing selected, so the inserted text starts at its top
            ' with no highlight.
            memoEdit.SelectionStart = 0
            memoEdit.SelectionLength = 0
        End If
    End Sub

    ''' <summary>
    ''' Builds a replacement value from practice data for the chosen field, passes the field and
    ''' that value to getVendorSelectionCalculatedTextToInsert, then fills the editor with the same
    ''' prompt rules as the key overload.
    ''' </summary>
    Public Shared Sub InsertSampleText(ByVal field As VendorSelectionCalculatedInsertSampleTextFields, ByRef memoEdit As DevExpress.XtraEditors.MemoEdit, ByVal db As DB)
        Dim textToInsert As String = ""
        ' Starts empty so that any path which finds no value still passes "" rather than Nothing.
        Dim need2Replace As String = ""
        Dim orgResponse As String
        Dim finfiscalYear As FiscalYear
        Dim currentDate As Date
        Dim startYear As Integer

        Select Case field
            Case VendorSelectionCalculatedInsertSampleTextFields.OrgOrSpecialty
                ' Initutional or specialtry
                orgResponse = db.GetResponse(Tools.PracticeProfile, "organization_type_code", 1)
                ' If org detected from response
                If IsNumeric(orgResponse) Then
                    ' A numeric org code is mapped to its type name through
                    ' GetOrganizationTypeFromOrgValue, except 13, where the text comes from the
                    ' organization_type_other response. A non-numeric or empty response skips both
                    ' and leaves need2Replace empty.
                    If Not (CInt(orgResponse) = 13) Then
                        need2Replace = db.GetOrganizationTypeFromOrgValue(CInt(db.GetResponse(Tools.PracticeProfile, "organization_type_code", 1)))
                    Else
                        ' If user defined organization name
                        need2Replace = db.GetResponse(Tools.PracticeProfile, "organization_type_other", 1)
                    End If
                End If
                textToInsert = db.getVendorSelectionCalculatedTextToInsert(field, need2Replace)
            ' Both fields get the start year of the FiscalYear built for today, passed as a digit
            ' string.
            Case VendorSelectionCalculatedInsertSampleTextFields.PatientPopulation, VendorSelectionCalculatedInsertSampleTextFields.StaffingMix
                currentDate = Date.Today
                finfiscalYear = New FiscalYear(currentDate.Date, db)
                startYear = finfiscalYear.StartYear
                need2Replace = startYear.ToString()
                textToInsert = db.getVendorSelectionCalculatedTextToInsert(field, need2Replace)
            ' Remaining enum values pass an empty replacement value.
            Case Else
                textToInsert = db.getVendorSelectionCalculatedTextToInsert(field, "")

        End Select

        ' Same flow as the key overload: confirm before overwriting, defaulting to No, and reset
        ' the caret only when the editor was empty.
        If memoEdit.EditValue <> "" Then
            If Common.ShowMessage(Tools.VendorSelection, "Replace existing text?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                memoEdit.EditValue = textToInsert
                memoEdit.Focus()
            End If
        Else
            memoEdit.EditValue = textToInsert
            memoEdit.Focus()
            memoEdit.SelectionStart = 0
            memoEdit.SelectionLength = 0
        End If
    End Sub


    ' Get practices address
    Public Shared Function GetPracticeProfileAddress(ByVal db As DB) As String
        ' AppendLine puts each street line on its own line; an empty street_address2 still adds a
        ' line break.
        Dim address As New StringBuilder()
        address.AppendLine(db.GetResponse(Tools.SharedNotToolSpecific, "street_address1", 1))
        address.AppendLine(db.GetResponse(Tools.SharedNotToolSpecific, "street_address2", 1))
        ' City acts as the gate: with no city, state and zip are left out entirely, even if they
        ' are stored.
        If db.GetResponse(Tools.SharedNotToolSpecific, "city", 1) <> "" Then
            address.Append(db.GetResponse(Tools.SharedNotToolSpecific, "city", 1))
            address.Append(", ")
            address.Append(db.GetResponse(Tools.SharedNotToolSpecific, "state", 1))
            address.Append(" ")
            address.Append(db.GetResponse(Tools.SharedNotToolSpecific, "zipcode", 1))
        End If
        ' Trim removes only leading and trailing whitespace. With street1 "1 Main St", an empty
        ' street2 and city "Town", state "ST", zip "00000", the result keeps a blank middle line
        ' between "1 Main St" and "Town, ST 00000".
        Return address.ToString().Trim()
    End Function

#End Region



End Class
