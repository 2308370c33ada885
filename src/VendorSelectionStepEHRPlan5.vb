Imports DevExpress.XtraEditors
''' <summary>
''' Wizard step holding three free-text goals, each kept in the VendorSelection store under its own
''' response key with index 1.
''' </summary>
Public Class VendorSelectionStepEHRPlan5

    Inherits RendaVia.ToolStepControl

    ''' <summary>
    ''' Constructor.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        StepTitle = "Your EHR System"

        ' The memos are filled from the store before AutoConfigureTaggedControls runs over the
        ' tagged controls.
        LoadData()
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    Public Overrides Sub LoadData()
        With ToolInstance
            ' These keys and the index 1 must match those in SaveData, or a saved answer would not
            ' reappear when the step reloads.
            devMemoFunctionality.Text = .DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_functionality", 1)
            devMemoUsability.Text = .DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_usability", 1)
            devMemoOther.Text = .DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_other", 1)
        End With


    End Sub

    Public Overrides Sub SaveData()
        With ToolInstance
            ' EditValue is converted with CStr before saving, using the same three keys that
            ' LoadData reads.
            .DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_functionality", CStr(devMemoFunctionality.EditValue), 1)
            .DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_usability", CStr(devMemoUsability.EditValue), 1)
            .DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_other", CStr(devMemoOther.EditValue), 1)
        End With
    End Sub

    Public Overrides Function ValidateData() As Boolean


        ' No input blocks this step, so validation always passes.
        Return True
    End Function

    ''' <summary>
    ''' Print handler method.
    ''' </summary>
    Public Sub Print()


    End Sub

    Private Sub DisplayToolTip(sender As Object, e As System.EventArgs) Handles lblUsability.Click, lblFunctionality.Click
        Dim args As New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim title As String = ""
        Dim text As String = ""
        Dim img As String = ""

        ' Only lblFunctionality and lblUsability are wired to this handler, so lblOther clicks
        ' never reach it.
        Select Case DirectCast(sender, Control).Name
            Case "lblFunctionality"
                title = "Functionality Goals (features)"
                ' The help text is looked up under the same key as the answer and converted from
                ' RTF to plain text for the tooltip.
                text = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_functionality"))
            Case "lblUsability"
                title = "Usability Goals (speed and ease of use)"
                text = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Common.Tools.Help, "practice_ehr_usability"))

        End Select

        ' An empty lookup is replaced with a fallback message, so the tooltip always shows some
        ' text.
        If text = "" Then
            text = "No help found for this topic."
            img = ""
        End If

        ' The args are filled here before ShowHint displays them.
        Common.ConfigureSuperToolTip(ToolTipController1, args, title, text, img, Nothing)
        ToolTipController1.ShowHint(args)
    End Sub

End Class
