Imports System.ComponentModel
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

''' <summary>
''' First page of the primer; the three sibling page classes match it except for the number at the
''' end of their lookup key.
''' </summary>
Public Class ChangeManagementPrimerStepRipReplace1
    Inherits ToolStepRichEditControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Every Load event runs LoadData again, so the page text is read fresh from the lookup store
    ''' each time instead of being kept from an earlier load.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepRipReplace1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    ''' <summary>
    ''' Load the RichEdit control with all of the tool data for this section.
    ''' </summary>
    Public Overrides Sub LoadData()
        ' Setting RtfText replaces the whole document with the stored value, which must be RTF
        ' markup, so any content the control held before is discarded.
        Me.devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ChangeManagementPrimer, "change_management_primer_ripreplaces_page_1")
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
        ' The page takes no input, so validation always passes.
        Return True
    End Function

End Class
