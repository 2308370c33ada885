' The program's small editing dialogs, filled in as the user does, on fresh databases.
<Collection("Program")>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' Each test builds its dialogs on its own fresh databases, and Dispose releases them after the
    ''' test.
    ''' </summary>
    Private ReadOnly _db As DB = TestSupport.FreshDatabases()

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub

    <Fact>
    Public Sub BeginSurveyRefusesMismatchedPasswordsAndTakesMatchingOnes()
        Using form As New FormPRAddEditDeleteSurvey(FormPRAddEditDeleteSurvey.RecordModTypes.Add, _db)
            form.Show()
            ' In Add mode the dialog is titled "Begin Survey".
            Assert.Equal("Begin Survey", form.Text)
            form.devTxtPassword1.Text = "lake1"
            form.devTxtPassword2.Text = "lake2"
            ' Answering closes each message box with OK. It returns what was asked, each entry as
            ' the caption and the text joined by "|".
            Dim asked = TestSupport.Answering(DialogResult.OK, Sub() form.devButtonAdd.PerformClick())
            Assert.Equal({"Practice Readiness Tool|The password and the confirmation do not match. Please correct to continue."}, asked)
            ' A mismatch leaves the dialog open with DialogResult None, so the caller does not go
            ' on.
            Assert.True(form.Visible)
            Assert.Equal(DialogResult.None, form.DialogResult)

            form.devTxtPassword2.Text = "lake1"
            Assert.Empty(TestSupport.Answering(DialogResult.OK, Sub() form.devButtonAdd.PerformClick()))
            ' Matching passwords close the dialog with Yes, and the typed password is available
            ' through Password.
            Assert.Equal(DialogResult.Yes, form.DialogResult)
            Assert.Equal("lake1", form.Password)
        End Using
    End Sub

    ' Runs the Add Year dialog for 2027's staffing mix as the staffing-mix page does; choose picks in it.
    Private Function AddYear(choose As Action(Of FormCopyData)) As FormCopyData
        ' ShowDialog blocks until the dialog closes, so the choices run from the Shown handler.
        ' The dialog must end with Yes.
        Dim form As New FormCopyData(FormCopyData.DataType.StaffMix, 2027, _db)
        AddHandler form.Shown, Sub() choose(form)
        Assert.Equal(DialogResult.Yes, form.ShowDialog())
        Return form
    End Function

    <Fact>
    Public Sub AddYearStartsBlankWhenNoYearHasDataAndCopiesTheChosenYearOtherwise()
        ' With no year holding staff data, the copy option is disabled and set to 0, so Add Year
        ' starts the year blank.
        Using blank = AddYear(Sub(f)
                                  Assert.False(f.RadioCopy.Enabled)
                                  Assert.Equal(0, f.RadioCopy.EditValue)
                                  f.devButtonAddYear.PerformClick()
                              End Sub)
        End Using

        ' Once 2026 has staff, copying becomes the default. Add Year stays disabled until a year
        ' to copy from is chosen.
        _db.StaffInsert(2026)
        Using copy = AddYear(Sub(f)
                                 Assert.True(f.RadioCopy.Enabled)
                                 Assert.Equal(1, f.RadioCopy.EditValue)
                                 Assert.False(f.devButtonAddYear.Enabled)
                                 f.devLookUpEditCopyYear.EditValue = 2026
                                 f.devButtonAddYear.PerformClick()
                             End Sub)
            Assert.Equal(1, copy.RadioCopy.EditValue)
            Assert.Equal(2026, CInt(copy.devLookUpEditCopyYear.EditValue))
        End Using
    End Sub

End Class
