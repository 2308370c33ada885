Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the fifth leading strategies page from the tool database.
''' </summary>
Public Class CQIPrimerStepLeadingStrategies5

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Handles Load, so the text is fetched when the control loads and not in New.
    ''' </summary>
    Private Sub PracticeProfileStepLeadingStrategies_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Resets the editor with 1.0 first, then sets RtfText from lookup_leading_strategies_page_5,
    ''' replacing any content already shown.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_leading_strategies_page_5)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always True, so this step never blocks navigation, and SaveData has nothing to write.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
