#Region "Compile Options"
Option Explicit On
#End Region

#Region "Imports Statements"
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
#End Region

''' <summary>
''' Home screen user control that owns no tool logic of its own. It draws phase labels, help text,
''' the logo and the practice name over the tile control, blocks tiles the licence does not allow,
''' and raises events so the hosting form can open each tool.
''' </summary>
Public Class Home_Screen

#Region "Class Level Variables and Property Procedures"
    ''' <summary>
    ''' Labels are drawn this many pixels above the top of each group's text bounds, so the phase
    ''' name sits over the tiles.
    ''' </summary>
    Const GroupTextVerticalOffset As Integer = -15
    ''' <summary>
    ''' Shared by the Paint, MouseMove and MouseClick handlers: the "Introduction" link is drawn 18
    ''' pixels below the group text top, and the hit box is tested at the same offset. Change all of
    ''' them together, or clicks will no longer match what is drawn.
    ''' </summary>
    Const IntroLinkVerticalOffset As Integer = 18
    ''' <summary>
    ''' Despite its name, Paint uses this as a horizontal distance: the logo's left edge is placed
    ''' this many pixels in from the parent form's right edge.
    ''' </summary>
    Const HelpLineTextVerticalOffset = 400
    Const groupLinkText As String = "Introduction"
    ''' <summary>
    ''' Width and height of the invisible hit box over each "Introduction" link. They must roughly
    ''' cover the drawn text, or hover and click will miss it.
    ''' </summary>
    Const groupLinkWidth As Integer = 80
    Const groupLinkHeight As Integer = 15
    ''' <summary>
    ''' Full width of the favorites bar when open. When hidden, only favoritesBarPeekWidth pixels
    ''' stay on screen at the right edge.
    ''' </summary>
    Const favoritesBarWidth As Integer = 350
    Const favoritesBarPeekWidth As Integer = 25
    ''' <summary>
    ''' A mouse move within this many pixels of the control's right edge opens the favorites bar.
    ''' </summary>
    Const favoritesBarTriggerWidth As Integer = 40
    ''' <summary>
    ''' Database handle passed to the constructor. Load, LoadTileData and the favorites bar all read
    ''' it, so it must be set before the control loads.
    ''' </summary>
    Private _db As DB
    Private ReadOnly Property DB As DB
        Get
            Return _db
        End Get
    End Property
    ''' <summary>
    ''' Exposes the tile control's scroll offset, so a caller can read it and later put the screen
    ''' back at the same position.
    ''' </summary>
    Public Property TileControlPosition As Integer
        Get
            Return TileControl.Position
        End Get
        Set(ByVal value As Integer)
            TileControl.Position = value
        End Set
    End Property
    ''' <summary>
    ''' Fonts and brushes are created once and reused by every Paint and help-line draw, rather than
    ''' being built on each repaint.
    ''' </summary>
    Private groupLabelTextFont As New Font("Segoe UI Semibold", 12, FontStyle.Regular, GraphicsUnit.Point)
    Private groupLinkTextFont As New Font("Segoe UI", 8.5, FontStyle.Underline, GraphicsUnit.Point)
    Private helpLineTextFont As New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point)
    Private groupLabelBrush As Brush = Brushes.LightGray
    Private groupLinkBrush As Brush = Brushes.DarkGray
    Private helpLineBrush As Brush = Brushes.White
#End Region

    ''' <summary>
    ''' Shared state between TileControl_MouseMove and DisplayMouseOverHelp. MouseMove leaves view
    ''' pointing at the last group it tested, and DisplayMouseOverHelp positions the help line under
    ''' that group. When the cursor is over a tile rather than a link, that group is therefore
    ''' always the fourth one.
    ''' </summary>
    Private view As TileGroupViewInfo
    Private viewX, viewY As Integer
    ''' <summary>
    ''' Created in Load and read by Paint. Until Load has run it stays Nothing, and Paint then draws
    ''' no practice name.
    ''' </summary>
    Private currentPractice As CurrentPractice = Nothing
    ''' <summary>
    ''' Written by Paint each time the logo is or is not drawn, and read by DisplayMouseOverHelp to
    ''' narrow the help line so it does not run into the logo.
    ''' </summary>
    Private logoDisplayed As Boolean = False
    Private logoXPosition As Integer = 0
    ''' <summary>
    ''' True means the favorites bar is parked at the right edge with only its peek strip visible.
    ''' Paint reads this flag to position the bar, so any change must be followed by an invalidate.
    ''' </summary>
    Private _favoritesBarHidden As Boolean = True

#Region "Events Class Triggers"
    ''' <summary>
    ''' The control only raises these events; the host subscribes to them and opens the matching
    ''' tool or window. Some are raised during Load, so handlers must be attached before the control
    ''' is loaded.
    ''' </summary>
    Public Event IntroductionToAssessmentTile_Clicked()
    Public Event IntroductionToolTile_Clicked()
    Public Event PracticeReadinessTile_Clicked()
    Public Event ChangeManagementPrimerTile_Clicked()
    Public Event ProviderIncentiveTile_Clicked()
    Public Event BaselineAssessmentTile_Clicked()
    Public Event GoalsSettingTile_Clicked()
    Public Event IntroductionToPlanningTile_Clicked()
    Public Event PracticeTransformationPlanTile_Clicked()
    Public Event VendorSelectionTile_Clicked()
    Public Event IntroductionToImplementationTile_Clicked()
    Public Event ProjectManagementPlanTile_Clicked()
    Public Event VendorManagementPlanTile_Clicked()
    Public Event EHRReportingTile_Clicked()
    Public Event IntroductionToEvaluationTile_Clicked()
    Public Event PracticeTransformationEvaluationTile_Clicked()
    Public Event IntroductionToContinuousQualityImprovementTile_Clicked()
    Public Event ContinuousQualityImprovementPrimerTile_Clicked()
    Public Event ContinuousImprovementTile_Clicked()
    Public Event SustainabilityAndEnhancementTile_Clicked()
    Public Event PCHMAndACORoadmapTile_Clicked()
    Public Event WelcomeAndTutorialLink_Clicked()
    Public Event SettingsButton_Clicked()
    Public Event HelpLink_Clicked()
    Public Event ContentEditorButton_Clicked()
    Public Event PracticeProfileTile_Clicked()
    Public Event AboutLink_Clicked()
    Public Event UninstallLink_Clicked()
    Public Event PracticePlansTile_Clicked()
    ''' <summary>
    ''' Carries the favorites bar's link arguments through to the host unchanged, with this control
    ''' as the sender.
    ''' </summary>
    Public Event LoadPageFromFavoritesLink(ByVal sender As Object, ByVal e As FavoritesBarControl.FavoriteLinkClickedEventArgs)
