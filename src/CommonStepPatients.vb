''' <summary>
''' Hosts one wizard step as a user control on the tool's scrolling area. On load it fills the year
''' list, the instruction text and the figures for the default year. Each change of year first
''' writes the figures on screen to the year that was showing, then reads the new year. The eight
''' age-band editors keep the total label current. The patient-visits figure is stored with the
''' bands but is never added into that total.
''' </summary>
Public Class CommonStepPatients

    ''' <summary>
    ''' Built in LoadDropDowns from today's date and the tool database; it supplies both the list of
    ''' selectable years and the year selected by default.
    ''' </summary>
    Dim _fiscalYear As FiscalYear
    Dim yearlabel As String
    Dim yearlabel1 As String
    ''' <summary>
    ''' Year whose figures are currently in the editors. The year-change handler writes the
    ''' on-screen values under this year, not the newly chosen one, and then moves it forward; Load
    ''' seeds it once the first year has been shown.
    ''' </summary>
    Dim yearvalue As Integer


    Public Sub New(ByVal toolInstance As ToolControl)
        'NOTE If toolInstance variable has already been set for 
        '     the ToolStep base class by the base class, you can just call the New constructor without
        '    passing it the toolInstance argument.
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub PracticeProfileStepPatients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Patient Mix"
        ' Only when the step runs inside PracticeProfileTool is the page title kept out of the
        ' tool banner; other hosts keep their default.
        If Me.ToolInstance.Name = "PracticeProfileTool" Then Me.HidePageTitleInToolBanner = True
        Me.ToolInstance.HelpPanelAvailable = True
        Me.ToolInstance.SetHelpTopic("help_ehr_patients", "Patient Mix")

        ' Keeps the designer captions of the two labels before any loading changes the screen.
        yearlabel = LblPatientVisits.Text
        yearlabel1 = LblPatientmix.Text

        ' Order matters: the year must be selected before LoadData, which reads figures for
        ' whatever year the lookup holds.
        LoadDropDowns()
        LoadInstructions()
        LoadData()
        Me.AutoConfigureTaggedControls(False, False, False, False, False) 'MUST be called after LoadDropDowns() as it populates Provider dropdown

        ' Set last so that the first year change saves the loaded figures back to the year they
        ' came from.
        yearvalue = devLookUpEditYear.EditValue
    End Sub

    Public Sub LoadInstructions()
        ' Replaces the designer placeholder with the text stored under the shared,
        ' non-tool-specific key "patients_instruction".
        Me.lblInstruction.Text = Me.ToolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "patients_instruction")
    End Sub

    Public Sub LoadDropDowns()

        _fiscalYear = New FiscalYear(Today.Date, Me.ToolInstance.DB)
        ' The lookup shows the "Display" column and returns "Value", so EditValue is the year
        ' value passed to the patient-mix read and save calls.
        devLookUpEditYear.Properties.DataSource = Me.ToolInstance.DB.GetYearValues(_fiscalYear)
        devLookUpEditYear.EditValue = _fiscalYear.StartYear
    End Sub

    Public Overrides Sub LoadData()
        Dim dt As DataTable
        ' Rows are read by position, with the figure in column 1: rows 0 to 7 are the age bands
        ' from youngest to oldest, and row 8 is total visits. Any non-empty result is therefore
        ' expected to hold at least nine rows in that order.
        dt = Me.ToolInstance.DB.GetPatientMixData(devLookUpEditYear.EditValue, 1)
        ' With no stored rows every editor is reset to 0. Without this, moving to a year with no
        ' saved figures would leave the previous year's numbers on screen, and the next year
        ' change would save them under the new year.
        If dt.Rows.Count > 0 Then
            'BirthTo9
            Me.SpinEditBirthTo9.EditValue = dt.Rows(0)(1)
            'TenTo19
            Me.SpinEdit10To19.EditValue = dt.Rows(1)(1)
            'TwentyTo29
            Me.SpinEdit20to29.EditValue = dt.Rows(2)(1)
            'ThirtyTo39
            Me.SpinEdit30To39.EditValue = dt.Rows(3)(1)
            'FortyTo49
            Me.SpinEdit40To49.EditValue = dt.Rows(4)(1)
            'FiftyTo59
            Me.SpinEdit50To59.EditValue = dt.Rows(5)(1)
            'SixtyTo64
            Me.SpinEdit60To64.EditValue = dt.Rows(6)(1)
            'SixtyFiveandolder
            Me.SpinEdit65AndOlder.EditValue = dt.Rows(7)(1)
            'PatientVisitsPast12Months
            Me.devSpinEditPVisits.EditValue = dt.Rows(8)(1)
        Else
            'BirthTo9
            Me.SpinEditBirthTo9.EditValue = 0
            'TenTo19
            Me.SpinEdit10To19.EditValue = 0
            'TwentyTo29
            Me.SpinEdit20to29.EditValue = 0
            'ThirtyTo39
            Me.SpinEdit30To39.EditValue = 0
            'FortyTo49
            Me.SpinEdit40To49.EditValue = 0
            'FiftyTo59
            Me.SpinEdit50To59.EditValue = 0
            'SixtyTo64
            Me.SpinEdit60To64.EditValue = 0
            'SixtyFiveandolder
            Me.SpinEdit65AndOlder.EditValue = 0
            'PatientVisitsPast12Months
            Me.devSpinEditPVisits.EditValue = 0

        End If
    End Sub

    ''' <summary>
    ''' Writes all nine figures for the currently selected year, one call per storage key. The keys
    ''' match those used by the year-change handler, so either path updates the same records.
    ''' </summary>
    Public Overrides Sub SaveData()
        'BirthTo9
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEditBirthTo9.EditValue, "patients_birth_to_9_num", 1)

        'TenTo19
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit10To19.EditValue, "patients_10_to_19_num", 1)

        'TwentyTo29
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit20to29.EditValue, "patients_20_to_29_num", 1)

        'ThirtyTo39
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit30To39.EditValue, "patients_30_to_39_num", 1)

        'FortyTo49
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit40To49.EditValue, "patients_40_to_49_num", 1)

        'FiftyTo59
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit50To59.EditValue, "patients_50_to_59_num", 1)

        'SixtyTo64
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit60To64.EditValue, "patients_60_to_64_num", 1)

        'SixtyFiveandolder
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, SpinEdit65AndOlder.EditValue, "patients_65_and_older_num", 1)

        'PatientVisitsPast12Months
        Me.ToolInstance.DB.SavePatientMix(devLookUpEditYear.EditValue, devSpinEditPVisits.EditValue, "patients_visits", 1)

    End Sub

    Public Overrides Function ValidateData() As Boolean
        Dim valErrorMsg As String = ""

        If valErrorMsg <> "" Then
            ShowMessage(Tools.PracticeProfile, valErrorMsg, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Every age-band handler recomputes the full sum rather than adjusting by the change. Visits
    ''' are left out. For example, bands of 5, 10, 0, 0, 0, 0, 3 and 2 give a label of "20". Setting
    ''' values in LoadData fires these handlers, so the total follows a year switch too.
    ''' </summary>
    Private Sub SpinEditBirthTo9_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEditBirthTo9.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit10To19_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit10To19.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit20to29_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit20to29.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit30To39_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit30To39.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit40To49_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit40To49.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit50To59_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit50To59.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit65AndOlder_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit65AndOlder.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    Private Sub SpinEdit60To64_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEdit60To64.EditValueChanged
        lblPatientTotal.Text = SpinEditBirthTo9.EditValue + SpinEdit10To19.EditValue + SpinEdit20to29.EditValue + SpinEdit30To39.EditValue + SpinEdit40To49.EditValue + SpinEdit50To59.EditValue + SpinEdit60To64.EditValue + SpinEdit65AndOlder.EditValue
    End Sub

    ''' <summary>
    ''' LabelControl15 is hidden in the designer, so this and the two cursor handlers only act if
    ''' the label is made visible.
    ''' </summary>
    Private Sub LabelControl15_Click(sender As System.Object, e As System.EventArgs) Handles LabelControl15.Click
        ToolInstance.DisplayHelp("help_ehr_patients", "Patients")
    End Sub

    ''' <summary>
    ''' Changes the cursor of the whole step, not just the label, while the pointer is over the
    ''' label; the MouseLeave handler restores it.
    ''' </summary>
    Private Sub lblhelp_MouseEnter(sender As System.Object, e As System.EventArgs) Handles LabelControl15.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblhelp_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LabelControl15.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Before loading the newly chosen year, saves the editors under yearvalue, which is the year
    ''' they were loaded for. Reversing the order would let LoadData overwrite the unsaved figures
    ''' before they are written.
    ''' </summary>
    Private Sub devLookUpEditYear_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
        If yearvalue <> 0 Then
        'BirthTo9
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEditBirthTo9.EditValue, "patients_birth_to_9_num", 1)

        'TenTo19
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit10To19.EditValue, "patients_10_to_19_num", 1)

        'TwentyTo29
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit20to29.EditValue, "patients_20_to_29_num", 1)

        'ThirtyTo39
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit30To39.EditValue, "patients_30_to_39_num", 1)

        'FortyTo49
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit40To49.EditValue, "patients_40_to_49_num", 1)

        'FiftyTo59
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit50To59.EditValue, "patients_50_to_59_num", 1)

        'SixtyTo64
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit60To64.EditValue, "patients_60_to_64_num", 1)

        'SixtyFiveandolder
        Me.ToolInstance.DB.SavePatientMix(yearvalue, SpinEdit65AndOlder.EditValue, "patients_65_and_older_num", 1)

        'PatientVisitsPast12Months
        Me.ToolInstance.DB.SavePatientMix(yearvalue, devSpinEditPVisits.EditValue, "patients_visits", 1)
        End If


        ' Loads the new year first and then records it, so the next change saves to this year.
        LoadData()
        yearvalue = devLookUpEditYear.EditValue

    End Sub

    ''' <summary>
    ''' Keeps the help link visible exactly when the tool's help panel is closed, and hides it while
    ''' the panel is open.
    ''' </summary>
    Private Sub ShowHideHelpLink(ByVal sender As Object, ByVal e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        If Not e.HelpPanelVisible Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

    Private Sub lblHelpLink_Click_1(sender As System.Object, e As System.EventArgs) Handles lblHelpLink.Click
        ' Opens the same topic that Load registers with SetHelpTopic.
        ToolInstance.DisplayHelp("help_ehr_patients", "Patient Mix")
    End Sub
End Class
