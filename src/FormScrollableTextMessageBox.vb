Imports System.Windows.Forms
Imports DevExpress.XtraRichEdit
Public Class FormScrollableTextMessageBox
    Public Enum Icons
        ErrorIcon
        InfoIcon
    End Enum

    ''' <summary>
    ''' Outside design mode, the title becomes the window text, the caption fills the top label and
    ''' the message fills the read-only editor, replacing the designer's placeholder image and font.
    ''' </summary>
    Public Sub New(ByVal title As String, ByVal caption As String, ByVal message As String, ByVal icon As Icons)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Not Common.IsDesignMode Then
            Me.Text = title
            lblCaption.Text = caption
            ' Only ErrorIcon selects the settings image; InfoIcon and any other value fall through
            ' to Case Else.
            Select Case icon
                Case Icons.ErrorIcon
                    PictureEdit1.Image = My.Resources.settings
                Case Else
                    PictureEdit1.Image = My.Resources.edit
            End Select
            ' Replaces the designer's 9-point text font with a 10-point one.
            devRichEditControl.Appearance.Text.Font = New System.Drawing.Font("Segoe UI", 10, System.Drawing.FontStyle.Regular)
            devRichEditControl.Text = message
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub HyperLinkEdit1_OpenLink_1(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit1.OpenLink
        ' Copies the editor's whole current text, as plain text, to the clipboard.
        Clipboard.SetText(devRichEditControl.Text)
        e.Handled = True
    End Sub
End Class
