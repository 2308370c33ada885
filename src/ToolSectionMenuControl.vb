''' <summary>
''' Twelve fixed label and progress-bar pairs, built in InitializeComponent, act as numbered slots.
''' DrawSections fills them in order, HighlightSection finds one by comparing its text, and a click
''' on any label raises NavigateSectionRequest. The control never moves the highlight by itself: a
''' caller that handles a click must call HighlightSection to change the selection.
''' </summary>
Public Class ToolSectionMenuControl


    ''' <summary>
    ''' Raised only from the shared click handler of the twelve labels. The sender is the clicked
    ''' label, not this menu, and the highlight stays where it was until the subscriber calls
    ''' HighlightSection.
    ''' </summary>
    Public Event NavigateSectionRequest(ByVal sender As System.Windows.Forms.Control, ByVal e As NavigateSectionEventArgs)
    ''' <summary>
    ''' Raised once at the end of every HighlightSection call with this control as sender. It is
    ''' raised even when no row matched the requested section name.
    ''' </summary>
    Public Event ToolProgressBarValueChanged(ByVal sender As System.Windows.Forms.Control, ByVal e As ToolProgressBarValueChangedEventArgs)

    ''' <summary>
    ''' Both fields are labels rather than Section objects, so a subscriber identifies sections by
    ''' label Text, which still carries the two leading spaces added when the menu was drawn.
    ''' </summary>
    Public Shadows Class NavigateSectionEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The label that was highlighted when the click happened. It is Nothing if
        ''' HighlightSection has never matched a row.
        ''' </summary>
        Public CurrentSection As DevExpress.XtraEditors.LabelControl
        ''' <summary>
        ''' The clicked label. It can be the same object as CurrentSection when the user clicks the
        ''' row that is already active, because the click handler does not filter that case.
        ''' </summary>
        Public RequestedSection As DevExpress.XtraEditors.LabelControl
    End Class

    ''' <summary>
    ''' NewValue holds the whole-tool percentage as produced by Integer.ToString, for example 40
    ''' becomes "40". The empty default is always overwritten before the event is raised.
    ''' </summary>
    Public Shadows Class ToolProgressBarValueChangedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The empty default is only seen by code that creates the class itself.
        ''' </summary>
        Public NewValue As String = ""

    End Class
    ''' <summary>
    ''' A title plus an optional icon for one menu row. The title is the text
    ''' HighlightSection(Section) matches against, and a Nothing icon makes ConfigSectionLabel use
    ''' the default graphic with narrower padding.
    ''' </summary>
    Public Class Section
        ''' <summary>
        ''' Public field, so callers can reassign the title directly and bypass the read-only Title
        ''' property.
        ''' </summary>
        Public _title As String = ""
        ''' <summary>
        ''' Public field as well; Nothing here selects the default graphic when the row is drawn.
        ''' </summary>
        Public _icon As System.Drawing.Bitmap
        Public ReadOnly Property Title As String
            Get
                Return _title
            End Get
        End Property
        Public ReadOnly Property Icon As System.Drawing.Bitmap
            Get
                Return _icon
            End Get
        End Property
        ''' <summary>
        ''' Stores both values exactly as given, with no copying and no checks.
        ''' </summary>
        Public Sub New(ByVal title As String, ByVal icon As System.Drawing.Bitmap)
            _title = title
            _icon = icon
        End Sub
        ''' <summary>
        ''' Returns the bare title, so a Section shows as its title wherever it is converted to
        ''' text.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _title
        End Function

    End Class

    ''' <summary>
    ''' The label matched by the most recent successful HighlightSection call. It keeps its old
    ''' value when a later call matches nothing. DrawSections does not reset it, so after a redraw
    ''' it can point at a slot that now shows different text or is hidden.
    ''' </summary>
    Private _currentSelection As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Read only inside HighlightSection. Changing it does not hide or show a bar that is already
    ''' on screen until HighlightSection runs again.
    ''' </summary>
    Private _showProgressBar As Boolean = True

#Region "Menu Control Properties"

    ''' <summary>
    ''' Exposes the highlighted label itself rather than a Section, and is Nothing until the first
    ''' successful highlight.
    ''' </summary>
    Public ReadOnly Property CurrentSection As DevExpress.XtraEditors.LabelControl
        Get
            Return _currentSelection
        End Get
    End Property
    ''' <summary>
    ''' Gate for the selected row's progress bar. Even when True, the bar stays hidden unless the
    ''' section percentage is strictly between 0 and 100.
    ''' </summary>
    Public Property ShowProgressBar As Boolean
        Get
            Return _showProgressBar
        End Get
        Set(value As Boolean)
            _showProgressBar = value
        End Set
    End Property
#End Region

#Region "Menu Control Subroutines"

    ''' <summary>
    ''' InitializeComponent must run first because it creates the scrollable panel that is
    ''' recoloured next. The panel starts with Visible False, so the menu stays blank until one of
    ''' the DrawSections overloads runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.BackColor = Common.ApplicationBackColor
        ' The scrollable panel fills the whole control, so its colour is the one the user actually
        ' sees behind the rows.
        Me.XtraScrollableControl1.BackColor = Common.ApplicationBackColor
    End Sub

    ''' <summary>
    ''' Configures one slot from a Section. The text gets a two-space prefix ("Vitals" becomes "
    ''' Vitals"), and the label is made visible. Left padding is 15 with a supplied icon or 5
    ''' without one, and an image is always assigned, either the icon or the default graphic, so a
    ''' slot never keeps an image from an earlier draw.
    ''' </summary>
    Private Sub ConfigSectionLabel(ByRef label As DevExpress.XtraEditors.LabelControl, menuSection As Section)
        'Set defaults and display the label in question.
        Const indentation As Integer = 2
        ' HighlightSection trims both sides before comparing, so this prefix does not affect
        ' matching.
        label.Text = Space(indentation) & menuSection.Title
        label.Visible = True
        'If no image is provided, change the padding to 
        'increase the indentation of the text.
        If menuSection.Icon Is Nothing Then
            ' Applies only when no icon is supplied; the default graphic is still drawn, just with
            ' less space before the text.
            label.Padding = New Padding(5, 0, 0, 0)
        Else
            label.Padding = New Padding(15, 0, 0, 0)
        End If
        'Either display the provided image alongside text
        'in the label, or use a default image.
        If Not menuSection.Icon Is Nothing Then
            ' The bitmap is assigned by reference, so the label draws whatever that bitmap holds
            ' at paint time.
            label.Appearance.Image = menuSection.Icon
        Else
            'In the image grab the default image for a section icon.
            label.Appearance.Image = My.Resources.MissingSectionTitleGraphic
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the menu from Section objects. All twelve rows and bars are hidden first, then
    ''' items fill slots 1 to 12 in list order. Items past the twelfth reach no Case and are
    ''' dropped, so 14 sections show the first 12. An empty list leaves every row hidden but still
    ''' shows the panel.
    ''' </summary>
    Public Sub DrawSections(ByVal sections As List(Of Section))

        'Hide all labels and progress bars before reconstructing the menu.
        Me.devLblSection1.Visible = False
        ' Hidden labels keep their old Text. HighlightSection compares Text without checking
        ' Visible, so a name drawn earlier can still match a row that is now hidden.
        Me.devLblSection2.Visible = False
        Me.devLblSection3.Visible = False
        Me.devLblSection4.Visible = False
        Me.devLblSection5.Visible = False
        Me.devLblSection6.Visible = False
        Me.devLblSection7.Visible = False
        Me.devLblSection8.Visible = False
        Me.devLblSection9.Visible = False
        Me.devLblSection10.Visible = False
        Me.devLblSection11.Visible = False
        Me.devLblSection12.Visible = False
        Me.devProgress1.Visible = False
        ' Progress bars are reset to no border along with being hidden, so every redraw starts
        ' from the same bar appearance.
        Me.devProgress1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress2.Visible = False
        Me.devProgress2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress3.Visible = False
        Me.devProgress3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress4.Visible = False
        Me.devProgress4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress5.Visible = False
        Me.devProgress5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress6.Visible = False
        Me.devProgress6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress7.Visible = False
        Me.devProgress7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress8.Visible = False
        Me.devProgress8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress9.Visible = False
        Me.devProgress9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress10.Visible = False
        Me.devProgress10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress11.Visible = False
        Me.devProgress11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress12.Visible = False
        Me.devProgress12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        'Reconstruct the control by iterating through the sections list.
        'Set the properties for each menu component according to the needs
        'of each particular section.
        Dim sectionIndex As Integer = 1
        ' sectionIndex starts at 1 so that each Case number equals the slot number it fills.
        For Each sectionItem As Section In sections
            Select Case sectionIndex
                Case 1
                    ConfigSectionLabel(devLblSection1, sectionItem)
                    ' Every drawn row shows its bar at this point, at the value set in the
                    ' designer, until the next HighlightSection call hides all bars except the
                    ' selected one.
                    devProgress1.Visible = True
                Case 2
                    ConfigSectionLabel(devLblSection2, sectionItem)
                    devProgress2.Visible = True
                Case 3
                    ConfigSectionLabel(devLblSection3, sectionItem)
                    devProgress3.Visible = True
                Case 4
                    ConfigSectionLabel(devLblSection4, sectionItem)
                    devProgress4.Visible = True
                Case 5
                    ConfigSectionLabel(devLblSection5, sectionItem)
                    devProgress5.Visible = True
                Case 6
                    ConfigSectionLabel(devLblSection6, sectionItem)
                    devProgress6.Visible = True
                Case 7
                    ConfigSectionLabel(devLblSection7, sectionItem)
                    devProgress7.Visible = True
                Case 8
                    ConfigSectionLabel(devLblSection8, sectionItem)
                    devProgress8.Visible = True
                Case 9
                    ConfigSectionLabel(devLblSection9, sectionItem)
                    devProgress9.Visible = True
                Case 10
                    ConfigSectionLabel(devLblSection10, sectionItem)
                    devProgress10.Visible = True
                Case 11
                    ConfigSectionLabel(devLblSection11, sectionItem)
                    devProgress11.Visible = True
                Case 12
                    ConfigSectionLabel(devLblSection12, sectionItem)
                    devProgress12.Visible = True
            End Select
            ' The counter keeps rising past 12, so later items match no Case and are skipped
            ' without error.
            sectionIndex = sectionIndex + 1
        Next

        ' Showing the panel last keeps half-built rows out of sight while the slots are being
        ' filled.
        Me.XtraScrollableControl1.Visible = True

    End Sub

    'Overload Designed to take a list of string rather than a list of sections.
    Public Sub DrawSections(ByVal sections As String())

        ' Uses the same two-space prefix as ConfigSectionLabel, so HighlightSection matches rows
        ' drawn by either overload in the same way.
        Const myIndent As Integer = 2

        'Reset the control's appearance.
        Me.devLblSection1.Visible = False
        Me.devLblSection2.Visible = False
        Me.devLblSection3.Visible = False
        Me.devLblSection4.Visible = False
        Me.devLblSection5.Visible = False
        Me.devLblSection6.Visible = False
        Me.devLblSection7.Visible = False
        Me.devLblSection8.Visible = False
        Me.devLblSection9.Visible = False
        Me.devLblSection10.Visible = False
        Me.devLblSection11.Visible = False
        Me.devLblSection12.Visible = False
        ' Images are cleared because the Section overload always assigns one. Without this, icons
        ' from an earlier draw would stay next to the plain names. Padding is not reset, so a slot
        ' last drawn without an icon keeps its 5-pixel indent.
        Me.devLblSection1.Appearance.Image = Nothing
        Me.devLblSection2.Appearance.Image = Nothing
        Me.devLblSection3.Appearance.Image = Nothing
        Me.devLblSection4.Appearance.Image = Nothing
        Me.devLblSection5.Appearance.Image = Nothing
        Me.devLblSection6.Appearance.Image = Nothing
        Me.devLblSection7.Appearance.Image = Nothing
        Me.devLblSection8.Appearance.Image = Nothing
        Me.devLblSection9.Appearance.Image = Nothing
        Me.devLblSection10.Appearance.Image = Nothing
        Me.devLblSection11.Appearance.Image = Nothing
        Me.devLblSection12.Appearance.Image = Nothing
        ' Same bar reset as the Section overload, so both overloads leave the bars in the same
        ' starting state.
        Me.devProgress1.Visible = False
        Me.devProgress1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress2.Visible = False
        Me.devProgress2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress3.Visible = False
        Me.devProgress3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress4.Visible = False
        Me.devProgress4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress5.Visible = False
        Me.devProgress5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress6.Visible = False
        Me.devProgress6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress7.Visible = False
        Me.devProgress7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress8.Visible = False
        Me.devProgress8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress9.Visible = False
        Me.devProgress9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress10.Visible = False
        Me.devProgress10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress11.Visible = False
        Me.devProgress11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devProgress12.Visible = False
        Me.devProgress12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

        'This is reviewed row by row, using an index and select
        'to handle the appearance of each section in code.
        Dim i As Integer = 1
        ' Names fill slots 1 to 12 in array order, and names past the twelfth are ignored. A
        ' Nothing array fails at the For Each, and a Nothing element fails when ToString is called
        ' on it.
        For Each sectionName As String In sections
            Select Case i
                Case 1
                    ' ToString on a String returns the same string, so the label shows the name
                    ' with only the two-space prefix added.
                    Me.devLblSection1.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection1.Visible = True
                    Me.devProgress1.Visible = True
                Case 2
                    Me.devLblSection2.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection2.Visible = True
                    Me.devProgress2.Visible = True
                Case 3
                    Me.devLblSection3.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection3.Visible = True
                    Me.devProgress3.Visible = True
                Case 4
                    Me.devLblSection4.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection4.Visible = True
                    Me.devProgress4.Visible = True
                Case 5
                    Me.devLblSection5.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection5.Visible = True
                    Me.devProgress5.Visible = True
                Case 6
                    Me.devLblSection6.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection6.Visible = True
                    Me.devProgress6.Visible = True
                Case 7
                    Me.devLblSection7.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection7.Visible = True
                    Me.devProgress7.Visible = True
                Case 8
                    Me.devLblSection8.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection8.Visible = True
                    Me.devProgress8.Visible = True
                Case 9
                    Me.devLblSection9.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection9.Visible = True
                    Me.devProgress9.Visible = True
                Case 10
                    Me.devLblSection10.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection10.Visible = True
                    Me.devProgress10.Visible = True
                Case 11
                    Me.devLblSection11.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection11.Visible = True
                    Me.devProgress11.Visible = True
                Case 12
                    Me.devLblSection12.Text = Space(myIndent) & sectionName.ToString
                    Me.devLblSection12.Visible = True
                    Me.devProgress12.Visible = True
            End Select
            ' As in the other overload, the counter keeps rising past 12 and the extra names match
            ' no Case.
            i = i + 1
        Next

        ' The panel is shown even when the array is empty.
        Me.XtraScrollableControl1.Visible = True

    End Sub


#End Region

#Region "Highlight Section"
    ''' <summary>
    ''' Forwards the Section's title, so both overloads share one matching path.
    ''' </summary>
    Public Sub HighlightSection(ByVal section As Section, ByVal toolProgressPercent As Integer, Optional ByVal sectionProgressPercent As Integer = 0)
        HighlightSection(section.Title, toolProgressPercent, sectionProgressPercent)
    End Sub
    ''' <summary>
    ''' Restores every row to normal colours and hides every bar, then highlights the first label
    ''' whose trimmed, upper-cased text equals the trimmed, upper-cased name. For example "  Vitals"
    ''' and " vitals " both become "VITALS". Rows are checked from 1 to 12, so with duplicate titles
    ''' the earliest row wins. With no match, no row is highlighted, no bar is shown and
    ''' CurrentSection keeps its old label.
    ''' </summary>
    Public Sub HighlightSection(ByVal section As String, ByVal toolProgressPercent As Integer, Optional ByVal sectionProgressPercent As Integer = 0)

        'subroutine to handle the highlighting of the selected Section
        Dim mylblcolor As Color = Color.FromArgb(225, 225, 225)

        'Set the colors of all the graphical differences in each particular section's
        'label, first by the entire section group.
        Me.devLblSection1.BackColor = Common.ApplicationBackColor
        ' Every row is reset first, so at most one row can look selected after this call.
        Me.devLblSection1.ForeColor = Color.DimGray
        Me.devLblSection2.BackColor = Common.ApplicationBackColor
        Me.devLblSection2.ForeColor = Color.DimGray
        Me.devLblSection3.BackColor = Common.ApplicationBackColor
        Me.devLblSection3.ForeColor = Color.DimGray
        Me.devLblSection4.BackColor = Common.ApplicationBackColor
        Me.devLblSection4.ForeColor = Color.DimGray
        Me.devLblSection5.BackColor = Common.ApplicationBackColor
        Me.devLblSection5.ForeColor = Color.DimGray
        Me.devLblSection6.BackColor = Common.ApplicationBackColor
        Me.devLblSection6.ForeColor = Color.DimGray
        Me.devLblSection7.BackColor = Common.ApplicationBackColor
        Me.devLblSection7.ForeColor = Color.DimGray
        Me.devLblSection8.BackColor = Common.ApplicationBackColor
        Me.devLblSection8.ForeColor = Color.DimGray
        Me.devLblSection9.BackColor = Common.ApplicationBackColor
        Me.devLblSection9.ForeColor = Color.DimGray
        Me.devLblSection10.BackColor = Common.ApplicationBackColor
        Me.devLblSection10.ForeColor = Color.DimGray
        Me.devLblSection11.BackColor = Common.ApplicationBackColor
        Me.devLblSection11.ForeColor = Color.DimGray
        Me.devLblSection12.BackColor = Common.ApplicationBackColor
        Me.devLblSection12.ForeColor = Color.DimGray
        'Set all the progress bars to hidden before reordering the menu.
        Me.devProgress1.Visible = False
        ' All bars are hidden before the match, so at most one bar is visible afterwards, and only
        ' on the selected row.
        Me.devProgress2.Visible = False
        Me.devProgress3.Visible = False
        Me.devProgress4.Visible = False
        Me.devProgress5.Visible = False
        Me.devProgress6.Visible = False
        Me.devProgress7.Visible = False
        Me.devProgress8.Visible = False
        Me.devProgress9.Visible = False
        Me.devProgress10.Visible = False
        Me.devProgress11.Visible = False
        Me.devProgress12.Visible = False

        'The logic branches off into specific neighborhoods when looking
        'to see if the requested section is currently loaded on the form
        'and then sets the properties regarding it's progress.

        If Me.devLblSection1.Text.Trim.ToUpper = section.Trim.ToUpper Then
            ' Highlight colours are applied before the bar is considered, so the row looks
            ' selected even when its bar stays hidden.
            Me.devLblSection1.BackColor = mylblcolor
            Me.devLblSection1.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                ' ShowProgressBar only allows the bar to appear; the range test below can still
                ' hide it.
                Me.devProgress1.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                ' The percentage is written as the bar's Text. For example 40 shows the bar with
                ' "40", while 0, 100 or -5 take the Else branch and hide it even when
                ' ShowProgressBar is True.
                Me.devProgress1.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress1.Visible = False
            End If
            ' Recorded even when the bar is hidden; the click handler reports this label as the
            ' current section.
            _currentSelection = Me.devLblSection1

        ElseIf Me.devLblSection2.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection2.BackColor = mylblcolor
            Me.devLblSection2.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress2.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress2.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress2.Visible = False

            End If
            ' Each later branch repeats the first one for its own slot; only the first matching
            ' branch runs because of the ElseIf chain.
            _currentSelection = Me.devLblSection2

        ElseIf Me.devLblSection3.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection3.BackColor = mylblcolor
            Me.devLblSection3.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                devProgress3.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress3.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress3.Visible = False

            End If
            _currentSelection = Me.devLblSection3

        ElseIf Me.devLblSection4.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection4.BackColor = mylblcolor
            Me.devLblSection4.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress4.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress4.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress4.Visible = False

            End If
            _currentSelection = Me.devLblSection4

        ElseIf Me.devLblSection5.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection5.BackColor = mylblcolor
            Me.devLblSection5.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress5.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress5.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress5.Visible = False

            End If
            _currentSelection = Me.devLblSection5

        ElseIf Me.devLblSection6.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection6.BackColor = mylblcolor
            Me.devLblSection6.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress6.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress6.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress6.Visible = False

            End If
            _currentSelection = Me.devLblSection6

        ElseIf Me.devLblSection7.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection7.BackColor = mylblcolor
            Me.devLblSection7.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress7.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress7.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress7.Visible = False

            End If
            _currentSelection = Me.devLblSection7

        ElseIf Me.devLblSection8.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection8.BackColor = mylblcolor
            Me.devLblSection8.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress8.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress8.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress8.Visible = False

            End If
            _currentSelection = Me.devLblSection8

        ElseIf Me.devLblSection9.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection9.BackColor = mylblcolor
            Me.devLblSection9.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress9.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress9.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress9.Visible = False

            End If
            _currentSelection = Me.devLblSection9

        ElseIf Me.devLblSection10.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection10.BackColor = mylblcolor
            Me.devLblSection10.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress10.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress10.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress10.Visible = False

            End If
            _currentSelection = Me.devLblSection10

        ElseIf Me.devLblSection11.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection11.BackColor = mylblcolor
            Me.devLblSection11.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress11.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress11.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress11.Visible = False

            End If
            _currentSelection = Me.devLblSection11

        ElseIf Me.devLblSection12.Text.Trim.ToUpper = section.Trim.ToUpper Then
            Me.devLblSection12.BackColor = mylblcolor
            Me.devLblSection12.ForeColor = Common.HighlightTextForeColor
            If _showProgressBar Then
                Me.devProgress12.Visible = True
            End If
            'Only allow the progress bar to be viewed if the value is greater than 0 and less than 100. {Set by integers in parameter}
            If sectionProgressPercent > 0 And sectionProgressPercent < 100 Then
                Me.devProgress12.Text = CStr(sectionProgressPercent)
            Else
                Me.devProgress12.Visible = False

            End If
            ' The last slot. If this test also fails, the method continues straight to the event
            ' with no row selected.
            _currentSelection = Me.devLblSection12

        End If

        'Raise an Event to toggle the values in the progress bar.
        Dim _args As New ToolProgressBarValueChangedEventArgs
        'Populate the named argument object.
        _args.NewValue = toolProgressPercent.ToString
        'Raise the Event
        RaiseEvent ToolProgressBarValueChanged(Me, _args)

    End Sub

#End Region
    ''' <summary>
    ''' One handler serves all twelve labels. It reads CurrentSection before anything changes, so
    ''' the event carries both the old and the requested label. It does not move the highlight; that
    ''' happens only when a subscriber calls HighlightSection.
    ''' </summary>
    Private Sub devLblSection1_Click(sender As Object, e As System.EventArgs) Handles devLblSection5.Click, devLblSection4.Click, devLblSection3.Click, devLblSection2.Click, devLblSection12.Click, devLblSection11.Click, devLblSection10.Click, devLblSection9.Click, devLblSection8.Click, devLblSection7.Click, devLblSection6.Click, devLblSection1.Click
        'pass the selected label and raise an event.
        'create the class object
        Dim _args As New NavigateSectionEventArgs
        'populate the named argument object.
        _args.CurrentSection = CurrentSection
        ' The cast succeeds because the Handles clause lists only the twelve LabelControl fields.
        _args.RequestedSection = DirectCast(sender, DevExpress.XtraEditors.LabelControl)
        'fire the event
        RaiseEvent NavigateSectionRequest(DirectCast(sender, System.Windows.Forms.Control), _args)
    End Sub
    ''' <summary>
    ''' A hover cue shared by all twelve labels. The cursor is set on the whole control rather than
    ''' on the label, and MouseLeave undoes both changes.
    ''' </summary>
    Private Sub Section_MouseEnter(sender As Object, e As System.EventArgs) Handles devLblSection2.MouseEnter, devLblSection12.MouseEnter, devLblSection11.MouseEnter, devLblSection10.MouseEnter, devLblSection1.MouseEnter, devLblSection9.MouseEnter, devLblSection8.MouseEnter, devLblSection7.MouseEnter, devLblSection6.MouseEnter, devLblSection5.MouseEnter, devLblSection4.MouseEnter, devLblSection3.MouseEnter
        Dim _label As DevExpress.XtraEditors.LabelControl
        _label = DirectCast(sender, DevExpress.XtraEditors.LabelControl)
        ' Setting the cursor on the whole control makes child controls that do not set their own
        ' cursor show the hand as well.
        Me.Cursor = Cursors.Hand
        ' UltraFlat draws a thin border around the hovered row as an outline.
        _label.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
    End Sub

    ''' <summary>
    ''' Restores the default cursor and removes the border. Together with MouseEnter, this means a
    ''' row has a border only while the pointer is over it.
    ''' </summary>
    Private Sub Section_MouseLeave(sender As Object, e As System.EventArgs) Handles devLblSection2.MouseLeave, devLblSection12.MouseLeave, devLblSection11.MouseLeave, devLblSection10.MouseLeave, devLblSection1.MouseLeave, devLblSection9.MouseLeave, devLblSection8.MouseLeave, devLblSection7.MouseLeave, devLblSection6.MouseLeave, devLblSection5.MouseLeave, devLblSection4.MouseLeave, devLblSection3.MouseLeave
        Dim _label As DevExpress.XtraEditors.LabelControl
        _label = DirectCast(sender, DevExpress.XtraEditors.LabelControl)
        ' Resets the control-wide cursor set by MouseEnter, so it is undone no matter which label
        ' raised the event.
        Me.Cursor = Cursors.Default
        _label.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub


    ''' <summary>
    ''' Overloads hides Control.Width, which is not overridable, so this setter runs only when Width
    ''' is set through a reference of this type. Docking, anchoring or setting Width through a
    ''' Control reference change the size without updating label widths or bar positions.
    ''' </summary>
    Public Overloads Property Width() As Integer
        Get
            Return MyBase.Width
        End Get
        Set(ByVal value As Integer)
            ' The minimum label width is the new width minus 30, so 250 gives 220 against the
            ' designer's 215, while the height stays at 50. Raising MinimumSize above a label's
            ' current size makes the label grow to it; lowering it does not shrink the label.
            Me.devLblSection1.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection1.MinimumSize.Height)
            Me.devLblSection2.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection2.MinimumSize.Height)
            Me.devLblSection3.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection3.MinimumSize.Height)
            Me.devLblSection4.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection4.MinimumSize.Height)
            Me.devLblSection5.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection5.MinimumSize.Height)
            Me.devLblSection6.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection6.MinimumSize.Height)
            Me.devLblSection7.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection7.MinimumSize.Height)
            Me.devLblSection8.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection8.MinimumSize.Height)
            Me.devLblSection9.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection9.MinimumSize.Height)
            Me.devLblSection10.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection10.MinimumSize.Height)
            Me.devLblSection11.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection11.MinimumSize.Height)
            Me.devLblSection12.MinimumSize = New System.Drawing.Size(value - 30, Me.devLblSection12.MinimumSize.Height)
            ' Each bar's X is its label's width minus 83, which matches the design layout: 215 -
            ' 83 = 132. These lines run after the MinimumSize changes so they read the grown
            ' widths. For example, a width of 250 makes the labels 220 wide and moves the bars to
            ' 137. The Y position is kept.
            Me.devProgress1.Location = New System.Drawing.Point(Me.devLblSection1.Width - 83, Me.devProgress1.Location.Y)
            Me.devProgress2.Location = New System.Drawing.Point(Me.devLblSection2.Width - 83, Me.devProgress2.Location.Y)
            Me.devProgress3.Location = New System.Drawing.Point(Me.devLblSection3.Width - 83, Me.devProgress3.Location.Y)
            Me.devProgress4.Location = New System.Drawing.Point(Me.devLblSection4.Width - 83, Me.devProgress4.Location.Y)
            Me.devProgress5.Location = New System.Drawing.Point(Me.devLblSection5.Width - 83, Me.devProgress5.Location.Y)
            Me.devProgress6.Location = New System.Drawing.Point(Me.devLblSection6.Width - 83, Me.devProgress6.Location.Y)
            Me.devProgress7.Location = New System.Drawing.Point(Me.devLblSection7.Width - 83, Me.devProgress7.Location.Y)
            Me.devProgress8.Location = New System.Drawing.Point(Me.devLblSection8.Width - 83, Me.devProgress8.Location.Y)
            Me.devProgress9.Location = New System.Drawing.Point(Me.devLblSection9.Width - 83, Me.devProgress9.Location.Y)
            Me.devProgress10.Location = New System.Drawing.Point(Me.devLblSection10.Width - 83, Me.devProgress10.Location.Y)
            Me.devProgress11.Location = New System.Drawing.Point(Me.devLblSection11.Width - 83, Me.devProgress11.Location.Y)
            Me.devProgress12.Location = New System.Drawing.Point(Me.devLblSection12.Width - 83, Me.devProgress12.Location.Y)
            ' The base width is applied last, after the rows and bars have been adjusted.
            MyBase.Width = value
        End Set
    End Property

End Class
