Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Fourth page of the primer; it shares all logic with the earlier pages and only reads a different
''' lookup key ending in page_4.
''' </summary>
Public Class ChangeManagementPrimerStepRipReplace4
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Each Load event calls LoadData, so the page shows whatever the lookup store holds at that
    ''' moment for this key.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepRipReplace4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Load the RichEdit control with all of the tool data for this section.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' The tool and key together select the stored RTF, and assigning RtfText replaces the full
        ' document, dropping anything shown before.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_ripreplaces_page_4")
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
        ' There is no entered data on this page, so it always reports valid.
        Return True
    End Function

End Class
