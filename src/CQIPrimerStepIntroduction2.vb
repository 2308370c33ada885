Imports RendaVia.Common.ToolQuestionnaire
Imports RendaVia.PracticeProfileCommon
Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the second introduction page; the other introduction and
''' leading strategies steps follow the same pattern with a different key.
''' </summary>
Public Class CQIPrimerStepIntroduction2

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Handles the control's Load event, so the page text is fetched when the step first loads, not
    ''' in the constructor.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Applies the editor defaults with 1.0 first, then replaces the whole document with the RTF
    ''' stored under lookup_introduction_page2.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)

        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_introduction_page2)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always True, so this step never blocks moving on; SaveData is empty because the step keeps
    ''' no state to store.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
