''' <summary>
''' Shows and stores two shared answers: the fiscal year start month, picked from a month lookup,
''' and the performance tracking period, picked from a radio group whose values are 1 Monthly, 2
''' Quarterly and 3 Annually. On load the step sets its title and help topic, then fills the
''' instructions and the data. ValidateData requires both answers before SaveData writes them back
''' under the same keys that LoadData reads.
''' </summary>
Public Class CommonStepFinancial
    Inherits RendaVia.ToolStepControl

    Public Sub New(ByVal toolInstance As RendaVia.ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Common events
    ''' </summary>
    Private Sub PracticeProfileStepPriorities_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StepTitle = "Financial"
        toolInstance.HelpPanelAvailable = True
        toolInstance.SetHelpTopic("help_financial", "Financial")
        LoadInstructions()
        LoadData()
    End Sub

    Public Sub LoadInstructions()
        ' Replaces the designer's placeholder text with instruction text looked up under a shared,
        ' not tool-specific, key.
        lblInstruction.Text = toolInstance.DB.GetLookupValue(Common.Tools.SharedNotToolSpecific, "financial_instruction")
    End Sub

    Public Overrides Sub LoadData()
        '' this will get you the values of the lookup table for fiscal months
        devLookupFiscalStartMonth.Properties.DataSource = toolInstance.DB.GetMonthValues()
        ' Val turns an empty or non-numeric response into 0, so a month never saved shows blank
        ' and fails validation. For example, "" gives 0 and "7" gives 7.
        Dim month As Integer = Val(toolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", 1))
        '' this will set the default value to what ever is in the database if it is already filled       
        devLookupFiscalStartMonth.EditValue = month

        Dim timePeriod As String = toolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", 1)
        ' An empty or "0" period leaves the radio group unset, so validation asks for it.
        If timePeriod <> "" And timePeriod <> "0" Then
            'radio buttons are not a standard control, can not use bind to (CheckState?)
            RadioGroupTrackingPeriod.EditValue = CInt(timePeriod)
        End If

    End Sub

    Public Overrides Sub SaveData()
        '' saves data to db
        toolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month", CStr(devLookupFiscalStartMonth.EditValue), 1)
        toolInstance.DB.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", CStr(RadioGroupTrackingPeriod.EditValue), 1)
    End Sub


    Public Overrides Function ValidateData() As Boolean
        Dim msg As String = ""

        ' Both checks always run, so one message lists every missing answer. An unset value is
        ' treated as below 1.
        If RadioGroupTrackingPeriod.EditValue < 1 Then
            msg += "Please select a performance tracking time period." & vbCrLf
        End If

        If devLookupFiscalStartMonth.EditValue < 1 Then
            msg += "Please select your fiscal year start month." & vbCrLf
        End If

        If msg <> "" Then
            Common.ShowMessage(Common.Tools.PracticeProfile, msg, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1)
            Return False
        End If

        Return True
    End Function
    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ' Uses the same help topic that the Load handler registers.
        toolInstance.DisplayHelp("help_financial", "Financial")
    End Sub
End Class
