Imports RendaVia.CQIPrimerCommon

''' <summary>
''' Read-only wizard step that shows the fourth introduction page, loaded from the tool database.
''' </summary>
Public Class CQIPrimerStepIntroduction4

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance, 1.0)

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Fetches the page when the control raises Load, not when it is constructed.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Load the data from the tool database
        Me.LoadData()

    End Sub

#Region "Save/Load Methods"


    ''' <summary>
    ''' Defaults are applied before RtfText is set; the value stored under lookup_introduction_page4
    ''' becomes the entire document.
    ''' </summary>
    Public Overrides Sub LoadData()

        'Load the rich text text
        Common.SetRichEditControlDefaultSettings(Me.devRichEditControl, 1.0)
        Me.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue(Tools.ContinuousQualityImprovementPrimer, lookup_introduction_page4)

    End Sub

    Public Overrides Sub SaveData()
        ' no data to save
    End Sub

    ''' <summary>
    ''' Returns True unconditionally; the step has no input to check, and SaveData writes nothing.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

#End Region


End Class
