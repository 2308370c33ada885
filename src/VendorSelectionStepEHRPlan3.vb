''' <summary>
''' Fills four memo editors with the practice's answers on reaching patient data from home, a
''' hospital, a smart phone and other locations, and writes them back under the same keys. On Load,
''' LoadData fills the editors before the step title is set and the tagged controls are configured.
''' Each response key and the trailing 1 must match between LoadData and SaveData, or a saved answer
''' will not come back. Clicking one of the four question labels shows a hint built from that key's
''' help text.
''' </summary>
Public Class VendorSelectionStepEHRPlan3
    Inherits ToolStepControl

    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub PracticeProfileStepIntroduction_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        LoadData()

        StepTitle = "Accessing Patient Data Outside the Office"
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub
    ''' <summary>
    ''' Keys here pair one-to-one with those in SaveData and with the help keys in DisplayToolTip.
    ''' </summary>
    Public Overrides Sub LoadData()
        Me.devMemoHome.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_home", 1)
        Me.devMemoHospital.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_hospital", 1)
        Me.devMemoPhone.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_phone", 1)
        Me.devMemoOtherlocations.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_ehr_otherlocations", 1)
    End Sub

    ''' <summary>
    ''' Each editor's EditValue goes through CStr, so an editor with no value passes Nothing rather
    ''' than an empty string.
    ''' </summary>
    Public Overrides Sub SaveData()
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_home", CStr(Me.devMemoHome.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_hospital", CStr(Me.devMemoHospital.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_phone", CStr(Me.devMemoPhone.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_ehr_otherlocations", CStr(Me.devMemoOtherlocations.EditValue), 1)
    End Sub

    ''' <summary>
    ''' Any answer, including all four left blank, is accepted.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Public Sub Print()
    End Sub

    ''' <summary>
    ''' The branch is chosen by the sender's Name, so a label renamed in the designer matches no
    ''' Case and shows an empty heading with the fallback text.
    ''' </summary>
    Private Sub DisplayToolTip(sender As Object, e As EventArgs) Handles lblHome.Click, lblOther.Click, lblSmartPhone.Click, lblHospital.Click
        Dim tooltipEventArgs As New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim instructions As String = ""
        Dim helpContent As String = ""
        Dim vendorField As String = ""
        Select Case CType(sender, Control).Name
            Case "lblHome"
                instructions = "From Home"
                helpContent = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_home"))
            Case "lblHospital"
                instructions = "From a Hospital"
                helpContent = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_hospital"))
            Case "lblSmartPhone"
                instructions = "From a Smart Phone"
                helpContent = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_phone"))
            Case "lblOther"
                instructions = "From Other Locations"
                helpContent = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_otherlocations"))

        End Select

        ' A missing topic, or RTF that converts to no text, gets the fallback message; vendorField
        ' is always empty here.
        If helpContent = "" Then
            helpContent = "No help found for this topic."
            vendorField = ""
        End If

        ConfigureSuperToolTip(ToolTipController1, tooltipEventArgs, _
                                instructions, helpContent, _
                                vendorField, Nothing)
        ToolTipController1.ShowHint(tooltipEventArgs)
    End Sub
End Class
