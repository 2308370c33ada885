Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the third introduction page, loaded from the database by its
''' lookup key.
''' </summary>
Public Class CQIPrimerStepIntroduction3

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Runs on the Load event, so the text is fetched each time the control's Load is raised.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Resets the editor to its defaults with 1.0 first, then sets RtfText, which replaces any
    ''' earlier content with the stored page.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_introduction_page3)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Always passes, so the wizard never stops on this step.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region

End Class
