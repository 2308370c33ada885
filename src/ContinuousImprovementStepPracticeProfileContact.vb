Imports DevExpress.XtraEditors

Public Class ContinuousImprovementStepPracticeProfileContact
    Inherits ToolStepControl

    Public Sub New(toolInstance As ToolControl)
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Runs once when the step loads. The step title and help topic are set first, and then the
    ''' content is filled in. LoadDropdowns must run before LoadData, so that cmbState already has
    ''' its list of states when the saved state value is assigned to it.
    ''' </summary>
    Private Sub PracticeProfileStepDemographics_Load(sender As Object, e As EventArgs) Handles Me.Load

        StepTitle = "Contact Information"
        ToolInstance.HelpPanelAvailable = True

        ' Points the shared help panel at the EHR Champion topic. lblEHRChampion's click handler
        ' uses the same key and title, so both must be changed together.
        ToolInstance.SetHelpTopic("help_ehr_champion", "EHR Champion")

        LoadInstructions()
        LoadDropdowns()
        LoadData()

    End Sub

    Sub LoadInstructions()

        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Common.Tools.ContinuousImprovement, "continuous_improvement_practice_profile_contact_instruction")

    End Sub

    ''' <summary>
    ''' cmbState uses the "State" column as both its display and value member. The stored text
    ''' therefore has to match a row in this list to appear in the box.
    ''' </summary>
    Sub LoadDropdowns()

        'Load states
        cmbState.Properties.DataSource = ToolInstance.DB.GetStates()

    End Sub

    ''' <summary>
    ''' Each control is filled from a saved response keyed by a field name. SaveData writes these
    ''' keys back with the same trailing argument, so a renamed key in one method makes saved
    ''' answers stop reappearing.
    ''' </summary>
    Public Overrides Sub LoadData()

        txtPracticeName.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "practice_name", 1)
        txtContactPerson.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "contact_person", 1)
        txtContactEmail.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "contact_email", 1)
        txtEHRChampion.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "ehr_champion", 1)
        txtEHRChampionEmail.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "ehr_champion_email", 1)
        txtStreetAddress1.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "street_address1", 1)
        txtStreetAddress2.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "street_address2", 1)
        txtCity.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "city", 1)
        ' The state goes to EditValue rather than Text, so the lookup selects the matching row
        ' from its data source.
        cmbState.EditValue = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "state", 1)
        txtZipCode.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "zipcode", 1)
        txtTelephoneNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "telephone", 1)
        txtFaxNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.ContinuousImprovement, "fax", 1)

    End Sub

    ''' <summary>
    ''' This writes back every field that LoadData reads, under the same keys.
    ''' </summary>
    Public Overrides Sub SaveData()

        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "practice_name", txtPracticeName.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "contact_person", txtContactPerson.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "contact_email", txtContactEmail.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "ehr_champion", txtEHRChampion.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "ehr_champion_email", txtEHRChampionEmail.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "street_address1", txtStreetAddress1.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "street_address2", txtStreetAddress2.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "city", txtCity.Text, 1)
        ' cmbState's EditValue is an Object holding the chosen State column value, so it is
        ' converted with CStr before saving.
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "state", CStr(cmbState.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "zipcode", txtZipCode.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "telephone", txtTelephoneNumber.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.ContinuousImprovement, "fax", txtFaxNumber.Text, 1)

    End Sub

    ''' <summary>
    ''' Only the practice name is required. The other fields, including the two emails, pass
    ''' validation whatever they contain.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        ' Trim makes a blank name count as empty. For example, "   " trims to "", so the message
        ' appears and the method returns False.
        If txtPracticeName.Text.Trim = "" Then
            Common.ShowMessage(Common.Tools.ContinuousImprovement, "Practice name is required.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return False
        End If

        Return True
    End Function

    Private Sub LabelControl3_Click(sender As Object, e As EventArgs) Handles lblEHRChampion.Click
        ToolInstance.DisplayHelp("help_ehr_champion", "EHR Champion")
    End Sub

    Private Sub lblEHRChampion_MouseEnter(sender As Object, e As EventArgs) Handles lblEHRChampion.MouseEnter
        ' The hand cursor is set on the whole step control, not the label. MouseLeave below
        ' restores the default cursor.
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub lblEHRChampion_MouseLeave(sender As Object, e As EventArgs) Handles lblEHRChampion.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
