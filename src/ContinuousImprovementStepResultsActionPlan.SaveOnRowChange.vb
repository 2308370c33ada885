Imports RendaVia.Common
Partial Public Class ContinuousImprovementStepResultsActionPlan
    Inherits ToolStepControl

    ''' <summary>
    ''' SaveData runs on every move of LayoutView1's focused row, not only when the step is left.
    ''' </summary>
    Private Sub LayoutView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles LayoutView1.FocusedRowChanged
        SaveData()
    End Sub
End Class
