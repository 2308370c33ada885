''' <summary>
''' This form is used by income statement, goal setting, and staff mix modules
''' 1. Add a Year
''' 2. Optionally copy an existing year's data to the new year
''' </summary>
Public Class FormCopyData

    ''' <summary>
    ''' Selects both the wording placed into the labels and which year query runs when the form
    ''' loads.
    ''' </summary>
    Public Enum DataType
        IncomeStatement
        GoalSetting
        StaffMix
    End Enum

    Private _db As DB
    Private _dataType As DataType
    Private _newYear As Integer
    ''' <summary>
    ''' Set during Load from whether any year with data was found; the Add Year click checks it
    ''' before demanding a copy year.
    ''' </summary>
    Private _copyYearDataExists As Boolean = False

    ''' <summary>
    ''' Fills the {0} placeholder of the heading label.
    ''' </summary>
    Private ReadOnly Property DataTypeDescription As String
        Get
            Select Case _dataType
                Case DataType.GoalSetting
                    Return "goal setting"
                Case DataType.IncomeStatement
                    Return "income statement"
                Case DataType.StaffMix
                    Return "staff mix"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Fills the {0} placeholder of the hint label shown under the year list.
    ''' </summary>
    Private ReadOnly Property DataActionDescription As String
        Get
            Select Case _dataType
                Case DataType.GoalSetting
                    Return "set goals"
                Case DataType.IncomeStatement
                    Return "set income statement"
                Case DataType.StaffMix
                    Return "set staff mix"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Load reads these values, so the form only works when built through this constructor.
    ''' </summary>
    Public Sub New(dataType As DataType, NewYear As Integer, ByRef db As DB)
        InitializeComponent()
        _dataType = dataType
        _newYear = NewYear
        _db = db
    End Sub

    Public Sub FormCopyData_load() Handles MyBase.Load
        Dim DataTable As DataTable

        ' The designer texts hold format placeholders, and this replaces them with the module
        ' wording and the new year.
        devLabelHeading.Text = String.Format(devLabelHeading.Text, DataTypeDescription, _newYear)
        LblAddYear.Text = String.Format(LblAddYear.Text, DataActionDescription)

        Select Case _dataType
            Case DataType.IncomeStatement
                ' Each query returns a table whose YearValue column the lookup uses for both
                ' display and value.
                DataTable = _db.GetIncomeStatementYearsWithData(1)
            Case DataType.GoalSetting
                DataTable = _db.GetGoalSettingYearsWithData(1)
            Case DataType.StaffMix
                DataTable = _db.GetStaffYearsWithData(1)
        End Select

        ' An empty table leaves copying impossible, so the No option is forced below.
        _copyYearDataExists = DataTable.Rows.Count > 0

        If _copyYearDataExists Then
            devLookUpEditCopyYear.Properties.DataSource = DataTable
            RadioCopy.EditValue = 1
        Else
            RadioCopy.EditValue = 0
            'give the user no other choice but to create a new year without copying data
            RadioCopy.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing No enables Add Year and greys out the year list; choosing Yes keeps Add Year
    ''' disabled until a copy year has been picked.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioCopy.SelectedIndexChanged
        If RadioCopy.EditValue = 0 Then
            devButtonAddYear.Enabled = True
            devLookUpEditCopyYear.Enabled = False
        ElseIf RadioCopy.EditValue = 1 Then
            devLookUpEditCopyYear.Enabled = True
            If devLookUpEditCopyYear.EditValue Is Nothing Then
                devButtonAddYear.Enabled = False
            Else
                devButtonAddYear.Enabled = True
                ' Once shown, the hint label stays visible; nothing in this form hides it again.
                LblAddYear.Visible = True
            End If
        End If
    End Sub

    Private Sub devButtonYes_Click(sender As Object, e As EventArgs) Handles devButtonAddYear.Click
        ' Keeps the dialog open when copying was chosen and source years exist but none is
        ' selected.
        If RadioCopy.EditValue = 1 And _copyYearDataExists And devLookUpEditCopyYear.EditValue Is Nothing Then
            Common.ShowMessage(Common.Tools.ContinuousImprovement, "Please select a year from which to copy data.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Yes tells the caller to add the year; the radio and lookup values carry whether and from
        ' where to copy.
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles devButtonCancel.Click
        ' Escape also runs this through CancelButton, so the caller sees No rather than Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picking a year is what enables Add Year while Yes is chosen.
    ''' </summary>
    Private Sub devLookUpEditCopyYear_EditValueChanged(sender As Object, e As EventArgs) Handles devLookUpEditCopyYear.EditValueChanged
        If devLookUpEditCopyYear.EditValue Is Nothing Then
            devButtonAddYear.Enabled = False
        Else
            devButtonAddYear.Enabled = True
            LblAddYear.Visible = True
        End If

    End Sub
End Class
