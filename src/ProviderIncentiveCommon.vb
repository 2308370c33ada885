#Region "Namespaces"
Imports DevExpress.XtraRichEdit
Imports RendaVia.Question
Imports RendaVia.ToolProgressBar
Imports System.Xml.Serialization
Imports System.Windows.Forms
#End Region

Public Class ProviderIncentiveCommon

    Public Const ToolTitle As String = "Provider Incentive Tool"

    Public Shared Sub AddMedicaidStateLink(ByRef richEditControl As DevExpress.XtraRichEdit.RichEditControl, db As DB)
        ' The stored state answer feeds both the URL lookup and the visible link text, so if
        ' GetResponse returns Nothing, state.Trim below throws a NullReferenceException.
        Dim state As String = (db.GetResponse(Common.Tools.ProviderIncentive, providerKey_State, 1))
        ' The state is passed to GetMedicaidURL untrimmed, and the returned URL is used unchanged
        ' as the link target.
        Dim url As String = db.GetMedicaidURL(state)
        ' Only the display text is trimmed, so a stored "Ohio " shows as "Ohio State Medicaid
        ' Information".
        Dim displayText As String = state.Trim + " State Medicaid Information"
        Dim currenthyperlink As DevExpress.XtraRichEdit.API.Native.Hyperlink
        Dim newHyperLinkUri As String = url
        ' The document end is read once, before the insert, so the new text always goes after all
        ' existing content.
        Dim newEndPosition As DevExpress.XtraRichEdit.API.Native.DocumentPosition = richEditControl.Document.Range.End
        ' The caret is moved to the end first, so after the insert the user's cursor sits at the
        ' appended link rather than at its earlier position.
        richEditControl.Document.CaretPosition = newEndPosition
        ' InsertText returns the range covering only the inserted text, and that range is what
        ' becomes the link.
        Dim newInsertedRange As DevExpress.XtraRichEdit.API.Native.DocumentRange = richEditControl.Document.InsertText(newEndPosition, displayText)
        ' Making the hyperlink from the returned range keeps the earlier document content from
        ' being linked.
        currenthyperlink = richEditControl.Document.CreateHyperlink(newInsertedRange)
        ' The target is set after the hyperlink is created, because CreateHyperlink receives only
        ' the range, not a URI.
        currenthyperlink.NavigateUri = newHyperLinkUri
    End Sub

#Region "Vocab Constants"
    Public Const toolCompleted As String = "ToolCompleted"
    ''' <summary>
    ''' These answer keys name stored provider responses, and providerKey_State is the one
    ''' AddMedicaidStateLink reads back.
    ''' </summary>
    Public Const providerKey_Medicaid As String = "Provider_Medicaid"
    Public Const providerKey_Medicare As String = "Provider_Medicare"
    Public Const providerKey_State As String = "Provider_State"

    ''' <summary>
    ''' Each program key is also built into the suffixes of the lookup keys below, so renaming one
    ''' changes those lookup strings too.
    ''' </summary>
    Public Const programKey_Medicaid_EHR As String = "Program_Medicaid_EHR"
    Public Const programKey_Medicare_EHR As String = "Program_Medicare_EHR"
    Public Const programKey_Medicare_PQRS As String = "Program_Medicare_PQRS"
    Public Const programKey_Medicare_ERX As String = "Program_Medicare_ERX"
    Public Const programKey_Primary_Care_Incentive As String = "Program_Primary_Care_Incentive"

#End Region

#Region "Common Lookup Keys"

    Public Const lookup_introduction_heading As String = "provider_incentive_intro_heading"
    Public Const lookup_introduction_subheading As String = "provider_incentive_intro_subheading"

    Public Const lookup_introduction_page As String = "provider_incentive_intro_page"

    Public Const lookup_eligibility_instruction As String = "provider_incentive_eligbility_instruction"

    Public Const lookup_eligibility_heading As String = "provider_incentive_eligibility_heading"
    Public Const lookup_eligibility_subheading As String = "provider_incentive_eligibility_subheading"

    Public Const lookup_program_selection_heading As String = "provider_incentive_program_selection_heading"
    ''' <summary>
    ''' The default instruction and the no-matching-programs instruction are separate keys, so a
    ''' caller picks one depending on whether any program matched.
    ''' </summary>
    Public Const lookup_program_selection_instruction_default As String = "provider_incentive_program_selection_instruction"
    Public Const lookup_program_selection_instruction_no_matching_programs As String = "provider_incentive_program_selection_no_programs_instruction"
    ''' <summary>
    ''' Adding the prefix gives "provider_incentive_program_selection_info_Program_Medicaid_EHR",
    ''' one info key per program key.
    ''' </summary>
    Public Const lookup_program_selection_instruction_info_Medicaid_EHR As String = "provider_incentive_program_selection_info_" & programKey_Medicaid_EHR
    Public Const lookup_program_selection_instruction_info_Medicare_EHR As String = "provider_incentive_program_selection_info_" & programKey_Medicare_EHR
    Public Const lookup_program_selection_instruction_info_Medicare_PQRS As String = "provider_incentive_program_selection_info_" & programKey_Medicare_PQRS
    Public Const lookup_program_selection_instruction_info_Medicare_ERX As String = "provider_incentive_program_selection_info_" & programKey_Medicare_ERX
    Public Const lookup_program_selection_instruction_info_Primary_Care_Incentive As String = "provider_incentive_program_selection_info_" & programKey_Primary_Care_Incentive

    Public Const lookup_program_details_heading As String = "provider_incentive_program_details_heading"
    ''' <summary>
    ''' The details keys use the same pattern with a different prefix, for example
    ''' "provider_incentive_program_details_Program_Medicare_EHR".
    ''' </summary>
    Public Const lookup_program_details_Medicaid_EHR As String = "provider_incentive_program_details_" & programKey_Medicaid_EHR
    Public Const lookup_program_details_Medicare_EHR As String = "provider_incentive_program_details_" & programKey_Medicare_EHR
    Public Const lookup_program_details_Medicare_ERX As String = "provider_incentive_program_details_" & programKey_Medicare_ERX
    Public Const lookup_program_details_Medicare_PQRS As String = "provider_incentive_program_details_" & programKey_Medicare_PQRS
    Public Const lookup_program_details_Primary_Care_Incentive As String = "provider_incentive_program_details_" & programKey_Primary_Care_Incentive

    Public Const lookup_program_details_instruction_default As String = "provider_incentive_program_details_instruction"
    ''' <summary>
    ''' This key is separate from the default details instruction, for the case where no program was
    ''' selected.
    ''' </summary>
    Public Const lookup_program_details_no_selection_instruction As String = "provider_incentive_program_details_no_selection_instruction"

    Public Const lookup_other_programs_heading As String = "provider_incentive_other_programs_heading"
    Public Const lookup_other_programs_instruction As String = "provider_incentive_other_programs_instruction"
    ''' <summary>
    ''' This key differs from the heading and instruction keys above only in having no suffix, so
    ''' these three strings must stay distinct.
    ''' </summary>
    Public Const lookup_other_programs As String = "provider_incentive_other_programs"

    Public Const lookup_complete_page As String = "provider_incentive_tool_complete"

#End Region

End Class
