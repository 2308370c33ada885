Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the first leading strategies page from the tool database.
''' </summary>
Public Class CQIPrimerStepLeadingStrategies1

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Runs on Load, so the database is read when the step is first loaded, not when it is
    ''' constructed.
    ''' </summary>
    Private Sub PracticeProfileStepLeadingStrategies_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' The key is lookup_leading_strategies_page_1 with an underscore; after the defaults are
    ''' applied, its stored RTF replaces the editor content.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_leading_strategies_page_1)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always True, so the wizard never blocks here; SaveData is empty because nothing is kept.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region

End Class
