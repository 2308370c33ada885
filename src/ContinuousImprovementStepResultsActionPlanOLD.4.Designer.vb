Partial Class ContinuousImprovementStepResultsActionPlanOLD
    Inherits ToolStepControl

End Class
