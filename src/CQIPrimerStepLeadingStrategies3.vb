Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the third leading strategies page from the tool database.
''' </summary>
Public Class CQIPrimerStepLeadingStrategies3

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Tied to the Load event, so LoadData runs when the control first loads rather than in New.
    ''' </summary>
    Private Sub PracticeProfileStepLeadingStrategies_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Resets the editor with 1.0, then replaces its whole document with the RTF stored under
    ''' lookup_leading_strategies_page_3.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_leading_strategies_page_3)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always True, because the step has nothing to check; SaveData likewise stores nothing.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region

End Class
