''' <summary>
''' Help window for one field: construct it with a DB, then call LoadTopic or LoadHelpText before
''' showing it; each fills the title and the read-only rich text view.
''' </summary>
Public Class FormHelp

    ''' <summary>
    ''' Database handle from the caller; both loaders read their help text through it.
    ''' </summary>
    Private _db As DB

    Public Sub New(ByVal db As DB)
        InitializeComponent()
        _db = db
    End Sub

    Public Sub LoadTopic(toolID As Common.Tools, lookupKey As String, fieldName As String)
        Dim helptext As String
        helptext = _db.GetLookupValue(toolID, lookupKey)

        lblFieldName.Text = "Help - " & fieldName
        lblFieldName.Appearance.ForeColor = Common.HighlightTextForeColor

        ' Default editor settings are reapplied on every load, then the white background is set.
        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)
        devRichEditControl.Views.SimpleView.BackColor = Color.White

        ' Text that is blank after trimming shows a plain message; anything else is loaded as RTF.
        If helptext.Trim <> "" Then
            devRichEditControl.RtfText = helptext
        Else
            devRichEditControl.Text = "No help found."
        End If
    End Sub

    Public Sub LoadHelpText(ByVal lookupKey As Integer, ByVal fieldName As String)
        Dim helptext As String
        ' CStr turns the GetHelpText result into a string for the same blank check as LoadTopic.
        helptext = CStr(_db.GetHelpText(lookupKey))

        lblFieldName.Text = "Help - " & fieldName
        lblFieldName.Appearance.ForeColor = Common.HighlightTextForeColor

        Common.SetRichEditControlDefaultSettings(devRichEditControl, 1)
        devRichEditControl.Views.SimpleView.BackColor = Color.White

        If helptext.Trim <> "" Then
            devRichEditControl.RtfText = helptext
        Else
            devRichEditControl.Text = "No help found."
        End If
    End Sub

    ''' <summary>
    ''' The button is also the form's CancelButton, so Escape closes the window too.
    ''' </summary>
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
