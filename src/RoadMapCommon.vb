''' <summary>
''' This class contains constants that are used in multiple classes.
''' This the way to share constants in this app -- DO NOT put any shared constants
''' with the ToolCommon class!!!
''' </summary>
''' <remarks></remarks>
Public Class RoadMapCommon

    ''' <summary>
    ''' This is the display title shared by the roadmap pages.
    ''' </summary>
    Public Const ToolTitle As String = "PCMH and ACO Roadmaps"

    ''' <summary>
    ''' These values are lookup keys for stored page text, so any change here must match the keys in
    ''' the stored data.
    ''' </summary>
    Public Const lookup_tool_introduction_page As String = "roadmap_tool_intro_page"
    Public Const lookup_tool_pcmh_page As String = "roadmap_pcmh_page"
    Public Const lookup_tool_aco_page As String = "roadmap_aco_page"
    Public Const lookup_toolcomplete_page As String = "roadmap_tool_complete_page"

End Class
