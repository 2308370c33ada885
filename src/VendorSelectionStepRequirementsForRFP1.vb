Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraRichEdit

''' <summary>
''' Built together with the designer part: the constructor hands the tool instance to the base class
''' before InitializeComponent creates the controls. The Load handler then sets up help, fills the
''' state list, loads the saved values, and finally runs the tagged-control setup. SaveData writes
''' the values back and ValidateData always accepts them.
''' </summary>
Public Class VendorSelectionStepRequirementsForRFP1
    Inherits RendaVia.ToolStepControl

#Region "Local Members"

    ' Form level Variables
    Dim pageHelpTitle As String = "RFP Dates"
    ''' <summary>
    ''' The same topic and title go to SetHelpTopic when the screen loads and to DisplayHelp when
    ''' the link is clicked, so changing either here changes both.
    ''' </summary>
    Dim PageHelpTopic As String = "vendor_selection_rfp_dates"

#End Region

#Region "Form Level"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="toolInstance"></param>
    ''' <remarks></remarks>
    Public Sub New(ByRef toolInstance As ToolControl)
        ' Init control
        MyBase.New(toolInstance)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' on load of the form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Load events are used in place of paint events</remarks>
    Private Sub PracticeProfileStepIntroduction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Redefine section title for this particular control 
        Me.StepTitle = "Basic Information"

        ' Add help
        ToolInstance.HelpPanelAvailable = True
        ToolInstance.SetHelpTopic(PageHelpTopic, pageHelpTitle)
        ' Runs before LoadData so that cmbState already has its state list when LoadData sets its
        ' Text from the stored value.
        LoadDropdowns()
        LoadData()
        ' Called only after LoadData, so it works on controls that already hold their loaded
        ' values.
        Me.AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' load the drop down values
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadDropdowns()
        ' The designer binds the lookup's column, DisplayMember and ValueMember to a field named
        ' "State", so every row GetStates returns must expose that field or the list shows
        ' nothing.
        cmbState.Properties.DataSource = ToolInstance.DB.GetStates()
    End Sub
    ''' <summary>
    ''' To load the data from db
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub LoadData()
        ' Used for Mapped Controls
        devDateIssueRFP.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection,
                                                                 "practice_rfp_issuedate",
                                                                 1)
        ' The six date responses have no profile fallback, and each editor gets back exactly what
        ' was stored. Every key here must match the key SaveData writes, and every read and write
        ' passes 1 as the last argument.
        devDateIntentToRespond.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_intentrespond", 1)
        devDateWrittenQuestion.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_writtenquestion", 1)
        devDateReponsePosted.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_responseposted", 1)
        devDateRFPReponse.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_rfpresponse", 1)
        devDateVendorSelected.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_vendorselected", 1)

        ' Each address-style field follows the same rule: if the stored RFP response is empty, the
        ' editor shows the practice profile value; otherwise it shows the stored response. Only
        ' the practice name uses GetPracticeName with the current practice ID; the other fields
        ' read SharedNotToolSpecific responses.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_practicename", 1) = "" Then
            devMemoPracticeName.EditValue = ToolInstance.DB.GetPracticeName(CInt(ToolInstance.CurrentPractice.ID))
        Else
            devMemoPracticeName.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_practicename", 1)
        End If

        ' Example: if practice_rfp_address1 was saved as an empty string and the profile
        ' street_address1 is filled, the next load shows the profile value again. A blank entry
        ' therefore does not survive a reload while the profile has a value.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_address1", 1) = "" Then
            txtStreetAddress1.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "street_address1", 1)
        Else
            txtStreetAddress1.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_address1", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_address2", 1) = "" Then
            txtStreetAddress2.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "street_address2", 1)
        Else
            txtStreetAddress2.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_address2", 1)
        End If
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_city", 1) = "" Then
            txtCity.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "city", 1)
        Else
            txtCity.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_city", 1)
        End If

        ' The state is loaded through Text, but SaveData stores EditValue. This round-trips only
        ' because DisplayMember and ValueMember are the same "State" field.
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_state", 1) = "" Then
            cmbState.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "state", 1)
        Else
            cmbState.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_state", 1)
        End If

        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_zip", 1) = "" Then
            txtZipCode.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "zipcode", 1)
        Else
            txtZipCode.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_zip", 1)
        End If
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_phone", 1) = "" Then
            txtTelephoneNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "telephone_number", 1)
        Else
            txtTelephoneNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_phone", 1)
        End If
        If ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_fax", 1) = "" Then
            txtFaxNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.SharedNotToolSpecific, "fax", 1)
        Else
            txtFaxNumber.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_fax", 1)
        End If

        ' Email, contact and organization are read only from the RFP responses, with no profile
        ' fallback, so they start empty until the user saves them.
        txtContactEmail.Text = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_email", 1)
        devMemoContact.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_contact", 1)
        devMemoRFPOrganization.EditValue = ToolInstance.DB.GetResponse(Common.Tools.VendorSelection, "practice_rfp_organization", 1)
    End Sub
    ''' <summary>
    ''' To Save the data to db
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveData()
        ' Every field is written on every save, including values that were only pre-filled from
        ' the profile. After the first save those copies are stored as RFP responses, so later
        ' profile edits no longer reach this screen unless the field is cleared. Dates are stored
        ' as the text that CStr produces from the editor's value.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_issuedate",
                                     CStr(devDateIssueRFP.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_intentrespond", CStr(devDateIntentToRespond.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_writtenquestion", CStr(devDateWrittenQuestion.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_responseposted", CStr(devDateReponsePosted.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_rfpresponse", CStr(devDateRFPReponse.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_vendorselected", CStr(devDateVendorSelected.EditValue), 1)

        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_practicename", CStr(devMemoPracticeName.EditValue), 1)
        ' The address, city and zip fields are saved from Text, which matches how LoadData fills
        ' them.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_address1", txtStreetAddress1.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_address2", txtStreetAddress2.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_city", txtCity.Text, 1)
        ' EditValue holds the "State" value member of the selected row, which is the same string
        ' the loader puts into Text.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_state", CStr(cmbState.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_zip", txtZipCode.Text, 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_contact", CStr(devMemoContact.EditValue), 1)
        ' Phone and fax are saved from EditValue, while LoadData sets them through Text. Both
        ' editors use the "(999) 000-0000" simple mask, so the stored string is the editor's value
        ' rather than a copy of what is displayed.
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_phone", CStr(txtTelephoneNumber.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_fax", CStr(txtFaxNumber.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_email", CStr(txtContactEmail.EditValue), 1)
        ToolInstance.DB.SaveResponse(Common.Tools.VendorSelection, "practice_rfp_organization", CStr(devMemoRFPOrganization.EditValue), 1)
    End Sub
    ''' <summary>
    ''' To Validate the data
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ValidateData() As Boolean
        ' No field is required and no format is checked, so this step never blocks moving on.
        Return True
    End Function

#End Region
#Region "Help Link Processing"
    ' Respond to clicks on the help link
    Private Sub lblEHRChampion_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
    Handles lblHelpLink.Click
        ' Opens the same topic and title that the Load handler registered with SetHelpTopic.
        ToolInstance.DisplayHelp(PageHelpTopic, pageHelpTitle)
    End Sub

    ' Raised when the tool instance requests that we repaint our help button due to a help area visibility change
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles MyBase.ToolInstanceHelpPanelVisibilityChanged
        ' The base class raises this event when the help panel's visibility changes. The link is
        ' shown only while the panel is hidden, so the two never appear at once.
        If e.HelpPanelVisible = False Then
            ' Show help link if the entire panel is not visible
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If
    End Sub

#End Region
End Class
