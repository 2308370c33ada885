Namespace My

    ' The following events are available for MyApplication:
    ' 
    ' Startup:  Raised when the application starts, before the startup form is created.
    ' Shutdown:  Raised after all application forms are closed.  This event is not raised if the application terminates abnormally.
    ' UnhandledException:  Raised if the application encounters an unhandled exception.
    ' StartupNextInstance:  Raised when launching a single-instance application and the application is already active. 
    ' NetworkAvailabilityChanged:  Raised when the network connection is connected or disconnected.
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Raised by the Visual Basic application framework for exceptions no code caught; the
        ''' handler reports the error and then keeps the program running.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Global.RendaVia.Common.ShowExceptionMessage(e.Exception)
            ' Without this the framework ends the application after the handler returns; False
            ' keeps the main form and the single running instance alive.
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