#End Region

#Region "Initialization Routines"

    ''' <summary>
    ''' Builds the designer controls first, then keeps the database reference for use by Load, tile
    ''' data and the favorites bar.
    ''' </summary>
    Public Sub New(ByRef DB As DB)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _db = DB
    End Sub

    ''' <summary>
    ''' Skipped entirely in the designer, so no database access or events happen at design time.
    ''' </summary>
    Private Sub Home_Screen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsDesignMode() Then
            ' The loading message covers practice lookup, licence styling and tile data, and is
            ' turned off at the end of Load.
            ShowLoadingMessage(True)
            currentPractice = New CurrentPractice(_db)

            ' With no stand-alone tool set, the full home screen is used. The content editor
            ' button is shown only when a debugger is attached.
            If StandAloneTool = Tools.None Then
                If Debugger.IsAttached Then
                    devPictureContentEditor.Visible = True
                Else
                    devPictureContentEditor.Visible = False
                End If
            Else
                ' In stand-alone mode, the one allowed tool is opened right away by raising its
                ' tile event, without a click. Any other stand-alone value throws, so adding a
                ' stand-alone tool means adding a case here.
                Select Case StandAloneTool
                    Case Tools.ProviderIncentive
                        RaiseEvent ProviderIncentiveTile_Clicked()
                    Case Tools.PracticeProfile
                        RaiseEvent PracticeProfileTile_Clicked()
                    Case Tools.ContinuousQualityImprovementPrimer
                        RaiseEvent ContinuousQualityImprovementPrimerTile_Clicked()
                    Case Else
                        Throw New Exception("Unknown tool defined as stand-alone tool. Please contact technical support.")
                End Select
            End If

            ' Licence styling runs before the data lines are added. ShowTileDisabled clears
            ' background images but leaves elements in place, so data text still appears on greyed
            ' tiles.
            SetTileStates()
            LoadTileData()
            ' The bar is hidden in the designer and shown only now. With _favoritesBarHidden True,
            ' the next Paint parks it at the right edge with only the peek strip showing.
            FavoritesBarControl1.Visible = True
            ShowLoadingMessage(False)
            _favoritesBarHidden = True
        End If
    End Sub
#End Region

#Region "MouseMove and Paint Events for Tile Control"

    ''' <summary>
    ''' Only these four tiles are restyled as disabled. Every tile's click handler still checks
    ''' ToolEnabled on its own, so an unlicensed tile that keeps its colours still ignores clicks.
    ''' </summary>
    Private Overloads Sub SetTileStates()
        'Disable tiles that the user's license does not support.
        If Not ToolEnabled(Tools.PracticeReadiness) Then ShowTileDisabled(TileItemPracticeReadiness)
        If Not ToolEnabled(Tools.VendorSelection) Then ShowTileDisabled(TileItemVendorSelection)
        If Not ToolEnabled(Tools.ProjectManagementPlan) Then ShowTileDisabled(TileItemProjectManagementPlan)
        If Not ToolEnabled(Tools.VendorManagement) Then ShowTileDisabled(TileItemVendorManagement)
    End Sub

    ''' <summary>
    ''' Greys a tile out by removing its background image and any frame images and applying the
    ''' shared disabled colours. The tile stays visible and clickable, so blocking the tool is left
    ''' to the click handlers.
    ''' </summary>
    Private Overloads Sub ShowTileDisabled(ByRef tileItem As TileItem)
        tileItem.BackgroundImage = Nothing
        tileItem.AppearanceItem.Normal.BackColor = tileDisabledBackgroundColor
        tileItem.AppearanceItem.Normal.ForeColor = tileDisabledForeColor
        tileItem.AppearanceItem.Normal.BorderColor = tileDisabledBorderColor
        Dim Frame As TileItemFrame
        For Each Frame In tileItem.Frames
            Frame.BackgroundImage = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Checks the four "Introduction" link boxes in group order and stops at the first hit. Only
    ''' when none is hit does it fall through to tile hover help and the favorites bar trigger. As a
    ''' result, hovering a link near the right edge never opens the bar.
    ''' </summary>
    Private Sub TileControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TileControl.MouseMove
        Dim viewInfo As TileGroupViewInfo = Nothing
        Dim boundsX As Integer = 0

        '== Tell the cursor to change if the mouse goes over user defined element.
        view = CType(TileControl, ITileControl).ViewInfo.Groups(0)
        viewX = view.TextBounds.Location.X
        viewY = view.TextBounds.Location.Y

        viewInfo = view
        boundsX = view.Bounds.X

        ' The link box spans from the group text's left edge to 80 pixels right, and from 18 to 33
        ' pixels below its top. For example, with text bounds at (70, 65), X 70–150 and Y 83–98
        ' count as a hit.
        If (e.X >= viewX And e.X <= viewX + groupLinkWidth) AndAlso (e.Y >= viewY + IntroLinkVerticalOffset And e.Y <= viewY + IntroLinkVerticalOffset + groupLinkHeight) Then
            Me.Cursor = Cursors.Hand
            DisplayMouseOverHelp("Learn about the Assessment phase.")
        Else
            view = CType(TileControl, ITileControl).ViewInfo.Groups(1)
            viewX = view.TextBounds.Location.X
            viewY = view.TextBounds.Location.Y
            If (e.X >= viewX And e.X <= viewX + groupLinkWidth) AndAlso (e.Y >= viewY + IntroLinkVerticalOffset And e.Y <= viewY + IntroLinkVerticalOffset + groupLinkHeight) Then
                Me.Cursor = Cursors.Hand
                DisplayMouseOverHelp("Learn about the Planning phase.")
            Else
                view = CType(TileControl, ITileControl).ViewInfo.Groups(2)
                viewX = view.TextBounds.Location.X
                viewY = view.TextBounds.Location.Y
                If (e.X >= viewX And e.X <= viewX + groupLinkWidth) AndAlso (e.Y >= viewY + IntroLinkVerticalOffset And e.Y <= viewY + IntroLinkVerticalOffset + groupLinkHeight) Then
                    Me.Cursor = Cursors.Hand
                    DisplayMouseOverHelp("Learn about the Implementation phase.")
                Else
                    view = CType(TileControl, ITileControl).ViewInfo.Groups(3)
                    viewX = view.TextBounds.Location.X
                    viewY = view.TextBounds.Location.Y
                    If (e.X >= viewX And e.X <= viewX + groupLinkWidth) AndAlso (e.Y >= viewY + IntroLinkVerticalOffset And e.Y <= viewY + IntroLinkVerticalOffset + groupLinkHeight) Then
                        Me.Cursor = Cursors.Hand
                        DisplayMouseOverHelp("Learn about the Evaluation and Continuous Quality Improvement phase.")
                    Else

                        '== Tell the cursor to change if the mouse goes over user defined element.
                        Dim info As TileControlHitInfo
                        Dim tileControlLocal As TileControl = CType(sender, TileControl)

                        ' Hit testing uses the current mouse position converted to control
                        ' coordinates, not e.X/e.Y. Both refer to the same point within a single
                        ' move event.
                        info = tileControlLocal.CalcHitInfo(tileControlLocal.PointToClient(Control.MousePosition))

                        If info.InItem Then
                            Me.Cursor = Cursors.Hand
                            ' Tile help is looked up by the tile's text. A tile with no matching
                            ' case gets an empty string, which clears the help line.
                            DisplayMouseOverHelp(GetTooltipTextForTile(info.ItemInfo.Item.Text))
                        Else
                            DisplayMouseOverHelp("")
                        End If

                        ' The trigger is measured against this control's width. With a 1006-pixel
                        ' control and a 40-pixel trigger, any X above 966 opens the bar if it is
                        ' hidden.
                        If e.X > Me.Width - favoritesBarTriggerWidth Then
                            If _favoritesBarHidden Then OpenFavoritesBar()
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the help text directly onto the tile control's surface, just below the group held in
    ''' the view field, outside any Paint event. Anything drawn here is wiped by the next repaint,
    ''' and a refresh is forced whenever the message changes.
    ''' </summary>
    Private Sub DisplayMouseOverHelp(ByVal HelpMessage As String)
        Dim xPos As Integer = 0
        Dim xLeft As Integer = 30
        Dim xTop As Integer = 0
        Dim xWidth As Integer = 120
        ' Static, so the value persists across calls and is initialised from the first message
        ' ever passed in. It lets the method skip a full refresh while the same message keeps
        ' being shown during continuous mouse movement.
        Static lastHelpMessage As String = HelpMessage
        Dim boundsX As Integer = 0
        Dim viewInfo As TileGroupViewInfo = Nothing
        '== Trimprint strings.
        Dim strFormat As New StringFormat()
        strFormat.Trimming = StringTrimming.EllipsisWord

        viewInfo = view
        boundsX = view.Bounds.X
        ' When the group has scrolled partly off the left edge, its X is negative, so the text
        ' starts at a fixed 30 pixels instead.
        If boundsX < 0 Then
            xPos = xLeft
        Else
            xPos = boundsX
        End If
        ' Despite its name, xTop becomes the width of the text rectangle, and xWidth (120) becomes
        ' its height. With the logo shown, the width is logoXPosition - xPos + 50. For example, a
        ' 1006-wide form gives logoXPosition 606, and with xPos 500 the width is 156 pixels.
        If logoDisplayed Then
            xTop = FindForm.Width - (FindForm.Width - logoXPosition) - xPos + 50
        Else
            ' Without the logo, the text runs to 30 pixels short of the form's right edge. For
            ' example, a 1006-wide form with xPos 500 gives a width of 476.
            xTop = FindForm.Width - xPos - xLeft
        End If

        Using g As Graphics = TileControl.CreateGraphics()
            If HelpMessage <> "" Then
                g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
                g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                ' Refreshing first erases the previous message before the new one is drawn on top.
                ' The refresh is skipped when the message is unchanged, to avoid flicker on every
                ' mouse move.
                If lastHelpMessage <> HelpMessage Then
                    TileControl.Refresh()
                    lastHelpMessage = HelpMessage
                End If

                ' The text is placed 5 pixels above the group's outer bottom edge and trimmed at a
                ' word boundary with an ellipsis if it does not fit the rectangle.
                g.DrawString(HelpMessage, helpLineTextFont, helpLineBrush, _
                     New Rectangle(xPos, viewInfo.OuterBounds.Bottom - 5, xTop, xWidth), strFormat)
            Else
                '== This section clears the help messages when the mouse is hovering over a tile with no message.
                g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
                g.CompositingQuality = Drawing2D.CompositingQuality.HighQuality
                ' Drawing an empty string paints nothing. The Refresh that follows is what
                ' actually removes the old help text.
                g.DrawString("", helpLineTextFont, helpLineBrush, _
                     New Rectangle(xPos, viewInfo.OuterBounds.Bottom - 5, xTop, xWidth), strFormat)
                TileControl.Refresh()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Maps a tile caption to its long help text. The case strings must match the tile element text
    ''' set in the designer exactly, so renaming a tile caption means updating its case here too.
    ''' </summary>
    Private Function GetTooltipTextForTile(ByVal titleText As String) As String

        Select Case titleText
            Case "Practice Readiness Tool"
                Return "Practice Readiness Tool - Enables a practice to assess how ready the practice’s staff is " & _
                    "to make the changes that come with the transition to an EHR.  The tool highlights specific " & _
                    "aspects of the practice that are more or less ready for change and provides guidance to improve readiness."
            Case "Change Management Primer"
                Return "Change Management Primer - Explains basic concepts about organizational change and provides " & _
                    "strategies your practice can use to manage change. This resource will give you guidance for coping " & _
                    "with and managing the people, processes, and technology challenges inherent in any change initiative."
            Case "Provider Incentive Tool"
                Return "Provider Incentive Tool - Identifies EHR incentive programs that may help defray some of " & _
                    "the costs of implementing an EHR and conducting practice transformation.  This tool contains a " & _
                    "series of questions related to your practice and its planned transformation activities to identify " & _
                    "your potential eligibility for the EHR incentive programs."
            Case "Practice Profile Tool"
                Return "Practice Profile Tool - Collects baseline data about your practice " & _
                    "(i.e., contact information, practice description, staffing and patient mix, diseases and conditions in " & _
                    "the current patient panel, the practice’s payer mix, and priorities related to your EHR implementation) " & _
                    "so you can understand in detail the clinical, operational and financial state of the practice."
            Case "Practice Goal Setting Tool"
                Return "Practice Goals Setting Tool – Assists you in answering the question- where do you desire your " & _
                "practice to be in the future?  The use of this tool allows your practice to document strategic priorities, " & _
                "goals and objectives for your EHR implementation and Practice Transformation."
            Case "Practice Plans"
                Return "Practice Plans - Includes links to tools and resources useful for developing Privacy and Security, " & _
                    "Risk Management, Disaster Recovery, Meaningful Use, and HIE plans.  Each of these " & _
                    "areas factor into the selection or upgrade of your EHR; the resources linked provide critical " & _
                    "information to assist you in making an informed decision."
            Case "Vendor Selection Tool"
                Return "Vendor Selection Tool – Provides tools needed to complete the vendor selection process. Tools " & _
                "include checklists and templates to assist with the development of a practice’s project charter and EHR " & _
                "plan, development of a request for proposals (RFP), review and test the key features and functionality " & _
                "of EHR products, assess these EHRs in demonstrations and site visits, and select the most appropriate " & _
                "EHR for your practice."
            Case "EHR Project Management and Implementation Plans"
                Return "EHR Project Management and Implementation Plans – Provides links to EHR implementation project " & _
                "plans and guidance on developing a project’s plan to guide the implementation for your practice.  The " & _
                "plan provides a timeline, schedule and tasks to ensure an efficient EHR implementation."
            Case "Vendor Management Tool"
                Return "Vendor Management Tool – Contains a number of templates to help you work with your vendor to plan " & _
            "the details of the implementation roll-out or upgrade and to keep track of issues, potential roadblocks and " & _
            "their resolutions.  The tool includes best practices related to working with vendors, chart migration " & _
            "templates, system testing and training plans, template for tracking communications, and a post-live action " & _
            "plan to assist your practice develop and maintain an effective working relationship with the EHR vendor."
            Case "Continuous Improvement Tool"
                Return "Continuous Improvement Tool - Enables you to track your practice’s progress towards meeting " & _
            "your financial, operational, clinical, and satisfaction goals and objectives as well as estimate a " & _
            "return-on-investment (ROI). This tool will measure progress against your practice’s targets " & _
            "(goals). Develop an action plan that will your practice can use to identify steps it will take " & _
            "in order to meet your performance targets.  The Continuous Improvement Tool is a resource you should " & _
            "return to on a periodic basis to keep you on the path to Practice Transformation."
            Case "Continuous Quality Improvement Strategies Primer"
                Return "Continuous Quality Improvement Strategies Primer - Introduces CQI concepts, strategies, and " & _
                "techniques your practice can use to design an effective CQI strategy for EHR implementation and to " & _
                "improve the quality and safety of patient care. A practice can use CQI throughout the EHR " & _
                "implementation lifecycle."
            Case "PCMH and ACO Roadmaps"
                Return "PCMH and ACO Roadmaps - Provides links the user can explore to understand these programs better. " & _
                    "PCMH and ACO are models of transformed practices."
            ' Unknown captions return an empty string, which DisplayMouseOverHelp treats as a
            ' request to clear the help line.
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Runs on every repaint of the tile control. It draws the logo and practice name, positions
    ''' the favorites bar from the hidden flag, and hand-draws each group's phase label and
    ''' "Introduction" link over the group's text bounds.
    ''' </summary>
    Private Sub TileControl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TileControl.Paint
        Dim practiceNameFont As Font
        Dim lblPracticeName As String
        Dim viewInfo As TileGroupViewInfo
        Dim x As Integer
        Dim y As Integer
        Dim rect As Rectangle
        Dim pt As Point

        '== Code for displaying the logo at the bottom of the screen.
        If Me.Height > 580 Then
            ' The logo is drawn only when the control is taller than 580 pixels, at 400 pixels in
            ' from the parent form's right edge and 180 up from its bottom. The result is recorded
            ' for the help line.
            Using logoImage As Bitmap = My.Resources.UpdatedLogo2
                e.Graphics.DrawImage(logoImage, (Me.ParentForm.Width - HelpLineTextVerticalOffset), (Me.ParentForm.Height - 180))
            End Using
            logoDisplayed = True
            logoXPosition = Me.ParentForm.Width - HelpLineTextVerticalOffset
        Else
            logoDisplayed = False
        End If

        ' Bar placement lives here, so OpenFavoritesBar and CloseFavoritesBar only need to flip
        ' the flag and invalidate. On a 1006-wide form, the hidden bar's left edge is 981, leaving
        ' a 25-pixel peek, and the open bar's left edge is 656.
        If _favoritesBarHidden Then
            FavoritesBarControl1.Width = favoritesBarWidth
            FavoritesBarControl1.Left = Me.ParentForm.Width - favoritesBarPeekWidth
            FavoritesBarControl1.Top = 0
            FavoritesBarControl1.Height = Me.ParentForm.Height
        Else
            FavoritesBarControl1.Width = favoritesBarWidth
            FavoritesBarControl1.Left = Me.ParentForm.Width - FavoritesBarControl1.Width
            FavoritesBarControl1.Top = 0
            FavoritesBarControl1.Height = Me.ParentForm.Height
        End If

        ' The practice name is drawn only on screens wider than 900 pixels and only when the name
        ' is non-empty.
        If Me.Width > 900 Then
            '===============================
            Dim hasValue As Boolean = False
            lblPracticeName = ""
            If Not currentPractice Is Nothing Then lblPracticeName = currentPractice.Name
            hasValue = Not lblPracticeName = ""
            practiceNameFont = New Font("Segoe UI Light", 14, FontStyle.Regular, GraphicsUnit.Point)
            Dim textWidth As SizeF = e.Graphics.MeasureString(lblPracticeName, practiceNameFont)
            Dim imageWidth As Integer = 130
            Dim yLocation As Integer = 54
            ' The group icon sits 130 pixels in from the parent form's right edge, and the name is
            ' right-aligned to end 10 pixels past the icon's left edge. For example, on a
            ' 1006-wide form the icon is at x 876, so a 200-pixel-wide name starts at 686.
            If hasValue Then
                Using groupIcon As Bitmap = My.Resources.group_48_white
                    e.Graphics.DrawImage(groupIcon, (Me.ParentForm.Width - imageWidth), yLocation)
                End Using
            End If
            If hasValue Then e.Graphics.DrawString(lblPracticeName, practiceNameFont, Brushes.White, (Me.ParentForm.Width - imageWidth) - textWidth.Width + 10, yLocation)
            practiceNameFont.Dispose()
            '===============================
        End If

        ' Each group's label and link are drawn from the same TextBounds location that MouseMove
        ' and MouseClick test against, so drawing and hit testing stay aligned as the control
        ' scrolls.
        viewInfo = CType(TileControl, ITileControl).ViewInfo.Groups(0)
        rect = viewInfo.TextBounds
        pt = rect.Location
        x = pt.X
        rect = viewInfo.TextBounds
        pt = rect.Location
        y = pt.Y
        e.Graphics.DrawString("Assessment", groupLabelTextFont, groupLabelBrush, x, y + GroupTextVerticalOffset)
        e.Graphics.DrawString(groupLinkText, groupLinkTextFont, groupLinkBrush, x, y + IntroLinkVerticalOffset)
        viewInfo = CType(TileControl, ITileControl).ViewInfo.Groups(1)
        rect = viewInfo.TextBounds
        pt = rect.Location
        x = pt.X
        rect = viewInfo.TextBounds
        pt = rect.Location
        y = pt.Y
        e.Graphics.DrawString("Planning", groupLabelTextFont, groupLabelBrush, x, y + GroupTextVerticalOffset)
        e.Graphics.DrawString(groupLinkText, groupLinkTextFont, groupLinkBrush, x, y + IntroLinkVerticalOffset)
        viewInfo = CType(TileControl, ITileControl).ViewInfo.Groups(2)
        rect = viewInfo.TextBounds
        pt = rect.Location
        x = pt.X
        rect = viewInfo.TextBounds
        pt = rect.Location
        y = pt.Y
        e.Graphics.DrawString("Implementation", groupLabelTextFont, groupLabelBrush, x, y + GroupTextVerticalOffset)
        e.Graphics.DrawString(groupLinkText, groupLinkTextFont, groupLinkBrush, x, y + IntroLinkVerticalOffset)
        viewInfo = CType(TileControl, ITileControl).ViewInfo.Groups(3)
        rect = viewInfo.TextBounds
        pt = rect.Location
        x = pt.X
        rect = viewInfo.TextBounds
        pt = rect.Location
        y = pt.Y
        e.Graphics.DrawString("Evaluation and CQI", groupLabelTextFont, groupLabelBrush, x, y + GroupTextVerticalOffset)
        e.Graphics.DrawString(groupLinkText, groupLinkTextFont, groupLinkBrush, x, y + IntroLinkVerticalOffset)
    End Sub

    ''' <summary>
    ''' Tests all four link boxes independently rather than stopping at the first hit. Clicks on
    ''' tiles themselves are handled by each tile's ItemClick handler, not here.
    ''' </summary>
    Private Sub TileControl_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TileControl.MouseClick
        Dim groupView As TileGroupViewInfo = CType(TileControl, ITileControl).ViewInfo.Groups(0)
        Dim groupX As Integer = groupView.TextBounds.Location.X
        Dim groupY As Integer = groupView.TextBounds.Location.Y
        If (e.X >= groupX And e.X <= groupX + groupLinkWidth) AndAlso (e.Y >= groupY + IntroLinkVerticalOffset And e.Y <= groupY + IntroLinkVerticalOffset + groupLinkHeight) Then
            RaiseEvent IntroductionToAssessmentTile_Clicked()
        End If
        groupView = CType(TileControl, ITileControl).ViewInfo.Groups(1)
        groupX = groupView.TextBounds.Location.X
        groupY = groupView.TextBounds.Location.Y
        If (e.X >= groupX And e.X <= groupX + groupLinkWidth) AndAlso (e.Y >= groupY + IntroLinkVerticalOffset And e.Y <= groupY + IntroLinkVerticalOffset + groupLinkHeight) Then
            RaiseEvent IntroductionToPlanningTile_Clicked()
        End If
        groupView = CType(TileControl, ITileControl).ViewInfo.Groups(2)
        groupX = groupView.TextBounds.Location.X
        groupY = groupView.TextBounds.Location.Y
        If (e.X >= groupX And e.X <= groupX + groupLinkWidth) AndAlso (e.Y >= groupY + IntroLinkVerticalOffset And e.Y <= groupY + IntroLinkVerticalOffset + groupLinkHeight) Then
            RaiseEvent IntroductionToImplementationTile_Clicked()
        End If
        groupView = CType(TileControl, ITileControl).ViewInfo.Groups(3)
        groupX = groupView.TextBounds.Location.X
        groupY = groupView.TextBounds.Location.Y
        If (e.X >= groupX And e.X <= groupX + groupLinkWidth) AndAlso (e.Y >= groupY + IntroLinkVerticalOffset And e.Y <= groupY + IntroLinkVerticalOffset + groupLinkHeight) Then
            RaiseEvent IntroductionToEvaluationTile_Clicked()
        End If
    End Sub

    ''' <summary>
    ''' Appends a small status line to selected tiles from stored practice data. A tile with no
    ''' data, a zero count, or an unset date gets no line at all.
    ''' </summary>
    Private Sub LoadTileData()
        ' Goal counts are read for the fiscal year containing today, keyed by that year's start
        ' year.
        Dim currentFiscalYear As FiscalYear = New FiscalYear(Today, _db)
        ShowLoadingMessage(True)

        '=== Practice Readiness completed surveys (Count)
        Dim practiceReadinessSurveyCount As Integer = DB.GetPracticeReadinessSurveyCount("")
        ' Counts are worded by number: 1 gives "1 survey completed", 3 gives "3 surveys
        ' completed", and 0 adds nothing.
        If practiceReadinessSurveyCount = 1 Then
            AddTileData(TileItemPracticeReadiness, "1 survey completed")
        ElseIf practiceReadinessSurveyCount > 1 Then
            AddTileData(TileItemPracticeReadiness, _
                        String.Format("{0} surveys completed", practiceReadinessSurveyCount))
        End If
        '=== Set Goals and Objectives (Count)
        Dim goalCount As Integer = DB.GetSelectedGoalCount(currentFiscalYear.StartYear)
        If goalCount = 1 Then
            AddTileData(TileItemGoalSetting, "1 goal")
        ElseIf goalCount > 1 Then
            AddTileData(TileItemGoalSetting, String.Format("{0} goals", goalCount))
        End If
        '=== Project Managment and Vendor Implementation Plans (Planned Go-Live Date)
        Dim goLiveDate As Object = DB.GetImplementationPlanGoLiveDate(1)
        ' A null, Nothing, or empty value, or Date.MinValue after conversion, means no go-live
        ' date is set, and the tile is left without a line.
        If Not IsDBNullOrNothingOrEmpty(goLiveDate) Then
            Dim goLiveDateActual As Date = CDate(goLiveDate)
            If goLiveDateActual <> Date.MinValue Then
                Dim daysUntilGoLiveDate As Long
                Dim daysUntilGoLiveDateString As String
                Dim goLiveDateString As String
                ' The day difference runs from today to the go-live date. A date three days back
                ' gives -3, shown as " (3 days ago)", and 10 days ahead gives " (10 days to go)";
                ' 0 and 1 get their own wording.
                daysUntilGoLiveDate = DateDiff(DateInterval.Day, Today, goLiveDateActual)
                daysUntilGoLiveDateString = ""
                Select Case daysUntilGoLiveDate
                    Case Is < 0
                        daysUntilGoLiveDateString = " (" & (-1 * daysUntilGoLiveDate).ToString & " days ago)"
                    Case 0
                        daysUntilGoLiveDateString = " (today)"
                    Case 1
                        daysUntilGoLiveDateString = " (tomorrow)"
                    Case Is > 1
                        daysUntilGoLiveDateString = " (" & daysUntilGoLiveDate.ToString & " days to go)"
                End Select
                ' The tile shows two lines: the header, then the date formatted like "Mar 05,
                ' 2015" followed by the relative-day suffix.
                goLiveDateString = "Planned go-live date is " & vbNewLine & _
                goLiveDateActual.ToString("MMM dd, yyyy") & _
                daysUntilGoLiveDateString
                AddTileData(TileItemProjectManagementPlan, goLiveDateString)
            End If
        End If
        '=== Vendor Management (Number of open issues)
        Dim openIssuesCount As Integer = VendorManagementCommon.GetOpenIssuesCount(DB)
        ' Zero open issues add nothing. One issue and several issues get singular and plural
        ' wording.
        If openIssuesCount > 0 Then
            Select Case openIssuesCount
                Case 1
                    AddTileData(TileItemVendorManagement, "Tracking 1 open issue")
                Case Is > 1
                    AddTileData(TileItemVendorManagement, "Tracking " & openIssuesCount.ToString & " open issues")
            End Select
        End If
        '=== Continuous Improvement (Last Performance entry date)
        Dim lastPerformanceEntryDate As Object = DB.GetCILastTrackPerformanceEntryDate()
        If Not IsDBNullOrNothingOrEmpty(lastPerformanceEntryDate) Then
            Dim lastPerformanceEntryActualDate As Date = CDate(lastPerformanceEntryDate)
            If lastPerformanceEntryActualDate <> Date.MinValue Then
                Dim lastPerformanceEntryString As String
                ' Only the month and year of the last performance entry are shown, on a second
                ' line.
                lastPerformanceEntryString = "Last performance data" & vbNewLine & _
                        "entered " & lastPerformanceEntryActualDate.ToString("MMM yyyy")
                AddTileData(TileItemContinuousImprovement, lastPerformanceEntryString)
            End If
        End If
        ' Turns off the loading message that this method turned on, so it can also be called on
        ' its own.
        ShowLoadingMessage(False)
    End Sub

    ''' <summary>
    ''' Each call appends a new 7-point element aligned to the tile's bottom left. Nothing removes
    ''' earlier elements, so repeated calls for the same tile stack their lines.
    ''' </summary>
    Public Sub AddTileData(ByRef Tile As TileItem, ByVal Message As String)
        Dim tileDataElement As TileItemElement = New TileItemElement()
        tileDataElement.Appearance.Normal.Font = New Font("Segoe UI", 7, FontStyle.Regular, GraphicsUnit.Point)
        tileDataElement.Text = Message
        tileDataElement.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        Tile.Elements.Add(tileDataElement)
    End Sub
#End Region

#Region "Class trigger events"
    ''' <summary>
    ''' Every tile handler checks the licence again before raising its event, so a click on an
    ''' unlicensed tile is silently ignored.
    ''' </summary>
    Private Sub TileItemPracticeReadiness_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemPracticeReadiness.ItemClick
        If ToolEnabled(Common.Tools.PracticeReadiness) Then RaiseEvent PracticeReadinessTile_Clicked()
    End Sub

    Private Sub TileItemPracticeProfile_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemPracticeProfile.ItemClick
        If ToolEnabled(Common.Tools.PracticeProfile) Then RaiseEvent PracticeProfileTile_Clicked()
    End Sub

    Private Sub TileItemChangeManagementPrimer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemChangeManagementPrimer.ItemClick
        If ToolEnabled(Common.Tools.ChangeManagementPrimer) Then RaiseEvent ChangeManagementPrimerTile_Clicked()
    End Sub

    Private Sub TileItemProviderIncentive_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemProviderIncentive.ItemClick
        If ToolEnabled(Common.Tools.ProviderIncentive) Then RaiseEvent ProviderIncentiveTile_Clicked()
    End Sub

    Private Sub TileItemGoalSetting_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemGoalSetting.ItemClick
        If ToolEnabled(Common.Tools.GoalsAndObjectives) Then RaiseEvent GoalsSettingTile_Clicked()
    End Sub

    ''' <summary>
    ''' The Practice Plans tile is gated by the PracticeTransformationPlan licence and raises
    ''' PracticeTransformationPlanTile_Clicked, not PracticePlansTile_Clicked, so hosts must handle
    ''' that event to open it.
    ''' </summary>
    Private Sub TileItemPracticeTransformationPlan_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemPracticePlans.ItemClick
        If ToolEnabled(Common.Tools.PracticeTransformationPlan) Then RaiseEvent PracticeTransformationPlanTile_Clicked()
    End Sub

    Private Sub TileItemVendorSelection_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemVendorSelection.ItemClick
        If ToolEnabled(Common.Tools.VendorSelection) Then RaiseEvent VendorSelectionTile_Clicked()
    End Sub

    Private Sub TileItemProjectManagement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemProjectManagementPlan.ItemClick
        If ToolEnabled(Common.Tools.ProjectManagementPlan) Then RaiseEvent ProjectManagementPlanTile_Clicked()
    End Sub

    Private Sub TileItemVendorManagement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemVendorManagement.ItemClick
        If ToolEnabled(Common.Tools.VendorManagement) Then RaiseEvent VendorManagementPlanTile_Clicked()
    End Sub

    Private Sub TileItemContinuousImprovement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemContinuousImprovement.ItemClick
        If ToolEnabled(Common.Tools.ContinuousImprovement) Then RaiseEvent ContinuousImprovementTile_Clicked()
    End Sub

    Private Sub TileItemCQIPrimer_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemContinousQualityImprovementPrimer.ItemClick
        If ToolEnabled(Common.Tools.ContinuousQualityImprovementPrimer) Then RaiseEvent ContinuousQualityImprovementPrimerTile_Clicked()
    End Sub

    Private Sub TileItemRoadMap_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItemPCHMAndACORoadmap.ItemClick
        If ToolEnabled(Common.Tools.PCHMAndACORoadmap) Then RaiseEvent PCHMAndACORoadmapTile_Clicked()
    End Sub

    ''' <summary>
    ''' Handles the content editor picture, which Load makes visible only when a debugger is
    ''' attached.
    ''' </summary>
    Private Sub devPictureContentEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles devPictureContentEditor.Click
        RaiseEvent ContentEditorButton_Clicked()
    End Sub

    Private Sub devLinkAbout_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkAbout.OpenLink
        RaiseEvent AboutLink_Clicked()
    End Sub

    Private Sub HyperLinkEdit1_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkUninstall.OpenLink
        RaiseEvent UninstallLink_Clicked()
    End Sub

    Private Sub devLinkWelcomeTutorial_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkWelcomeTutorial.OpenLink
        RaiseEvent WelcomeAndTutorialLink_Clicked()
    End Sub
