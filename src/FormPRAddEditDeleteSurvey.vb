''' <summary>
''' Collects a survey password in one of three modes fixed at construction and, on Continue, checks
''' it before closing with DialogResult Yes. The constructor stores the mode and the DB handle. The
''' Load handler uses the mode to set the title and instructions. The Continue handler requires both
''' boxes to be filled and identical, then looks the password up in the database. Callers read
''' SurveyID and Password after a Yes result, and Cancel closes with No.
''' </summary>
Public Class FormPRAddEditDeleteSurvey
    '********************************************************************************
    '*  Purpose:  Allows assigning a password to a survey and for each subsequent change, require that password.
    '********************************************************************************
    Private _db As DB = Nothing
    ''' <summary>
    ''' Set only by the constructor; None keeps the designer's title and heading and skips the
    ''' database lookup on Continue.
    ''' </summary>
    Private _recordModType As RecordModTypes = RecordModTypes.None
    ''' <summary>
    ''' Holds the last lookup result; a negative value means no survey matched, zero or more is a
    ''' survey number.
    ''' </summary>
    Private _surveyID As Integer = 0

    Public Enum RecordModTypes ' This is a list of the possible values for recordModType
        None = 0
        Add = 1
        Edit = 2
        Delete = 3
    End Enum

    ''' <summary>
    ''' After Yes in Edit or Delete mode this is the matched survey; in Add mode a Yes result means
    ''' the lookup returned a negative value.
    ''' </summary>
    Public ReadOnly Property SurveyID As Integer
        Get
            Return _surveyID
        End Get
    End Property

    Public ReadOnly Property Password As String
        Get
            ' Returns the untrimmed text of the first box; it equals the second box whenever
            ' Continue succeeds.
            Return devTxtPassword1.Text
        End Get
    End Property

    Public Sub New(ByVal RecordModType As RecordModTypes, ByRef db As DB)
        InitializeComponent()
        _recordModType = RecordModType
        _db = db
    End Sub

    Public Sub FormCopyData_load() Handles MyBase.Load
        If _recordModType = RecordModTypes.Add Then
            Me.Text = "Begin Survey"
            devLabelHeading.Text = "Enter a password to associate with this survey. This will allow you to edit or delete this survey in the future."

        ElseIf _recordModType = RecordModTypes.Edit Then
            Me.Text = "Edit Survey"
            devLabelHeading.Text = "Enter the password associated with the survey to edit."

        ElseIf _recordModType = RecordModTypes.Delete Then
            Me.Text = "Delete Survey"
            devLabelHeading.Text = "Enter the password associated with the survey to delete."
        End If

    End Sub

    Private Sub devButtonYes_Click(sender As Object, e As EventArgs) Handles devButtonAdd.Click
        Dim msg As String = ""

        ' A whitespace-only entry counts as empty here, but the match test and the lookup use the
        ' untrimmed text, so "ab " and "ab" differ.
        If devTxtPassword1.Text.Trim = "" Or devTxtPassword2.Text.Trim = "" Then
            msg = ""
            msg = "Please enter the same password in both the password and confirmation password fields to continue."
            Common.ShowMessage(Common.Tools.PracticeReadiness, msg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub

        ElseIf devTxtPassword1.Text <> devTxtPassword2.Text Then
            msg = ""
            msg = "The password and the confirmation do not match. Please correct to continue."
            Common.ShowMessage(Common.Tools.PracticeReadiness, msg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub

        ElseIf _recordModType = RecordModTypes.Add Then
            ' Add mode rejects a password that already maps to a survey, meaning any result of
            ' zero or more.
            _surveyID = _db.GetPracticeReadinessSurveyIDFromPassword(Password) '[Note: this should never return a value]

            If _surveyID >= 0 Then
                Dim msg2 As String = ""
                msg2 = "This password is already associated with another survey. Please choose a different password."
                Common.ShowMessage(Common.Tools.PracticeReadiness, msg2, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

        ElseIf _recordModType = RecordModTypes.Edit Or _recordModType = RecordModTypes.Delete Then
            ' Edit and Delete need a match; the found number stays in _surveyID for the caller.
            _surveyID = _db.GetPracticeReadinessSurveyIDFromPassword(Password)

            If _surveyID < 0 Then
                Dim msg2 As String = ""
                msg2 = "No survey found matching this password. Please correct password or click Cancel."
                Common.ShowMessage(Common.Tools.PracticeReadiness, msg2, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        End If

        ' Reached only when every check above passed; each failure exits with the dialog still
        ' open.
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles devButtonCancel.Click
        ' Sets No, so callers test for Yes rather than OK or Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub devCheckShowPassword_CheckedChanged(sender As Object, e As EventArgs) Handles devCheckShowPassword.CheckedChanged
        ' Both boxes change together, so they are always masked or unmasked alike.
        If devCheckShowPassword.Checked Then
            devTxtPassword1.Properties.PasswordChar = ""
            devTxtPassword2.Properties.PasswordChar = ""
        Else
            devTxtPassword1.Properties.PasswordChar = "*"
            devTxtPassword2.Properties.PasswordChar = "*"
        End If
    End Sub
End Class
