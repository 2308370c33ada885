Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the fifth and last introduction page from the database.
''' </summary>
Public Class CQIPrimerStepIntroduction5

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Tied to the Load event, so LoadData runs once the control loads rather than in New.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Resets the editor with 1.0, then fills it with the RTF stored under
    ''' lookup_introduction_page5, replacing any earlier text.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_introduction_page5)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always True, so validation never keeps the user on this page.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
