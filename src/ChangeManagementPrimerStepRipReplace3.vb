Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Third page of the primer; it works exactly like the other pages, with page_3 as the only
''' difference in its lookup key.
''' </summary>
Public Class ChangeManagementPrimerStepRipReplace3
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Handles the control's own Load event, so the lookup read in LoadData happens each time Load
    ''' fires rather than in the constructor.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepRipReplace3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Load the RichEdit control with all of the tool data for this section.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' The stored value is read as RTF, and assigning it replaces everything the rich edit
        ' control held before with this page's formatted text.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_ripreplaces_page_3")
    End Sub

    ''' <summary>
    ''' Save any user entered data for this section.  Nothing to save for this section.
    ''' </summary>
    Public Overrides Sub SaveData()

    End Sub

    ''' <summary>
    ''' Validate any user entered data for this section.  Nothing to validate for this section.
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function ValidateData() As Boolean
        ' With no user input to check, validation always succeeds here.
        Return True
    End Function

End Class
