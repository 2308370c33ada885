''' <summary>
''' Shows a "Help" link label that does not display help itself. A click packages HelpID and
''' HelpTitle into HelpLinkControlArgs and raises HelpLinkControlClicked for the host form to
''' handle.
''' </summary>
Public Class HelpLinkControl

#Region "Properties"

    ''' <summary>
    ''' Built fresh on each valid click, holding copies of the topic ID and title at click time.
    ''' </summary>
    Public Class HelpLinkControlArgs
        Inherits EventArgs
        Public ID As String = ""
        Public Title As String = ""
    End Class

    ''' <summary>
    ''' Raised only when both HelpID and HelpTitle are non-empty.
    ''' </summary>
    Public Event HelpLinkControlClicked(args As HelpLinkControlArgs) 'raised after the link is clicked. Form handlers call ShowHelp.

    Private _tooltip As String = "" 'text displayedwhen the mouse hovers over the link label
    Private _helpTopicID As String = "" 'the index ID of the help to be displayed. This must match the HelpTopicID in Lookup where lookupname = "SYSTEMHELP"
    Private _helpTopicTitle As String = "" 'a help title to be displayed

    Public Property Tooltip() As String
        Get
            Return _tooltip
        End Get
        Set(ByVal value As String)
            _tooltip = value
            ' Pushes the text straight onto the label, so the tooltip changes immediately.
            lblHelpLink.ToolTip = value
        End Set
    End Property

    <System.ComponentModel.Description("ID of the help contents to the be displayed. Value is searched in the Lookup.LookupKey field.")> _
    Public Property HelpID() As String
        Get
            Return _helpTopicID
        End Get
        Set(ByVal value As String)
            _helpTopicID = value
        End Set
    End Property

    <System.ComponentModel.Description("Text that appears at the top of the help contents.")> _
    Public Property HelpTitle() As String
        Get
            Return _helpTopicTitle
        End Get
        Set(ByVal value As String)
            _helpTopicTitle = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Sets the hand cursor while the pointer is over the label, and MouseLeave restores the
    ''' default.
    ''' </summary>
    Private Sub HelpLinkControl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelpLink.MouseEnter
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub HelpLinkControl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblHelpLink.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblHelpLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHelpLink.Click
        ' If either value is empty, a warning message is shown and no event is raised, so a host
        ' handler never sees a missing ID or title.
        If _helpTopicID = "" Or _helpTopicTitle = "" Then
            'we need both id and title.
            Common.ShowMessage(Common.Tools.SharedNotToolSpecific, "Help topic ID or title is missing.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            Dim ohelp As New HelpLinkControlArgs
            ohelp.ID = _helpTopicID
            ohelp.Title = _helpTopicTitle
            'clicked. fire the event. this event is caught by a parent form, which will call the ShowHelp sub.
            RaiseEvent HelpLinkControlClicked(ohelp)
        End If
    End Sub
End Class
