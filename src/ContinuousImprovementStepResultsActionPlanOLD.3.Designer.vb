Partial Class ContinuousImprovementStepResultsActionPlanOLD
    Inherits RendaVia.ToolStepControl

End Class
