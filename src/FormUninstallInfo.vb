''' <summary>
''' Builds a help window whose read-only rich-text view shows uninstall instructions loaded as RTF
''' from a database lookup at construction.
''' </summary>
Public Class FormUninstallInfo

    Sub New(ByVal db As DB)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Common.IsDesignMode() = False Then

            Dim what As String = db.GetLookupValue(Common.Tools.Help, "UninstallApp")

            Common.SetRichEditControlDefaultSettings(devRichEditControl, 1.0!)
            ' Set after the shared defaults so these values are the ones kept.
            devRichEditControl.Views.SimpleView.Padding = New Padding(15, 0, 20, 0)
            devRichEditControl.Views.SimpleView.BackColor = System.Drawing.Color.White

            ' Whitespace-only text leaves the view empty instead of assigning RTF.
            If what.Trim <> "" Then
                devRichEditControl.RtfText = what
            End If

        End If

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
