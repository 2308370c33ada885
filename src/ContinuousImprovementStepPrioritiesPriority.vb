''' <summary>
''' Questionnaire step whose answers all go through ToolInstance.DB, keyed by the
''' ContinuousImprovement tool and a response name, always with 1 as the last argument; LoadData and
''' SaveData must use the same response names or saved answers will not come back.
''' </summary>
Public Class ContinuousImprovementStepPrioritiesPriority
    Inherits ToolStepControl
    ' Step 2 - Priorities form to Toolkit Form and Dashboard

    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' LoadDropdowns runs before LoadData so the vendor lookup already has its rows when its saved
    ''' value is assigned.
    ''' </summary>
    Private Sub PracticeProfileStepPriorities_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' A. Set help topic
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_practice_priority", "Practice Priority")

        ' C. Load instructions for the step
        LoadInstructions()

        ' D. Initialize dropdowns
        LoadDropdowns()

        ' E. Load data
        LoadData()


    End Sub
    Public Sub LoadInstructions()
    End Sub
    Public Sub LoadDropdowns()
        ' The rows must expose Display and Value members, because the designer binds DisplayMember
        ' to "Display" and ValueMember to "Value".
        cmbVendorSelected.Properties.DataSource = ToolInstance.DB.GetYesNoValues
    End Sub
    Public Overrides Sub LoadData()

        ' The radio items carry Integer values 1 to 4, so the stored text is converted with CInt
        ' to match one; for example, "3" selects the PCMH item. A non-numeric or empty response
        ' leaves the group unselected, which ValidateData then rejects.
        If IsNumeric(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "practice_priority_code", 1)) Then _
            RadioGroupPracticePriority.EditValue = CInt(ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "practice_priority_code", 1))

        txtPracticePriorityText.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "practice_priority_text", 1)
        ' Setting these EditValues raises the EditValueChanged handlers below, so loading also
        ' refreshes the duration label.
        DateEditStart.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "implementation_start_date", 1)
        DateEditGoLive.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "implementation_go_live_date", 1)
        cmbVendorSelected.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "vendor_selected", 1)
        txtVendorName.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "vendor_name", 1)

    End Sub

    Public Overrides Sub SaveData()

        ' Every answer is stored as text; CStr turns a Nothing EditValue into an empty string.
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "practice_priority_code", CStr(RadioGroupPracticePriority.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "practice_priority_text", txtPracticePriorityText.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "implementation_start_date", CStr(DateEditStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "implementation_go_live_date", CStr(DateEditGoLive.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "vendor_selected", CStr(cmbVendorSelected.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "vendor_name", txtVendorName.Text, 1)

    End Sub
    ''' <summary>
    ''' Only the priority is required; the dates, vendor and free text may stay blank.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        'Validate data. If error return false
        If RadioGroupPracticePriority.EditValue Is Nothing Then
            Common.ShowMessage(Common.Tools.ContinuousImprovement, _
                                      "Please select a priority.", _
                                      MessageBoxButtons.OK, _
                                      MessageBoxIcon.Information, _
                                      MessageBoxDefaultButton.Button1)
            Return False
        End If
        Return True
    End Function

    Private Sub DateEditStart_EditValueChanged(ByVal sender As Object, _
                                               ByVal e As EventArgs) _
        Handles DateEditStart.EditValueChanged

        ' Both date handlers pass the same pair of editors, so the label reflects the current
        ' start and go-live dates whichever one changed; lblDuration starts hidden in the
        ' designer.
        Common.DisplayDateDuration(DateEditStart, DateEditGoLive, lblDuration, "Your duration is ")

    End Sub

    Private Sub DateEditGoLive_EditValueChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
        Handles DateEditGoLive.EditValueChanged

        Common.DisplayDateDuration(DateEditStart, DateEditGoLive, lblDuration, "Your duration is ")

    End Sub

    Private Sub lblPracticeName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblPracticeName.Click


    End Sub

    ''' <summary>
    ''' The hand cursor shows while the pointer is over the priority question label; these two
    ''' handlers are wired to lblPracticeName.
    ''' </summary>
    Private Sub lblEHRChampion_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblPracticeName.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblEHRChampion_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles lblPracticeName.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

End Class
