Public Class PracticeProfileStepPriorities

    Public Sub New(ByVal toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Instructions and the Yes/No list are loaded before LoadData, so the vendor lookup already
    ''' has its data source when LoadData gives it a stored value.
    ''' </summary>
    Private Sub PracticeProfileStepPriorities_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_practice_priority", "Practice Priority")


        LoadInstructions()

        LoadDropdowns()

        LoadData()

    End Sub

    Public Sub LoadInstructions()
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Tools.PracticeProfile, "practice_profile_priorities_instruction")
    End Sub

    Public Sub LoadDropdowns()
        cmbVendorSelected.Properties.DataSource = ToolInstance.DB.GetYesNoValues
    End Sub

    Public Overrides Sub LoadData()

        ' A blank or non-numeric stored code is skipped and leaves the radio group with no
        ' selection, which ValidateData then rejects; only a numeric string is converted to the
        ' Integer item values 1 to 4.
        If IsNumeric(ToolInstance.DB.GetResponse(Tools.PracticeProfile, "practice_priority_code", 1)) Then
            RadioGroupPracticePriority.EditValue = CInt(ToolInstance.DB.GetResponse(Tools.PracticeProfile, "practice_priority_code", 1))
        End If
        txtPracticePriorityText.Text = ToolInstance.DB.GetResponse(Tools.PracticeProfile, "practice_priority_text", 1)
        ' Setting either date editor raises its EditValueChanged handler, so loading stored dates
        ' also refreshes lblDuration.
        DateEditStart.EditValue = ToolInstance.DB.GetResponse(Tools.PracticeProfile, "implementation_start_date", 1)
        DateEditGoLive.EditValue = ToolInstance.DB.GetResponse(Tools.PracticeProfile, "implementation_go_live_date", 1)
        cmbVendorSelected.EditValue = ToolInstance.DB.GetResponse(Tools.PracticeProfile, "vendor_selected", 1)
        txtVendorName.Text = ToolInstance.DB.GetResponse(Tools.PracticeProfile, "vendor_name", 1)

    End Sub

    ''' <summary>
    ''' Every answer is saved as text under the same key and index 1 that LoadData reads, so
    ''' renaming a key here must be matched there.
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "practice_priority_code", CStr(RadioGroupPracticePriority.EditValue), 1)
        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "practice_priority_text", txtPracticePriorityText.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "implementation_start_date", CStr(DateEditStart.EditValue), 1)
        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "implementation_go_live_date", CStr(DateEditGoLive.EditValue), 1)
        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "vendor_selected", CStr(cmbVendorSelected.EditValue), 1)
        ToolInstance.DB.SaveResponse(Tools.PracticeProfile, "vendor_name", txtVendorName.Text, 1)


    End Sub

    ''' <summary>
    ''' Only the top priority is required; the remaining answers may be left empty and the step
    ''' still passes.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        ValidateData = True

        If RadioGroupPracticePriority.EditValue Is Nothing Then
            ShowMessage(Tools.PracticeProfile, "Please select a priority.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Both date handlers make the same call, so the duration label follows whichever date the user
    ''' changes last.
    ''' </summary>
    Private Sub DateEditStart_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditStart.EditValueChanged
        DisplayDateDuration(DateEditStart, DateEditGoLive, lblDuration, "Your duration is ")
    End Sub

    Private Sub DateEditGoLive_EditValueChanged(sender As Object, e As EventArgs) Handles DateEditGoLive.EditValueChanged
        DisplayDateDuration(DateEditStart, DateEditGoLive, lblDuration, "Your duration is ")
    End Sub


    ''' <summary>
    ''' Clicking the question label opens the same help topic that Load registers for the help
    ''' panel.
    ''' </summary>
    Private Sub lblPracticeName_Click(sender As Object, e As EventArgs) Handles lblPracticeName.Click
        ToolInstance.DisplayHelp("help_practice_priority", "Practice Priority")
    End Sub


    ''' <summary>
    ''' The hand cursor shows that the question label is clickable; the matching MouseLeave handler
    ''' restores the default cursor.
    ''' </summary>
    Private Sub lblEHRChampion_MouseEnter(sender As Object, e As EventArgs) Handles lblPracticeName.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblEHRChampion_MouseLeave(sender As Object, e As EventArgs) Handles lblPracticeName.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
