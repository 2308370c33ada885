Public Class GoalSettingCommon
    Public Const ToolTitle As String = "Practice Goal Setting Tool"
    ''' <summary>
    ''' Key strings for stored lookup values, paired as heading and page for the introduction, info
    ''' and completion pages.
    ''' </summary>
    Public Const lookup_tool_introduction_heading As String = "goal_setting_tool_intro_heading"
    Public Const lookup_tool_introduction_page As String = "goal_setting_tool_intro_page"
    Public Const lookup_tool_goal_setting_info_heading As String = "goal_setting_tool_info_heading"
    Public Const lookup_tool_goal_setting_info_page As String = "goal_setting_tool_info_page"
    Public Const lookup_tool_complete_heading As String = "goal_setting_tool_complete_heading"
    Public Const lookup_toolcomplete_page As String = "goal_setting_tool_complete_page"

    ''' <summary>
    ''' Category of a goal measure. None is declared first, so it is the value 0 that an unassigned
    ''' MeasureType holds.
    ''' </summary>
    Public Enum MeasureType
        None
        Financial
        Operational
        ClinicalQualityMeasurePrevention
        ClinicalQualityMeasureDisease
        Satisfaction
    End Enum

End Class
