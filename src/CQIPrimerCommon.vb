Imports RendaVia.Common

''' <summary>
''' Holds the tool title and the lookup keys for every primer page; each step class imports it
''' so a key such as lookup_introduction_page1 can be named without qualification.
''' </summary>
Public Class CQIPrimerCommon

#Region "Constants"

      ''' <summary>
      ''' One shared constant, so every use of the title sees the same text.
      ''' </summary>
      Public Const ToolTitle As String = "Continuous Quality Improvement Strategies Primer"

      ''' <summary>
      ''' Keys come in heading and page pairs; each string is passed with
      ''' Tools.ContinuousQualityImprovementPrimer to ToolInstance.DB.GetLookupValue, and the
      ''' step shows whatever the database holds under it, so changing a string here changes
      ''' which record a step loads. For example, CQIPrimerStepIntroduction3 reads
      ''' lookup_introduction_page3.
      ''' </summary>
      Public Const lookup_introduction_heading1 As String = "cqi_primer_intro_heading1"
      Public Const lookup_introduction_page1 As String = "cqi_primer_intro_page1"
      Public Const lookup_introduction_heading2 As String = "cqi_primer_intro_heading2"
      Public Const lookup_introduction_page2 As String = "cqi_primer_intro_page2"
      Public Const lookup_introduction_heading3 As String = "cqi_primer_intro_heading3"
      Public Const lookup_introduction_page3 As String = "cqi_primer_intro_page3"
      Public Const lookup_introduction_heading4 As String = "cqi_primer_intro_heading4"
      Public Const lookup_introduction_page4 As String = "cqi_primer_intro_page4"
      Public Const lookup_introduction_heading5 As String = "cqi_primer_intro_heading5"
      Public Const lookup_introduction_page5 As String = "cqi_primer_intro_page5"
      Public Const lookup_leading_strategies_heading1 As String = "cqi_primer_leading_strategies_heading1"
      ''' <summary>
      ''' The leading strategies page keys put an underscore before the number (page_1), while
      ''' the introduction page keys and all heading keys do not (page1, heading1), so copy a
      ''' key exactly rather than by pattern.
      ''' </summary>
      Public Const lookup_leading_strategies_page_1 As String = "cqi_primer_leading_strategies_page_1"
      Public Const lookup_leading_strategies_heading2 As String = "cqi_primer_leading_strategies_heading2"
      Public Const lookup_leading_strategies_page_2 As String = "cqi_primer_leading_strategies_page_2"
      Public Const lookup_leading_strategies_heading3 As String = "cqi_primer_leading_strategies_heading3"
      Public Const lookup_leading_strategies_page_3 As String = "cqi_primer_leading_strategies_page_3"
      Public Const lookup_leading_strategies_heading4 As String = "cqi_primer_leading_strategies_heading4"
      Public Const lookup_leading_strategies_page_4 As String = "cqi_primer_leading_strategies_page_4"
      Public Const lookup_leading_strategies_heading5 As String = "cqi_primer_leading_strategies_heading5"
      Public Const lookup_leading_strategies_page_5 As String = "cqi_primer_leading_strategies_page_5"

      ''' <summary>
      ''' A single heading and page pair, unlike the numbered series above.
      ''' </summary>
      Public Const lookup_which_strategy_heading As String = "cqi_primer_which_strategy_heading"
      Public Const lookup_which_strategy_page As String = "cqi_primer_which_strategy_page"

      ''' <summary>
      ''' Two numbered pairs, using the page1 form without an underscore.
      ''' </summary>
      Public Const lookup_strategy_considerations_heading1 As String = "cqi_primer_strategy_considerations_heading1"
      Public Const lookup_strategy_considerations_page1 As String = "cqi_primer_strategy_considerations_page1"
      Public Const lookup_strategy_considerations_heading2 As String = "cqi_primer_strategy_considerations_heading2"
      Public Const lookup_strategy_considerations_page2 As String = "cqi_primer_strategy_considerations_page2"

      Public Const lookup_references_heading As String = "cqi_primer_references_heading"
      Public Const lookup_references_page As String = "cqi_primer_references_page"

      Public Const lookup_complete_heading As String = "cqi_primer_complete_heading"
      Public Const lookup_complete_page As String = "cqi_primer_complete_page"
#End Region

End Class
