' Stand-in for DevExpress.XtraSplashScreen: shows and closes a wait form on the calling (UI) thread.
Imports System.ComponentModel

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreenManager
        Inherits Component
        Private Shared _default As SplashScreenManager
        Private ReadOnly _owner As Control
        Private ReadOnly _formType As Type
        Private _form As Form

        ''' <summary>
        ''' useFadeIn and useFadeOut are ignored here; DevExpress fades the form in and out when
        ''' they are set.
        ''' </summary>
        Public Sub New(owner As Control, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            _owner = owner
            _formType = formType
        End Sub

        ''' <summary>The manager of the form ShowForm opened last; Nothing before the first one.</summary>
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return _default
            End Get
        End Property

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return _form IsNot Nothing AndAlso Not _form.IsDisposed AndAlso _form.Visible
            End Get
        End Property

        ''' <summary>Creates a form of formType, centres it over the active form (or the screen) and shows it.</summary>
        Public Shared Sub ShowForm(formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            If _default IsNot Nothing AndAlso _default.IsSplashFormVisible Then Throw New InvalidOperationException("The splash form has already been displayed.")
            _default = New SplashScreenManager(Form.ActiveForm, formType, useFadeIn, useFadeOut)
            _default.ShowWaitForm()
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If _default Is Nothing OrElse Not _default.IsSplashFormVisible Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash form has already been closed.")
                Return
            End If
            _default.CloseWaitForm()
        End Sub

        Public Sub ShowWaitForm()
            _form = DirectCast(Activator.CreateInstance(_formType), Form)
            _form.StartPosition = FormStartPosition.Manual
            Dim area = If(_owner IsNot Nothing AndAlso _owner.IsHandleCreated AndAlso _owner.Visible, _owner.RectangleToScreen(_owner.ClientRectangle), Screen.PrimaryScreen.WorkingArea)
            _form.Location = New Point(area.X + (area.Width - _form.Width) \ 2, area.Y + (area.Height - _form.Height) \ 2)
            _form.Show()
            ' Refresh paints the form at once; unlike DevExpress, which runs wait forms on their
            ' own thread, it later repaints only while this thread pumps messages.
            _form.Refresh()
        End Sub

        Public Sub CloseWaitForm()
            If _form IsNot Nothing AndAlso Not _form.IsDisposed Then _form.Close() : _form.Dispose()
            _form = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then CloseWaitForm()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
