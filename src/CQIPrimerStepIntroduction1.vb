Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the first introduction page as rich text and adds an accessible
''' description of the photograph in that page.
''' </summary>
Public Class CQIPrimerStepIntroduction1

    ''' <summary>
    ''' Takes toolInstance ByRef, unlike the other steps, but never assigns it, so the caller's
    ''' variable is left unchanged.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

        ' Set after LoadData, so screen readers get a description of the photograph inside the
        ' loaded page.
        Me.RichEditAccessibleDescription = "Within the text introducing this tool is a photograph showing 5 people looking at a laptop screen."

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Unlike the other steps, this does not call SetRichEditControlDefaultSettings before it
    ''' replaces the editor content with the stored RTF.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_introduction_page1)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
