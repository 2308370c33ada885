''' <summary>
''' Base panel for a tool step: the inner read-only editor shows the page, the Paint handlers keep
''' the host tool's scroll hint in step with what is visible, and the iToolStep members are
''' placeholders that each step subclass overrides.
''' </summary>
Public Class ToolStepRichEditControl
    Implements iToolStep

    ''' <summary>
    ''' Re-raised from the editor's HyperlinkClick with the editor itself as sender, so subclasses
    ''' can handle links without wiring the inner control.
    ''' </summary>
    Protected Friend Event LinkClick(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs)

    ''' <summary>
    ''' Reads and writes the inner editor's accessible description, letting a step replace the
    ''' designer's default text.
    ''' </summary>
    Protected Property RichEditAccessibleDescription As String
        Get
            Return devRichEditControl.AccessibleDescription
        End Get
        Set(value As String)
            devRichEditControl.AccessibleDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Set only by the two-argument constructor; the parameterless one leaves it Nothing, which the
    ''' Load handler checks for.
    ''' </summary>
    Private _toolInstance As ToolControl
    Protected Friend ReadOnly Property ToolInstance() As ToolControl
        Get
            Return _toolInstance
        End Get
    End Property

    Private _stepTitle As String = ""
    Protected Friend Property StepTitle() As String
        Get
            Return _stepTitle
        End Get
        Set(ByVal value As String)
            _stepTitle = value
        End Set
    End Property

    Protected _hidePageTitleInToolBanner As Boolean = False    'This makes the title of this step appear the 'page' title in the toolbanner. For example, "Warfarin Management" appears as the page title when you are on the first step of "Warfarin Management," which has two steps, Anticoagulation Management and Warfarin Order. However, when you are reviewing the order, the title of the page shows as "Warfarin Order" instead of "Warfarin Management."
    Protected Friend Property HidePageTitleInToolBanner() As Boolean
        Get
            Return _hidePageTitleInToolBanner
        End Get
        Set(ByVal value As Boolean)
            _hidePageTitleInToolBanner = value
        End Set
    End Property

    ''' <summary>
    ''' Runs only InitializeComponent, so no tool is stored and
    ''' Common.SetRichEditControlDefaultSettings is never applied.
    ''' </summary>
    Protected Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Works on whichever view is active, so it reflects the editor's current view rather than a
    ''' stored value.
    ''' </summary>
    Public Property Zoom As Single
        Get
            Return Me.devRichEditControl.ActiveView.ZoomFactor
        End Get
        Set(value As Single)
            Me.devRichEditControl.ActiveView.ZoomFactor = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the tool first, then passes ZoomFactor to the shared default settings; callers that
    ''' omit it get a factor of 1.
    ''' </summary>
    Protected Sub New(ByRef toolInstance As ToolControl, Optional ZoomFactor As Single = 1)
        InitializeComponent()
        _toolInstance = toolInstance
        Common.SetRichEditControlDefaultSettings(devRichEditControl, ZoomFactor)
    End Sub

    Private Sub ToolStepControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Not Common.IsDesignMode Then     'Design-mode changes will not save if this is run at design-time
            ' Turning off font autoscaling keeps the fixed pixel offsets below from being
            ' rescaled.
            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None

            If Not _toolInstance Is Nothing Then
                _toolInstance.HelpPanelAvailable = False
                _toolInstance.ResetHelpPanel()
            End If

            ' Replaces the designer's 50-pixel offset, e.g. a 524-pixel-high panel gives a
            ' 483-pixel-high editor starting at 41.
            devRichEditControl.Location = New Point(0, 41)
            devRichEditControl.Height = Me.Height - 41
            devRichEditControl.Width = Me.Width
            ' Leaves 15 pixels of space on the left of the text and 20 on the right.
            devRichEditControl.Views.SimpleView.Padding = New Padding(15.0, 0.0, 20.0, 0.0)
            devRichEditControl.ActiveView.BackColor = Common.ApplicationBackColor
            Me.Appearance.BackColor = Common.ApplicationBackColor
        End If
    End Sub

    Public Overridable Sub LoadData() Implements iToolStep.LoadData    'When need to fill the screen from a database
        ' Each placeholder only shows a message box, so a step that skips an override loads or
        ' saves nothing.
        MsgBox("A LoadData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
    End Sub

    Public Overridable Sub SaveData() Implements iToolStep.SaveData   'When the step is completed and needs to be saved, save the data to the database
        MsgBox("A SaveData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
    End Sub

    Public Overridable Function ValidateData() As Boolean Implements iToolStep.ValidateData    'This is used to determine that all required information is completed and okay as defined in the ToolStep
        MsgBox("A ValidateData() method must be created in this subclass of the ToolStepControl and marked as Overrides. Please contact technical support.")
        ' Returning False means a step without its own ValidateData can never pass validation.
        Return False
    End Function

    Private Sub ToolStepControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Not Common.IsDesignMode() Then
            ' Docking is re-applied on every paint, so the panel always fills its host at runtime.
            Me.Dock = Windows.Forms.DockStyle.Fill
            Common.RichEditScrollbarWorkaround(devRichEditControl)
        End If
    End Sub

    Private Sub ToolStepRichEditControl_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Not Common.IsDesignMode() Then     'The ScrollToPosition method comes up with a non-negligible value when input at design-time. If it is run at runtime then fine though.
            Common.RichEditScrollbarWorkaround(devRichEditControl)
        End If
    End Sub

    Private Sub devRichEditControl_HyperlinkClick(sender As Object, e As DevExpress.XtraRichEdit.HyperlinkClickEventArgs) Handles devRichEditControl.HyperlinkClick
        RaiseEvent LinkClick(sender, e)
    End Sub

    ''' <summary>
    ''' The editor raises no scroll event, so every repaint recomputes the hint: it is cleared, then
    ''' set again only if the last paragraph starts outside the visible area.
    ''' </summary>
    Private Sub devRichEditControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles devRichEditControl.Paint
        If Not Common.IsDesignMode AndAlso _toolInstance IsNot Nothing Then
            _toolInstance.ShowScrollMessage = False 'If the bounds point to the editor's type-in area. This is workaround to cirumnavigate the fact that the RichEditControl does not have a scroll-started event.
            ' A one-paragraph document never gets the hint, whatever its length.
            If devRichEditControl.Document.Paragraphs.Count > 1 Then
                Dim tmpLastParagraph As DevExpress.XtraRichEdit.API.Native.Paragraph = devRichEditControl.Document.Paragraphs(devRichEditControl.Document.Paragraphs.Count - 1)
                Dim tmpLastParaRect As Rectangle = devRichEditControl.GetBoundsFromPosition(tmpLastParagraph.Range.Start)
                ' Empty bounds are treated as the last paragraph not being laid out in view, so
                ' the hint is shown.
                If tmpLastParaRect = Rectangle.Empty Then
                    _toolInstance.ShowScrollMessage = True
                Else
                    ' Bounds come in document units and are converted with the editor's DPI, e.g.
                    ' a paragraph at pixel Y 600 in a 483-pixel editor shows the hint, while Y 300
                    ' clears it.
                    Dim tmpLastParaPixel As Rectangle = DevExpress.Office.Utils.Units.DocumentsToPixels(tmpLastParaRect, devRichEditControl.DpiX, devRichEditControl.DpiY)
                    If tmpLastParaPixel.Y < devRichEditControl.Bounds.Height Then
                        _toolInstance.ShowScrollMessage = False
                    Else
                        _toolInstance.ShowScrollMessage = True
                    End If
                End If
            End If
        End If
    End Sub

End Class
