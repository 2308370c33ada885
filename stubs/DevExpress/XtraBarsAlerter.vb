' Stand-in for DevExpress.XtraBars.Alerter: a small caption-and-text window that closes itself.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Alerter

    Public Enum AlertFormShowingEffect
        FadeIn
        SlideHorizontal
        SlideVertical
        MoveHorizontal
        MoveVertical
    End Enum

    ''' <summary>The alert window: caption over text, with the text appearance's image at the left.</summary>
    Public Class AlertForm
        Inherits Form
        Private ReadOnly _caption As String, _text As String, _owner As AlertControl
        Public Sub New(owner As AlertControl, caption As String, text As String)
            _owner = owner : _caption = caption : _text = text
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Size(250, 100)
            BackColor = If(owner.AppearanceText.BackColor.IsEmpty, SystemColors.Info, owner.AppearanceText.BackColor)
        End Sub
        Public Property OpacityLevel As Double
            Get
                Return Opacity
            End Get
            Set(value As Double)
                Opacity = value
            End Set
        End Property
        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim capBack = _owner.AppearanceCaption.BackColor
            If Not capBack.IsEmpty Then e.Graphics.FillRectangle(New SolidBrush(capBack), 0, 0, Width, 26)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            Using f As New Font(Font, FontStyle.Bold)
                e.Graphics.DrawString(_caption, f, Brushes.Black, 8, 6)
            End Using
            Dim x = 8, img = _owner.AppearanceText.Image
            If img IsNot Nothing Then e.Graphics.DrawImage(img, x, 34, Math.Min(img.Width, 32), Math.Min(img.Height, 32)) : x += 40
            e.Graphics.DrawString(_text, Font, Brushes.Black, New RectangleF(x, 34, Width - x - 8, Height - 40))
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            Close()
        End Sub
    End Class

    Public Class AlertFormEventArgs
        Inherits EventArgs
        Public ReadOnly Property AlertForm As AlertForm
        Public Property Location As Point
        Public Sub New(form As AlertForm, location As Point)
            AlertForm = form : Me.Location = location
        End Sub
    End Class
    Public Delegate Sub AlertFormEventHandler(sender As Object, e As AlertFormEventArgs)

    Public Class AlertControl
        Inherits Component
        Private ReadOnly _open As New List(Of AlertForm)
        Public Event BeforeFormShow As AlertFormEventHandler
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        Public ReadOnly Property AppearanceText As New AppearanceObject()
        Public Property AutoFormDelay As Integer = 7000
        Public Property FormMaxCount As Integer
        ''' <summary>
        ''' FormShowingEffect is stored but never read, so the window appears at once with no
        ''' animation, whereas DevExpress fades or slides the alert window in using the chosen
        ''' effect.
        ''' </summary>
        Public Property FormShowingEffect As AlertFormShowingEffect
        ''' <summary>
        ''' These three flags are stored but never read, so the window draws no pin or close button
        ''' and goes away only on a click or when its timer fires, unlike DevExpress, whose alert
        ''' window shows the close and pin buttons while these flags are set.
        ''' </summary>
        Public Property ShowPinButton As Boolean = True
        Public Property ShowToolTips As Boolean = True
        Public Property ShowCloseButton As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        ''' <summary>Shows an alert at the bottom right of the screen (or where BeforeFormShow puts it)
        ''' for AutoFormDelay milliseconds; with FormMaxCount set, the oldest alerts close first.</summary>
        Public Sub Show(owner As Form, caption As String, text As String)
            While FormMaxCount > 0 AndAlso _open.Count >= FormMaxCount
                Dim old = _open(0)
                _open.RemoveAt(0) : old.Close()
            End While
            Dim f As New AlertForm(Me, caption, text)
            Dim wa = Screen.PrimaryScreen.WorkingArea
            Dim e As New AlertFormEventArgs(f, New Point(wa.Right - f.Width - 8, wa.Bottom - f.Height - 8))
            RaiseEvent BeforeFormShow(Me, e)
            f.Location = e.Location
            Dim t As New Timer() With {.Interval = Math.Max(100, AutoFormDelay)}
            AddHandler t.Tick, Sub() f.Close()
            AddHandler f.FormClosed, Sub()
                                         t.Dispose() : _open.Remove(f) : f.Dispose()
                                     End Sub
            _open.Add(f)
            f.Show()
            t.Start()
        End Sub
    End Class

End Namespace
