Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the fourth leading strategies page, loaded from the database by
''' key.
''' </summary>
Public Class CQIPrimerStepLeadingStrategies4

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Runs on Load, so the page is read once the control has loaded, not at construction.
    ''' </summary>
    Private Sub PracticeProfileStepLeadingStrategies_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Defaults are applied before the text; the RTF under lookup_leading_strategies_page_4 then
    ''' replaces the editor content.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_leading_strategies_page_4)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so validation never holds the user on this page.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
