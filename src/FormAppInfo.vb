Imports RendaVia.Common.Tools
Public Class FormAppInfo

    ''' <summary>
    ''' When Common.IsDesignMode is true, only the layout is built and the database lookup is
    ''' skipped.
    ''' </summary>
    Public Sub New(db As DB, Version As String, toolID As Common.Tools, lookupKey As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Common.IsDesignMode Then


            Dim rtf As String = db.GetLookupValue(toolID, lookupKey)
            lblVersion.Text = Version
            Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)

            ' Set after the shared defaults so this padding and the white background are the last
            ' values applied.
            devRichEditControl.Views.SimpleView.Padding = New Padding(15, 0, 20, 0)

            devRichEditControl.Views.SimpleView.BackColor = Color.White
            ' A blank or whitespace-only value leaves the editor empty.
            If rtf.Trim <> "" Then
                devRichEditControl.RtfText = rtf
            End If
        End If
    End Sub

    Private Sub ButtonClose_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

End Class
