' Stand-in for DevExpress.XtraWaitForm: the wait form base class and its progress panel.
Imports DevExpress.Utils

Namespace DevExpress.XtraWaitForm

    ''' <summary>A borderless form shown while work is going on (not top-most, so a message box the work
    ''' raises shows above it); derived forms show the caption and description they are given.</summary>
    Public Class WaitForm
        Inherits Form
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            BackColor = Color.White
        End Sub
        Public Overridable Sub SetCaption(caption As String)
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

    ''' <summary>Draws a busy ring with a caption and, when ShowDescription is set, a description.</summary>
    Public Class ProgressPanel
        Inherits Control
        Private _caption As String = "Please Wait", _description As String = "Loading ..."
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceCaption As New AppearanceObject()
        Public ReadOnly Property AppearanceDescription As New AppearanceObject()
        Public Property AutoHeight As Boolean
        Public Property ImageHorzOffset As Integer = 20
        Public Property ShowDescription As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
        End Sub
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Invalidate()
            End Set
        End Property
        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim d = Math.Min(32, Height - 8), x = ImageHorzOffset, y = (Height - d) \ 2
            Using p As New Pen(Color.SteelBlue, 4)
                e.Graphics.DrawArc(p, x, y, d, d, -90, 270)
            End Using
            Dim tx = x + d + 12
            Dim capFont = If(AppearanceCaption.FontSet, AppearanceCaption.Font, New Font(Font.FontFamily, 12))
            Dim capH = e.Graphics.MeasureString(_caption, capFont).Height
            Dim showDesc = ShowDescription AndAlso Not String.IsNullOrEmpty(_description)
            Dim ty = If(showDesc, (Height - capH - AppearanceDescription.Font.Height) / 2, (Height - capH) / 2)
            e.Graphics.DrawString(_caption, capFont, Brushes.Black, tx, ty)
            If showDesc Then e.Graphics.DrawString(_description, AppearanceDescription.Font, Brushes.DimGray, tx, ty + capH)
        End Sub
    End Class

End Namespace
