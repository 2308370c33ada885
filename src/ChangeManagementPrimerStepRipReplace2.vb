Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' Second page of the primer; it differs from the other three pages only in the lookup key it
''' reads, which ends in page_2.
''' </summary>
Public Class ChangeManagementPrimerStepRipReplace2
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

''' <summary>
''' Runs LoadData whenever the Load event fires, so the text shown comes straight from the lookup
''' store and is never cached in this class.
''' </summary>
Private Sub ChangeManagementPrimerStepRipReplace2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    LoadData()
End Sub

    ''' <summary>
    ''' Load the RichEdit control with all of the tool data for this section.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' The key passed with the ChangeManagementPrimer tool picks this page's text, and
        ' assigning RtfText swaps out the control's entire document for it.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_ripreplaces_page_2")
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
        ' Nothing here can be invalid, so this page always reports success.
        Return True
    End Function

End Class
