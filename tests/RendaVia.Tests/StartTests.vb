' The program's start and close, run as FormMain runs them, on fresh data folders.
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub FirstStartMakesTheUserDataAndShowsTheHomeScreen()
        TestSupport.FreshDataFolders()
        ' Deleting the user data file makes this start a first start, which must create the file
        ' again.
        File.Delete(TestSupport.UserDataFile)
        Dim main As New FormMain
        Dim asked As List(Of String) = Nothing
        TestSupport.RunForm(main, Sub()
                                      Assert.True(Assert.IsType(Of Home_Screen)(main.pnlTool.Controls(0)).Visible)
                                      Assert.True(File.Exists(TestSupport.UserDataFile))
                                      Using db As New DB
                                          Assert.True(db.PracticeRecordExists(1))
                                          ' A first start stores "1" for both shared responses,
                                          ' fiscal_start_month and IsROI.
                                          Assert.Equal("1", db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_start_month"))
                                          Assert.Equal("1", db.GetResponse(Common.Tools.SharedNotToolSpecific, "IsROI"))
                                      End Using
                                      ' The close is answered OK, and the questions asked are
                                      ' checked after RunForm returns.
                                      asked = TestSupport.Answering(DialogResult.OK, Sub() TestSupport.CloseByWindowButton(main))
                                  End Sub)
        Assert.Equal({"Practice Transformation Toolkit|Close Toolkit?"}, asked)
    End Sub

    <Fact>
    Public Sub ClosingWithAToolOpenAsksWithTheLongerTextAndCancelKeepsItOpen()
        TestSupport.FreshDataFolders()
        Dim main As New FormMain
        TestSupport.RunForm(main, Sub()
                                      CType(main.pnlTool.Controls(0), Home_Screen).TileItemPracticeProfile.PerformItemClick()
                                      ' The tile click replaces the home screen with a
                                      ' ToolControl.
                                      Assert.IsAssignableFrom(Of ToolControl)(main.pnlTool.Controls(0))
                                      Dim asked = TestSupport.Answering(DialogResult.Cancel, Sub() TestSupport.CloseByWindowButton(main))
                                      Assert.Equal({"Practice Transformation Toolkit|Close Toolkit? To close the current tool, click the Home button in the lower left corner."}, asked)
                                      ' After Cancel, the main form is still shown.
                                      Assert.True(main.Visible)
                                  End Sub)
    End Sub

End Class
