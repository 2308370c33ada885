Imports DevExpress.XtraEditors


''' <summary>
''' Builds a program-selection step at run time from the provider's stored Medicare and Medicaid
''' answers. On Load the instruction text is fetched first, then LoadData turns those answers into a
''' query on provider_incentive_program_descriptions. For each returned row it creates a checkbox
''' and an info icon in one of two flow panels, then restores earlier ticks through
''' GetSelectedPrograms. Clicking an icon loads that program's RTF description into
''' devRichEditControl, which Print hands to Common.PrintRichEditControl. SaveData writes one "1" or
''' "0" response per known program key, finding checkboxes by the name LoadData gave them, so the
''' naming in LoadData must match the lookups in the save and restore methods.
''' </summary>
Public Class ProviderIncentiveStepSelectPrograms
    Inherits ToolStepControl

    ''' <summary>
    ''' The tool instance goes to the base constructor before InitializeComponent creates the
    ''' designer controls.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' List of matching program lookup keys. 
    ''' </summary>
    ''' <remarks></remarks>
    Private Class matchingProgramLookupKeyItem
        ''' <summary>
        ''' Stays empty for any key that none of the five cases in LoadData recognises.
        ''' </summary>
        Public lookupKey As String = ""
        Public title As String = ""
    End Class

    ''' <summary>
    ''' Set only by LoadData: True when the description query returned rows, False when no program
    ''' applies or the query came back empty.
    ''' </summary>
    Private _isMatchingProgramsFound As Boolean = False
    ''' <summary>
    ''' Programs that apply for the physician (based on provider type specific in step 1)
    ''' </summary>
    ''' <remarks></remarks>
    Private _MatchingProgramLookupKeys As New List(Of matchingProgramLookupKeyItem)
    Private _providerState As String = ""
    Private _providerStateProgramURL As String = ""

    ''' <summary>
    ''' whether any of the programs is checked by the user. 
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property IsMatchingProgramsFound() As Boolean
        Get
            ' Only direct children of the two panels are scanned, and the info icons are skipped
            ' by the type test, so this is True as soon as any one program box is ticked. It is
            ' False when no box is ticked or none was ever created.
            For Each item As Control In FlowLayoutPanelLeft.Controls
                If TypeOf item Is CheckEdit Then
                    If CType(item, CheckEdit).Checked = True Then
                        Return True
                    End If
                End If
            Next
            For Each item As Control In FlowLayoutPanelRight.Controls
                If TypeOf item Is CheckEdit Then
                    If CType(item, CheckEdit).Checked = True Then
                        Return True
                    End If
                End If
            Next
            Return False
        End Get
    End Property

    Private Sub Provider_Incentive_Program_Selection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StepTitle = "Select Programs"
        Me.HidePageTitleInToolBanner = True
        ' The general instruction is loaded before LoadData so that LoadData's no-programs branch
        ' can replace it.
        Me.LoadInstructions("provider_incentive_program_selection_instruction")
        Me.LoadData()

        ' Runs after LoadData, so the dynamically added checkboxes and icons already exist when
        ' the tagged controls are configured.
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' The step always reports valid, so it never blocks moving on, even with nothing ticked.
        Return True   ' no required responses on this step only info
    End Function

    ''' <summary>
    ''' Each handler ignores sender and loads a fixed lookup key, which is why every program needs
    ''' its own handler. Only the Medicaid text gets the state link appended, and the caret is reset
    ''' to the start of the newly loaded text.
    ''' </summary>
    Private Sub devPictureInfo_Medicaid_EHR_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_program_selection_info_Medicaid_EHR")
        ProviderIncentiveCommon.AddMedicaidStateLink(devRichEditControl, ToolInstance.DB)
        devRichEditControl.Document.CaretPosition = devRichEditControl.Document.Range.Start
    End Sub
    Private Sub devPictureInfo_Medicare_EHR_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_program_selection_info_Medicare_EHR")
        devRichEditControl.Document.CaretPosition = devRichEditControl.Document.Range.Start

    End Sub
    Private Sub devPictureInfo_Medicare_PQRS_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_program_selection_info_Medicare_PQRS")
        devRichEditControl.Document.CaretPosition = devRichEditControl.Document.Range.Start

    End Sub
    Private Sub devPictureInfo_Medicare_ERX_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_program_selection_info_Medicare_ERX")
        devRichEditControl.Document.CaretPosition = devRichEditControl.Document.Range.Start

    End Sub
    Private Sub devPictureInfo_Primary_Care_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        devRichEditControl.RtfText = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, "provider_incentive_program_selection_info_Primary_Care_Incentive")
        devRichEditControl.Document.CaretPosition = devRichEditControl.Document.Range.Start
    End Sub

    Public Sub Print()
        ' Prints whatever description was last loaded into the rich edit control, or its empty
        ' initial content if no icon was clicked.
        Common.PrintRichEditControl(Me.devRichEditControl)
    End Sub


    Public Overrides Sub LoadData()
        Dim programSQL As String = ""

        Dim sql As String = ""

        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)

        ' The list is emptied so a repeat call starts it fresh.
        _MatchingProgramLookupKeys.Clear()
        ' IIf evaluates both branches, so GetResponse runs twice. An empty answer maps to 0, any
        ' other answer is converted to Integer, and a non-numeric answer makes that conversion
        ' fail.
        Dim providerMedicaid As Integer = IIf(ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicaid", 1) = "", 0, ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicaid", 1))
        Dim providerMedicare As Integer = IIf(ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicare", 1) = "", 0, ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_Medicare", 1))

        _providerState = ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Provider_State", 1)
        ' Each matching program adds a fragment ending in " or ". For example, Medicaid = 1 and
        ' Medicare = 0 gives the single fragment "key = 'Program_Medicaid_EHR' or ".
        If providerMedicaid = 1 Then
            programSQL &= "key = 'Program_Medicaid_EHR' or "
        End If

        If providerMedicare = 1 Then

            programSQL &= "key = 'Program_Medicare_EHR' or "
            programSQL &= "key = 'Program_Medicare_PQRS' or "
            programSQL &= "key = 'Program_Medicare_ERX' or "
            programSQL &= "key = 'Program_Primary_Care_Incentive' or "
        End If

        ' programSQL is either empty or holds at least one fragment, so this test only separates
        ' "no answer was 1" from "some answer was 1". The last four characters, the trailing " or
        ' ", are then cut off to leave a valid where clause.
        If programSQL.Length > 2 Then
            programSQL = programSQL.Substring(0, programSQL.Length - 4)
            ' The sortorder column sets the order in which rows become checkboxes, and so the
            ' top-to-bottom order within each panel.
            sql = "select * from provider_incentive_program_descriptions where " & programSQL & " order by sortorder"
            Dim DT As DataTable = ToolInstance.DB.GetContentDataTableFromSQL(sql)
            ' An empty result leaves early, so neither GetSelectedPrograms nor the no-programs
            ' instruction runs, and the general instruction stays in place.
            If DT.Rows.Count = 0 Then
                _isMatchingProgramsFound = False
                Exit Sub
            Else
                _isMatchingProgramsFound = True
            End If


            For Each DR As DataRow In DT.Rows
                Dim devCheckBox As New CheckEdit
                Dim devPicture As New PictureEdit
                Dim g As Graphics = devCheckBox.CreateGraphics()

                devCheckBox.Font = New Font("Segoe UI", 8.0F, FontStyle.Regular)
                ' This name is what GetProgramCheckboxValue searches for, while the Tag set below
                ' is what SetChecked and isChecked compare against; both carry the same key.
                devCheckBox.Name = "devCheckBox_" & DR.Item("key").ToString
                devCheckBox.Text = " " & DR.Item("program").ToString.Trim & " "
                ' The text is measured with a Graphics from the checkbox itself, and 15 pixels are
                ' added on top. For example, a measured width of 120.6 rounds to 121, which gives
                ' a width of 136.
                Dim programSize As SizeF = g.MeasureString(devCheckBox.Text, devCheckBox.Font)
                g.Dispose()
                devCheckBox.Margin = New System.Windows.Forms.Padding(0)
                devCheckBox.Padding = New System.Windows.Forms.Padding(0)

                devCheckBox.Width = CInt(programSize.Width) + 15
                devCheckBox.Tag = DR.Item("key")

                ' Pairs the trimmed program title with the lookup key of its description. A key
                ' not listed below keeps an empty lookupKey and its icon gets no click handler.
                Dim matchingProgram As New matchingProgramLookupKeyItem
                matchingProgram.title = DR.Item("program").ToString.Trim
                Select Case DR.Item("key")
                    Case "Program_Medicaid_EHR"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicaid_EHR_Click
                        matchingProgram.lookupKey = "provider_incentive_program_selection_info_Medicaid_EHR"
                    Case "Program_Medicare_EHR"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_EHR_Click
                        matchingProgram.lookupKey = "provider_incentive_program_selection_info_Medicare_EHR"
                    Case "Program_Medicare_PQRS"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_PQRS_Click
                        matchingProgram.lookupKey = "provider_incentive_program_selection_info_Medicare_PQRS"
                    Case "Program_Medicare_ERX"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_ERX_Click
                        matchingProgram.lookupKey = "provider_incentive_program_selection_info_Medicare_ERX"
                    Case "Program_Primary_Care_Incentive"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Primary_Care_Click
                        matchingProgram.lookupKey = "provider_incentive_program_selection_info_Primary_Care_Incentive"
                End Select
                _MatchingProgramLookupKeys.Add(matchingProgram)

                devPicture.Name = "devPic_" & DR.Item("key").ToString
                ' The Tag holds the program title rather than the key, so the checkbox-by-tag
                ' lookups never match an icon.
                devPicture.Image = My.Resources.info20_blue
                devPicture.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                devPicture.BackColor = Color.Transparent
                devPicture.Width = 20
                devPicture.Height = 20
                devPicture.Margin = New System.Windows.Forms.Padding(0)
                devPicture.Padding = New System.Windows.Forms.Padding(0)
                devPicture.ToolTip = "Click for a description of the " & DR.Item("program").ToString & " program"
                devPicture.Cursor = Cursors.Hand
                devPicture.TabStop = True
                devPicture.Tag = DR.Item("program").ToString
                Select Case DR.Item("key")
                    Case "Program_Medicaid_EHR"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicaid_EHR_Click
                    Case "Program_Medicare_EHR"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_EHR_Click
                    Case "Program_Medicare_PQRS"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_PQRS_Click
                    Case "Program_Medicare_ERX"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Medicare_ERX_Click
                    Case "Program_Primary_Care_Incentive"
                        AddHandler devPicture.Click, AddressOf devPictureInfo_Primary_Care_Click
                End Select

                ' Medicare programs are shown on the left and the others on the right
                Dim ledtCheckControlDataRow As Boolean = False
                ' Primary Care Incentive, although it is queried under the Medicare answer, goes
                ' right together with Medicaid EHR. Any unrecognised key keeps the False default
                ' and also lands on the right.
                Select Case DR.Item("key")

                    Case "Program_Medicaid_EHR"
                        ledtCheckControlDataRow = False

                    Case "Program_Medicare_EHR"
                        ledtCheckControlDataRow = True

                    Case "Program_Medicare_PQRS"
                        ledtCheckControlDataRow = True

                    Case "Program_Medicare_ERX"
                        ledtCheckControlDataRow = True

                    Case "Program_Primary_Care_Incentive"
                        ledtCheckControlDataRow = False
                End Select
                If ledtCheckControlDataRow = True Then
                    Me.FlowLayoutPanelLeft.Controls.Add(devCheckBox)
                    Me.FlowLayoutPanelLeft.Controls.Add(devPicture)
                    ' A flow break after each icon puts every checkbox and icon pair on its own
                    ' row.
                    FlowLayoutPanelLeft.SetFlowBreak(devPicture, True)
                Else
                    Me.FlowLayoutPanelRight.Controls.Add(devCheckBox)
                    Me.FlowLayoutPanelRight.Controls.Add(devPicture)
                    FlowLayoutPanelRight.SetFlowBreak(devPicture, True)
                End If


            Next

            'previous saved settings - careful calling before checkboxes are created
            GetSelectedPrograms()
        Else      ' no programs match
            _isMatchingProgramsFound = False
            ' With no programs, the instruction label is moved down 30 pixels and its text is
            ' replaced by the no-programs message.
            lblInstruction.Top += 30
            Me.LoadInstructions("provider_incentive_program_selection_no_programs_instruction")
        End If


    End Sub


    Private Sub LoadInstructions(ByVal key As String)

        ' The label allows HTML strings, so the looked-up text is shown with that formatting.
        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ProviderIncentive, key)

    End Sub

    Private Function GetProgramCheckboxValue(ByVal programKey As String) As String
        ' Find searches nested controls too. It returns "1" or "0" for a box found in the left
        ' panel, then the right one, and Nothing when the program was never offered and has no
        ' checkbox.
        If FlowLayoutPanelLeft.Controls.Find("devCheckBox_" & programKey, True).Length > 0 Then
            Dim ctrl As CheckEdit = FlowLayoutPanelLeft.Controls.Find("devCheckBox_" & programKey, True)(0)
            If ctrl.Checked = True Then
                Return "1"
            Else
                Return "0"
            End If
        ElseIf FlowLayoutPanelRight.Controls.Find("devCheckBox_" & programKey, True).Length > 0 Then
            Dim ctrl As CheckEdit = FlowLayoutPanelRight.Controls.Find("devCheckBox_" & programKey, True)(0)
            If ctrl.Checked = True Then
                Return "1"
            Else
                Return "0"
            End If
        Else
            Return Nothing
        End If
    End Function

    Public Overrides Sub SaveData()


        ' All five keys are always written, and a program that has no checkbox is saved as "0".
        ' For example, a provider now offered only Medicaid EHR gets "0" stored for the four
        ' Medicare keys, replacing any earlier "1". GetProgramCheckboxValue runs twice per key
        ' because IIf evaluates both branches.
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Program_Medicaid_EHR", IIf(GetProgramCheckboxValue("Program_Medicaid_EHR") Is Nothing, "0", GetProgramCheckboxValue("Program_Medicaid_EHR")), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Program_Medicare_EHR", IIf(GetProgramCheckboxValue("Program_Medicare_EHR") Is Nothing, "0", GetProgramCheckboxValue("Program_Medicare_EHR")), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Program_Medicare_PQRS", IIf(GetProgramCheckboxValue("Program_Medicare_PQRS") Is Nothing, "0", GetProgramCheckboxValue("Program_Medicare_PQRS")), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Program_Medicare_ERX", IIf(GetProgramCheckboxValue("Program_Medicare_ERX") Is Nothing, "0", GetProgramCheckboxValue("Program_Medicare_ERX")), 1)


        ToolInstance.DB.SaveResponse(Common.Tools.ProviderIncentive, "Program_Primary_Care_Incentive", IIf(GetProgramCheckboxValue("Program_Primary_Care_Incentive") Is Nothing, "0", GetProgramCheckboxValue("Program_Primary_Care_Incentive")), 1)
    End Sub


    Private Function isChecked(ByVal key As String) As String
        ' Returns "0" when no checkbox Tag equals the key.
        Dim retVal As String = "0"

        ' strip unused prefix
        key = key.Replace("program_", "")

        For Each ctrl As Control In FlowLayoutPanelLeft.Controls
            If TypeOf ctrl Is CheckEdit Then
                If ctrl.Tag = key Then
                    If CType(ctrl, CheckEdit).Checked = True Then
                        retVal = "1"
                    Else
                        retVal = "0"
                    End If
                    Exit For
                End If
            End If
        Next
        ' Exit For leaves only the left loop, so the right panel is still searched, and a match
        ' there sets the final value.
        For Each ctrl As Control In FlowLayoutPanelRight.Controls
            If TypeOf ctrl Is CheckEdit Then
                If ctrl.Tag = key Then
                    If CType(ctrl, CheckEdit).Checked = True Then
                        retVal = "1"
                    Else
                        retVal = "0"
                    End If
                    Exit For
                End If
            End If
        Next


        Return retVal
    End Function


    ''' <summary>
    ''' Only ever ticks a box, never clears one. It affects the first box per panel whose Tag equals
    ''' the key and does nothing when the program has no checkbox.
    ''' </summary>
    Private Sub SetChecked(ByVal key As Object)
        For Each ctrl As Control In FlowLayoutPanelLeft.Controls
            If TypeOf ctrl Is CheckEdit Then
                If ctrl.Tag = key Then
                    CType(ctrl, CheckEdit).Checked = True
                    Exit For
                End If
            End If
        Next
        For Each ctrl As Control In FlowLayoutPanelRight.Controls
            If TypeOf ctrl Is CheckEdit Then
                If ctrl.Tag = key Then
                    CType(ctrl, CheckEdit).Checked = True
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Must run after LoadData has created the checkboxes, or every SetChecked call finds nothing.
    ''' Only a stored "1" ticks a box; "0", an empty answer or any other value leaves the new,
    ''' unticked box as it is.
    ''' </summary>
    Public Sub GetSelectedPrograms()

        ' "Program_Medicaid_EHR" = "1" (for selected, "0" for not selected)

        If ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Medicaid_EHR", 1) = "1" Then
            SetChecked("Program_Medicaid_EHR")
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Medicare_EHR", 1) = "1" Then
            SetChecked("Program_Medicare_EHR")
        End If
        If ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Medicare_PQRS", 1) = "1" Then
            SetChecked("Program_Medicare_PQRS")
        End If
        If ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Medicare_ERX", 1) = "1" Then
            SetChecked("Program_Medicare_ERX")
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.ProviderIncentive, "Program_Primary_Care_Incentive", 1) = "1" Then
            SetChecked("Program_Primary_Care_Incentive")
        End If

    End Sub

End Class
