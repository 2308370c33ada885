Public Class ProjectManagementCommon
    ''' <summary>
    ''' Const strings are fixed at compile time, so code in other assemblies that reads these values
    ''' keeps the old text until it is rebuilt.
    ''' </summary>
    Public Const lookup_tool_introduction_page As String = "project_management_tool_intro_page"
    Public Const lookup_tool_template_page As String = "project_management_tool_template_page"
    Public Const lookup_tool_timeline_page As String = "project_management_tool_timeline_page"
    Public Const lookup_toolcomplete_page As String = "project_management_tool_complete_page"
    Public Const ToolTitle As String = "EHR Project Management and Implementation Plans"
End Class
