Public Class TutorialCommon

    Public Const ToolTitle As String = "Getting Started"

    ''' <summary>
    ''' The lookup_ constants are keys, not display text, so each value must match the key it is
    ''' looked up by.
    ''' </summary>
    Public Const lookup_tool_tutorial_welcome_heading As String = "tutorial_tool_welcome_heading"
    Public Const lookup_tool_tutorial_welcome_page As String = "tutorial_tool_intro_page"

    Public Const Variable_ShowTutorialAtStartUp As String = "ShowTutorialAtStartUp"

End Class