#End Region

#Region "Favorites Bar"
    ''' <summary>
    ''' Re-initialises the bar's contents from the database on every open, choosing favorites or the
    ''' search panel. It then invalidates so Paint slides the bar fully into view.
    ''' </summary>
    Private Sub OpenFavoritesBar(Optional ByVal ShowSearchPanel As Boolean = False)
        FavoritesBarControl1.InitControl(DB, ShowSearchPanel)
        _favoritesBarHidden = False
        TileControl.Invalidate()
    End Sub
    ''' <summary>
    ''' Only flips the flag and invalidates. The bar's contents stay as they were until the next
    ''' open re-initialises them.
    ''' </summary>
    Private Sub CloseFavoritesBar()
        _favoritesBarHidden = True
        TileControl.Invalidate()
    End Sub
    Private Sub FavoritesBarControl1_CursorMovedOutsideFavoritesBar() Handles FavoritesBarControl1.CursorMovedOutsideFavoritesBar
        CloseFavoritesBar()
    End Sub
    ''' <summary>
    ''' Moving into the peek strip reopens the bar, showing favorites rather than search.
    ''' </summary>
    Private Sub FavoritesBarControl1_CursorMovedInsideFavoritesBar() Handles FavoritesBarControl1.CursorMovedInsideFavoritesBar
        If _favoritesBarHidden Then OpenFavoritesBar()
    End Sub
    ''' <summary>
    ''' Re-raised with this control as the sender, so the host opens the chosen page without knowing
    ''' about the bar.
    ''' </summary>
    Private Sub HandleFavoriteLinkClicked(ByVal sender As Object, ByVal e As FavoritesBarControl.FavoriteLinkClickedEventArgs) Handles FavoritesBarControl1.FavoriteOrSearchLinkClicked
        RaiseEvent LoadPageFromFavoritesLink(Me, e)
    End Sub
    ''' <summary>
    ''' Toggles the bar: opens it on favorites if hidden, otherwise closes it.
    ''' </summary>
    Private Sub devLinkFavorites_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkFavorites.OpenLink
        If _favoritesBarHidden Then OpenFavoritesBar() Else CloseFavoritesBar()
    End Sub
    ''' <summary>
    ''' Opens the bar with the search panel when hidden. If the bar is already open, even on
    ''' favorites, a click closes it instead of switching to search.
    ''' </summary>
    Private Sub devLinkSearch_OpenLink_1(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles devLinkSearch.OpenLink
        If _favoritesBarHidden Then OpenFavoritesBar(True) Else CloseFavoritesBar()
    End Sub
#End Region

End Class
