''' <summary>
''' The step shows a question guide loaded read-only from a file into RichEditControl1, and its
''' Print and Export links work from that same file by name rather than from the control's contents,
''' while the help link appears only when the help panel is hidden.
''' </summary>
Public Class VendorSelectionStepDemos7
    Inherits ToolStepControl


    ''' <summary>
    ''' This single name is joined to the documents folder in LoadData and passed bare to the print
    ''' and export calls, so changing it changes all three.
    ''' </summary>
    Private stepDocumentName As String = "project_demo_vendorquestions.rtf"
    ''' <summary>
    ''' Goes with the file name in every use and must match the file's real content.
    ''' </summary>
    Private stepDocumentFormat As DevExpress.XtraRichEdit.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf

    ''' <summary>
    ''' The Load handler and the help link both pass this topic and title, so the panel and the link
    ''' always show the same help.
    ''' </summary>
    Private helpTopic As String = "vendor_selection_demo_qanda"
    Private helpTitle As String = "Q and A Session"

    ''' <summary>
    ''' The tool instance goes only to the base constructor; the designer controls exist only after
    ''' InitializeComponent below, which is why the Load handler can use them.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)

        '< EHR_TOOLKIT >
        '< END OF EHR_TOOLKIT CODE >

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        '< EHR_TOOLKIT >

        '< END OF EHR_TOOLKIT CODE >

    End Sub


    ''' <summary>
    ''' The order matters: help must be enabled and its topic set before the document is loaded, and
    ''' AutoConfigureTaggedControls is called last, once RichEditControl1 already holds the
    ''' document.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' This event handler will be executed after the constructor (during the Loading event).  It is used to set up
        ' data elements and load any data.

        '< EHR_TOOLKIT >

        ' First, set some basic properties for this step (topic instruction and help documents)
        StepTitle = "Step 4: Conduct Q and A Session"

        ' Turn on help panel availability (displays hyperlink for main help documents) in the instructions.
        lblInstruction.Text &= " See Help for detailed instructions and guidance."

        ' Turn on the availability of the contextual help panel for this step and set the topic IDs displayed in 
        ' the help panel depending on whether the Plan or Implementation stage is active
        ToolInstance.HelpPanelAvailable = True

        ' Sets the topic ahead of time, so the panel already points at this step if the user opens
        ' help without using the link.
        ToolInstance.SetHelpTopic(helpTopic, helpTitle)

        ' Load Data if relevant.  Note that if there is no data directly associated with this particular
        ' step this method can be left empty (or eliminated).
        LoadData()

        ' This is where all the content controls in this form are configured depending on whether there is content
        ' associated with this client.
        AutoConfigureTaggedControls(False, False, True, True, True)

        '< END OF EHR_TOOLKIT CODE >


    End Sub


    Public Overrides Sub LoadData()

        ' This method loads data entered and saved in this step if there is any.  This method is called when the
        ' form is loaded.  If not used, this method can be left empty.

        '< EHR_TOOLKIT >

        ' Get the file path to the document and load the data
        Dim stepDocumentPath As String = System.IO.Path.Combine(Common.GetApplicationDocumentsFolderLocation(), stepDocumentName)

        ' The document is opened read-only and SaveData writes nothing, so nothing shown here is
        ' ever saved back to the file.
        Common.LoadReadOnlyDocument(Me.RichEditControl1, stepDocumentPath, stepDocumentFormat)

        '< END OF EHR_TOOLKIT CODE >

    End Sub

    ''' <summary>
    ''' Left empty because this step has no data to save.
    ''' </summary>
    Public Overrides Sub SaveData()

        ' This method saves data entered in this step.  This method is called when the "Next" button on the
        ' navigation bar is selected.  If this step does not have associated data to save, this method can
        ' be left empty.

        '< EHR_TOOLKIT >

        '< END OF EHR_TOOLKIT CODE >

    End Sub

    ''' <summary>
    ''' Always returns True, so this step never blocks navigation.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        ' This is the ToolStepControl's data validation method which is called before the toolInstance's 
        ' SaveData() method.  Place any code in this method to validate any data entry criteria required
        ' before saving and navigating to another step.  If data is not valid this method should return False.
        ' Returning True will allow the toolinstance to automatically save the data and navigate to the previous or next
        ' form.

        '< EHR_TOOLKIT >

        '< END OF EHR_TOOLKIT CODE >

        Return True

    End Function

    ''' <summary>
    ''' Setting Handled stops the hyperlink's default launch of its EditValue text "Print Page" as a
    ''' link; the preview is built from the file on disk, not from the control.
    ''' </summary>
    Private Sub devHyperLinkPrint_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkPrint.OpenLink

        '< EHR_TOOLKIT >

        ' In this routine, we perform the action that we want to occur when the link is selected.  This code is 
        ' triggered upon the OpenLink event.  The action that should take place here is printing.

        ' When there is no action request (returned from the method), handle the link opening event thus 
        ' bypassing the standard web-page-launch that occurs by default.
        e.Handled = True

        ' Print the page.
        Common.PrintPreviewDocument(stepDocumentName, stepDocumentFormat)

        '< END OF EHR_TOOLKIT CODE >

    End Sub

    ''' <summary>
    ''' Same pattern as the print link: the default link launch is suppressed, and the export works
    ''' from the file by name.
    ''' </summary>
    Private Sub devHyperLinkEditExport_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devHyperLinkExport.OpenLink

        '< EHR_TOOLKIT >

        ' In this routine, we perform the action that we want to occur when the link is selected.  This code is 
        ' triggered upon the OpenLink event.  The action that should take place here is exporting.

        ' When there is no action request (returned from the method), handle the link opening event thus 
        ' bypassing the standard web-page-launch that occurs by default.
        e.Handled = True

        ' Export the page.
        Common.ExportDocument(stepDocumentName, stepDocumentFormat)

        '< END OF EHR_TOOLKIT CODE >

    End Sub

    ''' <summary>
    ''' The link's visibility is always the inverse of the panel's, for example False when
    ''' e.HelpPanelVisible is True.
    ''' </summary>
    Private Sub ShowHideHelpLink(sender As Object, e As ToolControl.HelpPanelVisibilityChangedArgs) Handles Me.ToolInstanceHelpPanelVisibilityChanged

        '< EHR_TOOLKIT >

        ' This code will show or hide the link back to the help topic. When help is being displayed
        ' in the help panel, the link is hidden.  When help is not visible, the link is displayed to enable
        ' the user to turn on help if needed.
        If e.HelpPanelVisible = False Then
            lblHelpLink.Visible = True
        Else
            lblHelpLink.Visible = False
        End If

        '< END OF EHR_TOOLKIT CODE >

    End Sub


    ''' <summary>
    ''' Opens help with the same topic and title that were set in the Load handler.
    ''' </summary>
    Private Sub lblHelpLink_Click_1(sender As Object, e As System.EventArgs) Handles lblHelpLink.Click

        '< EHR_TOOLKIT >

        ' Turn the help panel on when the link is clicked. The name of the menu helper document and the title for
        ' the component are passed in.
        ToolInstance.DisplayHelp(helpTopic, helpTitle)

        '< END OF EHR_TOOLKIT CODE >

    End Sub

End Class
