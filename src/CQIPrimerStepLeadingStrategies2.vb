Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the second leading strategies page, loaded by lookup key.
''' </summary>
Public Class CQIPrimerStepLeadingStrategies2

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Handles Load, so the text is fetched when the control loads and not in the constructor.
    ''' </summary>
    Private Sub PracticeProfileStepLeadingStrategies_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Applies the editor defaults first, then sets RtfText to the value stored under
    ''' lookup_leading_strategies_page_2, replacing all earlier content.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_leading_strategies_page_2)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so moving past this step is never refused.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region

End Class
