Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Win.Gauges.LinearScale
Imports DevExpress.XtraSpreadsheet.Model
''' <summary>
''' Holds the readiness tool's title, the lookup key strings for each page's text, and a shared
''' helper that picks a colour for a readiness score; every member is shared, so callers never need
''' an instance.
''' </summary>
Public Class PracticeReadinessCommon
    Public Const ToolTitle As String = "Practice Readiness Tool"

    ' Introduction
    Public Const lookup_tool_introduction_heading As String = "practice_readiness_tool_intro_heading"
    Public Const lookup_tool_introduction_subheading As String = "practice_readiness_tool_intro_subheading"
    ''' <summary>
    ''' The key's value, not the constant's name, is what gets looked up, and the two differ, e.g.
    ''' lookup_tool_introduction_page holds practice_readiness_tool_intro_page.
    ''' </summary>
    Public Const lookup_tool_introduction_page As String = "practice_readiness_tool_intro_page"

    ' Menu
    Public Const lookup_menu_heading As String = "practice_readiness_menu_heading"
    Public Const lookup_menu_subheading As String = "practice_readiness_menu_subheading"
    Public Const lookup_menu_instruction As String = "practice_readiness_menu_instruction"

    ' Staff Survey
    Public Const lookup_staff_survey_intro_heading As String = "practice_readiness_staff_survey_intro_heading"
    Public Const lookup_staff_survey_intro_subheading As String = "practice_readiness_staff_survey_intro_subheading"
    ''' <summary>
    ''' The staff survey keeps separate keys for its introduction page and for the survey page
    ''' itself; the leadership and results groups below follow the same split.
    ''' </summary>
    Public Const lookup_staff_survey_heading As String = "practice_readiness_staff_survey_heading"
    Public Const lookup_staff_survey_subheading As String = "practice_readiness_staff_survey_subheading"
    Public Const lookup_staff_survey_introduction_page As String = "practice_readiness_staff_survey_intro_page"

    ' Leadership Survey
    Public Const lookup_leadership_survey_intro_heading As String = "practice_readiness_leadership_survey_intro_heading"
    Public Const lookup_leadership_survey_intro_subheading As String = "practice_readiness_leadership_survey_intro_subheading"
    Public Const lookup_leadership_survey_introduction_page As String = "practice_readiness_leadership_survey_intro_page"
    Public Const lookup_leadership_survey_heading As String = "practice_readiness_leadership_survey_heading"
    Public Const lookup_leadership_survey_subheading As String = "practice_readiness_leadership_survey_subheading"

    ' Results
    Public Const lookup_results_heading As String = "practice_readiness_results_heading"
    Public Const lookup_results_subheading As String = "practice_readiness_results_subheading"
    Public Const lookup_results_introduction_page As String = "practice_readiness_results_intro_page"


    ' Tool Complete
    Public Const lookup_tool_complete_page As String = "practice_readiness_tool_complete_page"


    ''' <summary>
    ''' Cases are tried top to bottom and the first match wins, so a score of exactly 0 returns
    ''' white rather than green. Anything below 2, negatives included, is green; 2 through 3
    ''' inclusive is yellow; above 3 is red. For example, 1.9 is green, 2.0 and 3.0 are yellow, and
    ''' 3.01 is red.
    ''' </summary>
    Public Shared Function GetScoreColor(Score As Single) As Color
        Select Case Score
            Case Is = 0
                Return Color.White
            Case Is < 2
                Return Color.FromArgb(128, 255, 3)
            Case 2 To 3
                Return Color.FromArgb(255, 255, 2)
            ' A NaN score fails every comparison, matches no case and so returns the default Color
            ' value.
            Case Is > 3
                Return Color.FromArgb(240, 2, 2)
        End Select
    End Function

End Class
