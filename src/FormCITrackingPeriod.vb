Public Class FormCITrackingPeriod

    ''' <summary>
    ''' Caller's database handle; load and save both use the shared "fiscal_time_period" response.
    ''' </summary>
    Dim _db As DB = Nothing
    Public Sub New(ByVal DB As DB)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        _db = DB
    End Sub


    Public Sub FormCopyData_load() Handles MyBase.Load
        Common.ShowLoadingMessage(True)
        Dim iVal As String = ""
        iVal = _db.GetResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", 1)
        ' Empty or "0" leaves nothing selected; stored values 1, 2, 3 match Monthly, Quarterly,
        ' Annually.
        If iVal <> "" And iVal <> "0" Then
            RadioGroupTrackingPeriod.EditValue = CType(iVal, Integer)
        End If
        Common.ShowLoadingMessage(False)
        'don't save it just yet
    End Sub
    Public Sub SaveData()
        Try
            ' Stores the item value as text, e.g. Quarterly as "2".
            _db.SaveResponse(Common.Tools.SharedNotToolSpecific, "fiscal_time_period", CType(RadioGroupTrackingPeriod.EditValue, String), 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub devButtonYes_Click(sender As Object, e As EventArgs) Handles devButtonSave.Click
        SaveData()
        ' Yes is returned even if saving failed, since SaveData only shows the error.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles devButtonCancel.Click
        ' Replaces the designer's Cancel result, so Cancel and Esc both yield No.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub
End Class
