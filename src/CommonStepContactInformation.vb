Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

''' <summary>
''' Works with the designer half of this partial class: the controls tagged AUTO_DATAENTRY,
''' AUTO_GROUPTITLE, AUTO_PAGETITLE and AUTO_STEPINSTRUCTION there are the ones handed to
''' AutoConfigureTaggedControls when the step loads.
''' </summary>
Public Class CommonStepContactInformation

#Region "Initializations"

    Public Sub New(ByVal toolInstance As ToolControl)

        ' The base constructor receives the tool instance before InitializeComponent runs, so
        ' ToolInstance and its DB are ready by the time the Load handler reads from them.
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region


#Region "IStepControl"

    ''' <summary>
    ''' Runs on this control's own Load event. The order matters: help-panel availability is set
    ''' first, then instructions, then the state list, then the saved values, and only after that
    ''' are the tagged controls configured.
    ''' </summary>
    Private Sub PracticeProfileStepDemographics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' *** CONFIGURE STEP ***
        StepTitle = "Contact Information"

        ' *** HIDE PAGE TITLE? ***
        If Me.ToolInstance.Name = "PracticeProfileTool" Then
            ' Only the tool instance named "PracticeProfileTool" hides the page title in the
            ' banner; every other tool keeps it.
            HidePageTitleInToolBanner = True
        End If

        ' *** NEEDS TO BE SET BEFORE CALLING PAGE SETUP ***
        '     call before loading xml and db data
        ToolInstance.HelpPanelAvailable = False

        ' LoadDropdowns runs before LoadData so that cmbState already has its state rows when
        ' LoadData sets its EditValue.
        LoadInstructions()
        LoadDropdowns()
        LoadData()

        ' *** AUTOCONFIGURE SCREEN?? ***
        AutoConfigureTaggedControls(False, False, False, False, False)

    End Sub

    ''' <summary>
    ''' Replaces the designer's placeholder text in lblInstruction with the step instruction stored
    ''' in the lookup table.
    ''' </summary>
    Sub LoadInstructions()

        ' *** INSTRUCTIONS ***
        ' Read instructions from database table 
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_contact_instruction")

    End Sub

    ''' <summary>
    ''' cmbState uses "State" as both DisplayMember and ValueMember, so the data source must expose
    ''' a column named State.
    ''' </summary>
    Sub LoadDropdowns()

        ' *** SET DROPDOWN DATA SOURCES FROM DATABASE ***

        cmbState.Properties.DataSource = ToolInstance.DB.GetStates()

    End Sub

    Public Overrides Sub LoadData()
        'Don't use txtPracticeName.Text = ToolInstance.CurrentPractice.Name instead use
        'db.  This allowa change in preactice to be reflected whne things
        'swtich back and forth between ehr and frontoffice and also
        'make sure reports throughout toolclasses use.

        txtPracticeName.Text = ToolInstance.DB.GetPracticeName(ToolInstance.CurrentPractice.ID)

        ' Each field is read from the shared, non-tool-specific responses under a fixed key with
        ' index 1. SaveData writes to the same keys, so renaming a key in only one of the two
        ' methods would lose that field.
        txtContactPerson.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "contact_person", 1)
        txtContactEmail.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "contact_email", 1)
        txtEHRDirecotr.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "ehr_director", 1)
        txtEHRDirectorEmail.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "ehr_director_email", 1)
        TxtEHRChampion.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "ehr_champion", 1)
        TxtEHRChampionEmail.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "ehr_champion_email", 1)
        txtStreetAddress1.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "street_address1", 1)
        txtStreetAddress2.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "street_address2", 1)
        txtCity.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "city", 1)
        ' The stored string becomes the lookup's value and is matched against the State column. A
        ' value with no matching row shows nothing.
        cmbState.EditValue = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "state", 1)
        txtZipCode.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "zipcode", 1)
        ' Only the stored values "Rural" and "Urban" select a radio item, because those are the
        ' item values set in the designer.
        RadioGroupServiceArea.EditValue = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "service_area", 1)
        txtTelephoneNumber.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "telephone_number", 1)
        txtCellNumber.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "cell_number", 1)
        txtFaxNumber.Text = ToolInstance.DB.GetResponse(Tools.SharedNotToolSpecific, "fax", 1)

    End Sub

    ''' <summary>
    ''' Writes the practice name through the practice record by ID, then every response under the
    ''' keys that LoadData reads.
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.UpdatePracticeName(ToolInstance.CurrentPractice.ID, txtPracticeName.Text)

        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "contact_person", txtContactPerson.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "contact_email", txtContactEmail.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "ehr_director", txtEHRDirecotr.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "ehr_director_email", txtEHRDirectorEmail.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "ehr_champion", TxtEHRChampion.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "ehr_champion_email", TxtEHRChampionEmail.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "street_address1", txtStreetAddress1.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "street_address2", txtStreetAddress2.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "city", txtCity.Text, 1)
        ' EditValue is passed as an object and can be Nothing, because the state lookup allows
        ' null input.
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "state", cmbState.EditValue, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "zipcode", txtZipCode.Text, 1)
        ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "service_area", RadioGroupServiceArea.EditValue, 1)
        ' An empty box and the unfilled mask pattern are treated alike. For example, "(___)
        ' ___-____" is saved as "", while "(555) 123-4567" is saved as typed. The cell and fax
        ' fields below follow the same rule.
        If txtTelephoneNumber.Text <> "" And txtTelephoneNumber.Text <> "(___) ___-____" Then
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "telephone_number", txtTelephoneNumber.Text, 1)
        Else
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "telephone_number", "", 1)
        End If
        If txtCellNumber.Text <> "" And txtCellNumber.Text <> "(___) ___-____" Then
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "cell_number", txtCellNumber.Text, 1)
        Else
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "cell_number", "", 1)
        End If
        If txtFaxNumber.Text <> "" And txtFaxNumber.Text <> "(___) ___-____" Then
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "fax", txtFaxNumber.Text, 1)
        Else
            ToolInstance.DB.SaveResponse(Tools.SharedNotToolSpecific, "fax", "", 1)
        End If

    End Sub

    ''' <summary>
    ''' Gathers every failed rule into one message, one line each, so the user sees all problems in
    ''' a single dialog. Returns False if any rule failed.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Dim msg As String = ""

        ' Trim makes a name made only of spaces count as missing.
        If txtPracticeName.Text.Trim = "" Then
            msg &= "Practice name is required." & Microsoft.VisualBasic.vbCrLf
        End If

        ' EditValue is an object compared to a string, so a group with no selection (Nothing)
        ' compares equal to "" and is reported as missing.
        If RadioGroupServiceArea.EditValue = "" Then
            msg &= "Service area is required." & Microsoft.VisualBasic.vbCrLf
        End If

        If msg <> "" Then
            ShowMessage(Common.Tools.SharedNotToolSpecific, msg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        Else
            Return True
        End If

    End Function

#End Region


#Region "Suppport for popup instructions"


    ''' <summary>
    ''' Handles clicks on lblEHRDirector. It pulls the RTF help text for the EHR
    ''' director from the lookup table, converts it to plain text and shows it through
    ''' ToolTipController1. Empty help text is replaced with a fallback sentence, and the footer
    ''' stays empty in both cases.
    ''' </summary>
    Private Sub lblEHRDirector_Click(sender As Object, e As EventArgs) Handles lblEHRDirector.Click
        Dim s As DevExpress.Utils.ToolTipControllerShowEventArgs = New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim title, txt As String
        title = "EHR Director"
        txt = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "help_ehr_director"))
        Dim footer As String = ""
        If txt = "" Then
            txt = "No help found for this topic."
            footer = ""
        End If

        Common.ConfigureSuperToolTip(ToolTipController1, s, title, txt, footer, Nothing)

        ToolTipController1.ShowHint(s)
    End Sub
    ''' <summary>
    ''' The hand cursor, set on the whole control, marks the info-icon labels as clickable. The
    ''' matching MouseLeave handler restores the default cursor.
    ''' </summary>
    Private Sub lblEHRDirector_MouseEnter(sender As Object, e As EventArgs) Handles lblEHRDirector.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub lblEHRDirector_MouseLeave(sender As Object, e As EventArgs) Handles lblEHRDirector.MouseLeave
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Handles clicks on LblServiceArea and follows the same tooltip steps as the director label,
    ''' using the "help_service_area" key.
    ''' </summary>
    Private Sub LabelControl15_Click(sender As Object, e As EventArgs) Handles LblServiceArea.Click
        Dim s As DevExpress.Utils.ToolTipControllerShowEventArgs = New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim title, txt As String
        title = "Service Area"
        txt = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "help_service_area"))
        Dim footer As String = ""
        If txt = "" Then
            txt = "No help found for this topic."
            footer = ""
        End If

        Common.ConfigureSuperToolTip(ToolTipController1, s, title, txt, footer, Nothing)

        ToolTipController1.ShowHint(s)
    End Sub

    ''' <summary>
    ''' Handles clicks on LblEHRChampion in the same way, using the "help_ehr_champion" key.
    ''' </summary>
    Private Sub LabelControl19_Click(sender As Object, e As EventArgs) Handles LblEHRChampion.Click
        Dim s As DevExpress.Utils.ToolTipControllerShowEventArgs = New DevExpress.Utils.ToolTipControllerShowEventArgs
        Dim title, txt As String
        title = "EHR Champion"
        txt = Common.ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "help_ehr_champion"))
        Dim footer As String = ""
        If txt = "" Then
            txt = "No help found for this topic."
            footer = ""
        End If

        Common.ConfigureSuperToolTip(ToolTipController1, s, title, txt, footer, Nothing)

        ToolTipController1.ShowHint(s)
    End Sub
    ''' <summary>
    ''' This handler and the two that follow repeat the hand/default cursor pairing for the champion
    ''' and service-area labels.
    ''' </summary>
    Private Sub lblEHRChampion_MouseEnter(sender As Object, e As EventArgs) Handles LblEHRChampion.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub lblEHRChampion_MouseLeave(sender As Object, e As EventArgs) Handles LblEHRChampion.MouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub lblServiceArea_MouseEnter(sender As Object, e As EventArgs) Handles LblServiceArea.MouseEnter
        Cursor = Cursors.Hand
    End Sub

    Private Sub lblServiceArea_MouseLeave(sender As Object, e As EventArgs) Handles LblServiceArea.MouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The designer sets this button's Visible to false, so this sample chart opens only if the
    ''' button is made visible.
    ''' </summary>
    Private Sub devButtonPopupChart_Click(sender As Object, e As EventArgs) Handles devButtonPopupChart.Click

        'For testing of pop-up chart form

        Dim popupChartData As New RendaVia.ChartData

        Dim newSeries As New RendaVia.ChartData.SeriesData

        ' The table holds name/value pairs, and each added row becomes one pie slice: A=22, B=52,
        ' C=19.
        Dim dt As DataTable = ChartData.ChartSeriesNameValueDataTable()
        dt.Rows.Add("A", 22)
        dt.Rows.Add("B", 52)
        dt.Rows.Add("C", 19)

        popupChartData.Title = "Increase Patient Visits"
        popupChartData.SubTitle = "Lakeside Family Practice" ' these were manually entered practices in old excel file

        popupChartData.PeriodType = ChartData.PeriodTypes.Year
        popupChartData.ChartType = ChartData.ChartTypes.PieOr3DPie

        newSeries.Name = "Series 1"
        newSeries.LegendTitle = "Sample"
        newSeries.SeriesType = ChartData.SeriesTypes.Pie
        newSeries.Data = dt
        ' The series is added only after its Data is set, so the chart receives a filled series.
        popupChartData.ChartSeries.Add(newSeries)

        ' ShowDialog is modal and blocks this step until the chart form closes.
        Dim frm As New FormPopupChart(popupChartData, ToolInstance.DB, Nothing)
        frm.ShowDialog()
        frm.Dispose()

    End Sub

#End Region

End Class
