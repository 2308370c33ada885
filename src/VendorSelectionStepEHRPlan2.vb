Imports DevExpress.XtraEditors
Imports DevExpress.Utils

''' <summary>
''' Wizard step that records two free-text answers about the current practice management system:
''' keeping it, or switching to a new one. Both answers are stored as VendorSelection responses
''' under fixed keys. The Load handler sets the title, fills both memos through LoadData, then calls
''' AutoConfigureTaggedControls. SaveData writes the memo values back under the same keys, so the
''' keys in LoadData and SaveData must stay paired. Clicking either option label shows a tooltip
''' whose text is looked up in the Help table under that option's key.
''' </summary>
Public Class VendorSelectionStepEHRPlan2

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        StepTitle = "Your Current Practice Management System"
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        devMemoCurrentPMS.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_currentpms", 1)
        devMemoNewPMS.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_newpms", 1)
    End Sub
    Public Overrides Sub SaveData()
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_currentpms", CStr(devMemoCurrentPMS.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_newpms", CStr(devMemoNewPMS.EditValue), 1)
    End Sub

    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()

    End Sub

    Private Sub DisplayToolTip(sender As Object, e As EventArgs) Handles lblNew.Click, lblCurrent.Click
        Dim args As New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim headerText As String = ""
        Dim helpText As String = ""
        Dim popoutText As String = ""

        ' The clicked label's Name picks the header and help key. A sender matching neither case
        ' leaves helpText empty, and the fallback below handles that.
        Select Case CType(sender, Control).Name
            Case "lblCurrent"
                headerText = "Keep the current PMS"
                helpText = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_currentpms"))

            Case "lblNew"
                headerText = "Switch to new PMS"
                helpText = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_newpms"))

        End Select

        ' Help that is missing, or that converts to an empty string, is replaced by a fixed
        ' message so the tooltip never shows blank.
        If helpText = "" Then
            helpText = "No help found for this topic."
            popoutText = ""
        End If

        '' setup args here!
        Common.ConfigureSuperToolTip(ToolTipController1, args, headerText, helpText, popoutText, Nothing)

        '' This is the primary method for showing a tooltip window -- well, it will show a window for ANY tooltip -- just pass the args you created!
        ToolTipController1.ShowHint(args)
    End Sub
End Class
