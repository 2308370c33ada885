''' <summary>
''' Shows one continuous-improvement step: a fixed staff profile grid and instruction text, with the
''' tool's help panel pointed at the patients-per-practitioner topic. On load it sets the help
''' topic, reads the instruction text through the tool's DB lookup, calls the empty LoadData, then
''' builds and binds the grid. The grid is rebuilt on every load with fourteen role rows whose
''' count, FTE and rate cells start empty. The grid computes its Total column as FTECount times
''' LaborRate, so 2.5 FTE at a rate of 40 shows 100. LoadData, SaveData and ValidateData keep no
''' state, so every entry passes validation and nothing is stored here.
''' </summary>
Public Class ContinuousImprovementStepPracticeProfileStaff

    ''' <summary>
    ''' The containing tool is passed to the base constructor before the designer controls are
    ''' built.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        Me.InitializeComponent()
        'kind of an odd way of doing it
        'We created the object directly from the parent page, passing along the instance of ourselves.
        'We are essentially calling the parent constructor, from a different constructor that allows teh step
        '   to id the tool in which it is contained.
    End Sub
    Private Sub PracticeProfileStepStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic("help_num_patients_per_fulltime_practitioner", "Patients per Full-Time Practitioner")
        LoadInstructions()
        LoadData()
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Each row sets only Sort (0 to 13, in the order rows are added) and Staff, so the numeric
    ''' columns stay DBNull until the user edits them. Binding a new table drops any earlier
    ''' entries.
    ''' </summary>
    Public Sub LoadGrid()
        Dim r As DataRow
        Dim dt As New DataTable
        dt.Columns.Add("Sort", GetType(Decimal))
        dt.Columns.Add("Staff", GetType(String))
        dt.Columns.Add("EmployeeCount", GetType(Int16))
        dt.Columns.Add("FTECount", GetType(Decimal))
        dt.Columns.Add("LaborRate", GetType(Decimal))
        dt.Columns.Add("LaborCalculation", GetType(Decimal))

        r = dt.NewRow
        r(0) = 0
        r(1) = "Physicians"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 1
        r(1) = "Nurse Practitioners (NP)"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 2
        r(1) = "Physician Assistants (PA)"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 3
        r(1) = "RNs"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 4
        r(1) = "LPNs"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 5
        r(1) = "Nurse Assistants"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 6
        r(1) = "Pharmacists"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 7
        r(1) = "Pharmacy Staff"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 8
        r(1) = "Laboratory Staff"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 9
        r(1) = "Radiology Staff"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 10
        r(1) = "Practice Manager/Administrator"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 11
        r(1) = "Receptionist/Operator"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 12
        r(1) = "Appointment Staff"
        dt.Rows.Add(r)
        r = dt.NewRow
        r(0) = 13
        r(1) = "Other"
        dt.Rows.Add(r)
        'Hook up values to grid
        Me.devGrid.DataSource = dt
        

    End Sub
    ''' <summary>
    ''' The lookup is keyed by the tool and a fixed key, and the returned text replaces the designer
    ''' placeholder.
    ''' </summary>
    Public Sub LoadInstructions()
        'lookup values for markup and load into each control
        Me.lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_staff_instruction")
    End Sub
    Public Overrides Sub LoadData()
    End Sub

    Public Overrides Sub SaveData()
        'nothing being saved
    End Sub

    ''' <summary>
    ''' Always passes, since no grid value is checked.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

    Private Sub lblPracitioners_Click(sender As System.Object, e As System.EventArgs)
        ToolInstance.DisplayHelp("help_practitioners", "Practitioners")
    End Sub

    Private Sub lblClinicalStaff_Click(sender As System.Object, e As System.EventArgs)
        ToolInstance.DisplayHelp("help_clinical_staff", "Clinical Staff")
    End Sub
End Class
