Partial Class CommonStepOperational
    Inherits RendaVia.ToolStepControl

End Class
