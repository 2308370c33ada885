' Stand-in for DevExpress.XtraRichEdit (RichEditControl, its options, views, events, commands and
' search form) and DevExpress.XtraRichEdit.API.Native (the small document API the program calls),
' written from this program's calls. RichEditControl is a RichTextBox; hyperlinks and merge fields
' are kept as character ranges over its text; links raise HyperlinkClick when clicked.
Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined = 0
        PlainText = 1
        Rtf = 2
        Html = 3
        OpenXml = 4
        Doc = 5
    End Enum
    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum
    Public Enum RichEditRulerVisibility
        Auto
        Visible
        Hidden
    End Enum
    Public Enum RichEditScrollbarVisibility
        Auto
        Visible
        Hidden
    End Enum
    Public Enum DocumentCapability
        [Default]
        Disabled
        Enabled
        Hidden
    End Enum

    Public Class HyperlinkClickEventArgs : Inherits EventArgs
        Public Sub New(link As API.Native.Hyperlink)
            Hyperlink = link
        End Sub
        Public ReadOnly Property Hyperlink As API.Native.Hyperlink
        Public Property Handled As Boolean
    End Class

    Public Class SearchFormShowingEventArgs : Inherits EventArgs
        Public Sub New(control As RichEditControl)
            ControllerParameters = control
        End Sub
        ''' <summary>The editor to search; SearchTextForm takes it.</summary>
        Public ReadOnly Property ControllerParameters As Object
        Public Property Handled As Boolean
    End Class

    Public Class RichEditControl
        Inherits RichTextBox

        Public Event HyperlinkClick As EventHandler(Of HyperlinkClickEventArgs)
        Public Event SearchFormShowing As EventHandler(Of SearchFormShowingEventArgs)

        Friend ReadOnly Links As New List(Of API.Native.Hyperlink)
        ''' <summary>The MERGEFIELD fields: where each stands, its name and the result it was loaded with.</summary>
        Friend ReadOnly MergeFields As New List(Of MergeField)
        Friend Class MergeField
            Public Start As Integer, Length As Integer, Name As String, Result As String
        End Class
        Private _lastText As String = ""
        Private _viewType As RichEditViewType = RichEditViewType.PrintLayout
        Private _fileName As String
        Private _fileFormat As DocumentFormat

        Public Sub New()
            DetectUrls = False
            Options = New RichEditOptions(Me)
            Views = New RichEditViews(Me)
            Document = New API.Native.Document(Me)
            Appearance = New RichEditAppearance(Me)
        End Sub

        Public ReadOnly Property Options As RichEditOptions
        Public ReadOnly Property Views As RichEditViews
        Public ReadOnly Property Document As API.Native.Document
        Public ReadOnly Property Appearance As RichEditAppearance
        ''' <summary>
        ''' These look-and-feel settings are only stored, and no skin or style is applied to the
        ''' text box, unlike in DevExpress.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New LookAndFeelSettings
        Public Property MenuManager As Object
        ''' <summary>
        ''' ShowCaretInReadOnly is only stored in this stub and leaves the text box's caret as it
        ''' is, whereas DevExpress hides the caret of a read-only editor when it is False.
        ''' </summary>
        Public Property ShowCaretInReadOnly As Boolean = True
        Public Class LookAndFeelSettings
            Public Property SkinName As String
            Public Property Style As DevExpress.LookAndFeel.LookAndFeelStyle
        End Class

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value.ToString() = "NoBorder", System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles

        ''' <summary>
        ''' Changing the view type here only changes which view's colour and zoom are shown, and the
        ''' text keeps the same text-box layout, whereas the DevExpress PrintLayout view lays the
        ''' document out on pages.
        ''' </summary>
        Public Property ActiveViewType As RichEditViewType
            Get
                Return _viewType
            End Get
            Set(value As RichEditViewType)
                _viewType = value
                ActiveView.Apply()
            End Set
        End Property
        Public ReadOnly Property ActiveView As RichEditView
            Get
                Return If(_viewType = RichEditViewType.Simple, Views.SimpleView, If(_viewType = RichEditViewType.Draft, Views.DraftView, Views.PrintLayoutView))
            End Get
        End Property

        ''' <summary>
        ''' BeginUpdate and EndUpdate only suspend and resume WinForms layout here, so repainting
        ''' goes on between them; DevExpress holds back the control's updates until the matching
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
        End Sub

        Public ReadOnly Property DpiX As Single
            Get
                Using g = CreateGraphics()
                    Return g.DpiX
                End Using
            End Get
        End Property
        Public ReadOnly Property DpiY As Single
            Get
                Using g = CreateGraphics()
                    Return g.DpiY
                End Using
            End Get
        End Property

        ''' <summary>Bounds of the character at pos, in document units (1/300 inch); Empty past the end.</summary>
        Public Function GetBoundsFromPosition(pos As API.Native.DocumentPosition) As Rectangle
            If pos Is Nothing OrElse TextLength = 0 OrElse pos.ToInt() > TextLength Then Return Rectangle.Empty
            Dim p = GetPositionFromCharIndex(Math.Min(pos.ToInt(), TextLength - 1))
            Return New Rectangle(CInt(p.X * 300 / DpiX), CInt(p.Y * 300 / DpiY), 1, CInt(Font.Height * 300 / DpiY))
        End Function

#Region "Content"
        ''' <summary>RTF of the document; HYPERLINK fields become clickable links, merge fields show their result.</summary>
        Public Property RtfText As String
            Get
                Return Formats.WriteLinks(Me)
            End Get
            Set(value As String)
                SetRtf(value)
                ApplyMailMerge()
            End Set
        End Property

        Public Property HtmlText As String
            Get
                Return Formats.ToHtml(Me)
            End Get
            Set(value As String)
                RtfText = Formats.HtmlToRtf(value)
            End Set
        End Property

        Private Sub SetRtf(value As String)
            Links.Clear()
            MergeFields.Clear()
            If value Is Nothing OrElse Not value.TrimStart().StartsWith("{\rtf") Then
                Text = If(value, "")
            Else
                Dim found As New List(Of API.Native.Hyperlink), fields As New List(Of MergeField)
                SetRtfUntracked(Resolve(value, found, fields))
                Links.AddRange(found)
                MergeFields.AddRange(fields)
            End If
            _shownZoom = 1
            ShowZoom(ActiveView.ZoomFactor)
        End Sub

        ''' <summary>Mono's text box draws no zoom factor: the document's font sizes are scaled from its unzoomed RTF instead.</summary>
        Friend Sub ShowZoom(z As Single)
            If z = _shownZoom OrElse Not Rtf.StartsWith("{\rtf") Then Return
            ' Text edited since the last zoom is taken back to full size with it.
            If _shownZoom = 1 OrElse MyBase.Text <> _zoomedText Then _unzoomedRtf = Scaled(Formats.CleanRtf(Rtf), 1 / _shownZoom)
            Dim sel = SelectionStart
            SetRtfUntracked(Scaled(_unzoomedRtf, z))
            Me.Select(sel, 0)
            _shownZoom = z
            _zoomedText = MyBase.Text
        End Sub
        Private _shownZoom As Single = 1, _unzoomedRtf As String, _zoomedText As String
        Private Shared Function Scaled(rtf As String, z As Single) As String
            Return System.Text.RegularExpressions.Regex.Replace(rtf, "\\fs(\d+)", Function(m) "\fs" & Math.Max(1, CInt(CInt(m.Groups(1).Value) * z)))
        End Function

        ''' <summary>Sets the RTF without moving links (the caller keeps them right).</summary>
        Private Sub SetRtfUntracked(value As String)
            _untracked = True
            Rtf = value
            _untracked = False
            _lastText = MyBase.Text
            Me.Select(0, 0)
        End Sub
        Private _untracked As Boolean

        Friend Sub InsertRtf(pos As Integer, rtf As String)
            Dim found As New List(Of API.Native.Hyperlink), fields As New List(Of MergeField)
            If rtf.TrimStart().StartsWith("{\rtf") Then rtf = Resolve(rtf, found, fields) Else rtf = "{\rtf1\ansi " & RtfWriter.Esc(rtf) & "}"
            ' Mono keeps an inserted closing \par inside its line: the last paragraph is ended as text.
            Dim ended = Formats.CleanRtf(rtf) <> rtf
            Edit(Sub()
                     Dim before = TextLength
                     Me.Select(pos, 0)
                     SelectedRtf = Formats.CleanRtf(rtf)
                     If Not ended Then Return
                     Me.Select(pos + TextLength - before, 0)
                     SelectedText = vbLf
                 End Sub)
            For Each l In found
                l.Start += pos
                Links.Add(l)
            Next
            For Each f In fields
                f.Start += pos
                MergeFields.Add(f)
            Next
        End Sub

        ''' <summary>Replaces len characters at pos, also when the editor is read-only.</summary>
        Friend Sub Replace(pos As Integer, len As Integer, newText As String)
            Edit(Sub()
                     Me.Select(pos, len)
                     SelectedText = newText
                 End Sub)
        End Sub

        Private Sub Edit(action As Action)
            Dim ro = MyBase.ReadOnly
            MyBase.ReadOnly = False
            action()
            MyBase.ReadOnly = ro
        End Sub

        ''' <summary>
        ''' Lays rtf out in an off-screen box (editing a shown box through its selection is unreliable
        ''' on Mono), turns the ~~HLn~~text~~/HL~~ markers PrepareRtf leaves into blue underlined
        ''' links added to found or merge fields added to fields, and returns the resulting RTF.
        ''' </summary>
        Private Function Resolve(rtf As String, found As List(Of API.Native.Hyperlink), fields As List(Of MergeField)) As String
            Dim instructions As New List(Of String)
            Using tmp As New RichTextBox
                tmp.Rtf = Formats.PrepareRtf(rtf, instructions)
                Do
                    Dim t = tmp.Text, s = t.IndexOf("~~HL", StringComparison.Ordinal)
                    If s < 0 Then Exit Do
                    Dim m = t.IndexOf("~~", s + 4, StringComparison.Ordinal)
                    Dim e = t.IndexOf("~~/HL~~", Math.Max(m, s), StringComparison.Ordinal)
                    If m < 0 OrElse e < 0 Then Exit Do
                    Dim n As Integer = Val(t.Substring(s + 4, m - s - 4))
                    tmp.Select(e, 7)
                    tmp.SelectedText = ""
                    tmp.Select(s, m + 2 - s)
                    tmp.SelectedText = ""
                    Dim uri As String = Nothing, merge As String = Nothing
                    Formats.ParseField(If(n < instructions.Count, instructions(n), ""), uri, merge)
                    If merge IsNot Nothing Then
                        fields.Add(New MergeField With {.Start = s, .Length = e - (m + 2), .Name = merge, .Result = tmp.Text.Substring(s, e - (m + 2))})
                        Continue Do
                    End If
                    tmp.Select(s, e - (m + 2))
                    tmp.SelectionColor = Color.Blue
                    If tmp.SelectionFont IsNot Nothing Then tmp.SelectionFont = New Font(tmp.SelectionFont, tmp.SelectionFont.Style Or FontStyle.Underline)
                    found.Add(New API.Native.Hyperlink(Me, s, e - (m + 2)) With {.NavigateUri = If(uri, "")})
                Loop
                Return Formats.CleanRtf(tmp.Rtf)
            End Using
        End Function

        ''' <summary>Makes the range a link (blue, underlined).</summary>
        Friend Function AddLink(start As Integer, length As Integer, uri As String) As API.Native.Hyperlink
            Dim link As New API.Native.Hyperlink(Me, start, length) With {.NavigateUri = uri}
            Links.Add(link)
            Me.Select(start, length)
            SelectionColor = Color.Blue
            If SelectionFont IsNot Nothing Then SelectionFont = New Font(SelectionFont, SelectionFont.Style Or FontStyle.Underline)
            Me.Select(start + length, 0)
            Return link
        End Function

        ''' <summary>Keeps link ranges on their text: ranges after an edit shift, ranges it touches are dropped.</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Dim t = MyBase.Text, o = If(_lastText, "")
            If Links IsNot Nothing AndAlso (Links.Count > 0 OrElse MergeFields.Count > 0) AndAlso t <> o AndAlso Not _untracked Then
                Dim p = 0, s = 0
                While p < o.Length AndAlso p < t.Length AndAlso o(p) = t(p)
                    p += 1
                End While
                While s < o.Length - p AndAlso s < t.Length - p AndAlso o(o.Length - 1 - s) = t(t.Length - 1 - s)
                    s += 1
                End While
                Dim oEnd = o.Length - s, d = t.Length - o.Length
                Links.RemoveAll(Function(l) l.Start < oEnd AndAlso l.Start + l.Length > p)
                For Each l In Links
                    If l.Start >= oEnd Then l.Start += d
                Next
                MergeFields.RemoveAll(Function(f) f.Start < oEnd AndAlso f.Start + f.Length > p)
                For Each f In MergeFields
                    If f.Start >= oEnd Then f.Start += d
                Next
            End If
            _lastText = t
            MyBase.OnTextChanged(e)
            RaisePaint()
        End Sub

        ''' <summary>The text box raises no Paint of its own; this one is raised when the visible text changes or scrolls.</summary>
        Public Shadows Event Paint As PaintEventHandler
        Private Sub RaisePaint()
            If Not IsHandleCreated OrElse Not Visible Then Return
            Using g = CreateGraphics()
                RaiseEvent Paint(Me, New PaintEventArgs(g, ClientRectangle))
            End Using
        End Sub
        Protected Overrides Sub OnVScroll(e As EventArgs)
            MyBase.OnVScroll(e)
            RaisePaint()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            RaisePaint()
        End Sub

        Private Function LinkAt(pt As Point) As API.Native.Hyperlink
            If Links Is Nothing OrElse Links.Count = 0 OrElse TextLength = 0 Then Return Nothing
            Dim i = GetCharIndexFromPosition(pt)
            Return Links.FirstOrDefault(Function(l) i >= l.Start AndAlso i < l.Start + l.Length)
        End Function

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            Cursor = If(LinkAt(e.Location) IsNot Nothing, Cursors.Hand, Cursors.IBeam)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim link = LinkAt(e.Location)
            If e.Button = MouseButtons.Left AndAlso link IsNot Nothing AndAlso SelectionLength = 0 AndAlso
               (Control.ModifierKeys And Options.Hyperlinks.ModifierKeys) = Options.Hyperlinks.ModifierKeys Then
                OnHyperlinkClick(link)
            End If
        End Sub

        ''' <summary>Raises HyperlinkClick; a link no handler takes is opened by the system.</summary>
        Public Sub OnHyperlinkClick(link As API.Native.Hyperlink)
            Dim args As New HyperlinkClickEventArgs(link)
            RaiseEvent HyperlinkClick(Me, args)
            If Not args.Handled AndAlso Not String.IsNullOrEmpty(link.NavigateUri) Then
                Try
                    Process.Start(link.NavigateUri)
                Catch
                End Try
            End If
        End Sub

        ''' <summary>Shows the first row of Options.MailMerge.DataSource in the merge fields, or each field's loaded result.</summary>
        Friend Sub ApplyMailMerge()
            If MergeFields.Count = 0 Then Return
            Dim row As DataRow = Nothing
            ' Only a DataTable, DataView or DataRow yields a row in this stub. Any other source,
            ' such as a list, leaves each field showing its loaded result, whereas DevExpress also
            ' accepts other list data sources.
            Dim src = Options.MailMerge.DataSource
            If TypeOf src Is DataTable AndAlso DirectCast(src, DataTable).Rows.Count > 0 Then row = DirectCast(src, DataTable).Rows(0)
            If TypeOf src Is DataView AndAlso DirectCast(src, DataView).Count > 0 Then row = DirectCast(src, DataView)(0).Row
            If TypeOf src Is DataRow Then row = src
            If Not Options.MailMerge.ViewMergedData Then row = Nothing
            Using tmp As New RichTextBox
                tmp.Rtf = Formats.CleanRtf(Rtf)
                For Each f In MergeFields.OrderByDescending(Function(x) x.Start)
                    Dim v = If(row Is Nothing OrElse Not row.Table.Columns.Contains(f.Name), f.Result, If(row.IsNull(f.Name), "", row(f.Name).ToString()))
                    Dim before = tmp.TextLength
                    tmp.Select(f.Start, f.Length)
                    tmp.SelectedText = v
                    Dim d = tmp.TextLength - before
                    For Each l In Links
                        If l.Start > f.Start Then l.Start += d
                    Next
                    For Each g In MergeFields
                        If g.Start > f.Start Then g.Start += d
                    Next
                    f.Length += d
                Next
                SetRtfUntracked(Formats.CleanRtf(tmp.Rtf))
            End Using
        End Sub
#End Region

#Region "Files"
        Public Sub LoadDocument(fileName As String)
            LoadDocument(fileName, DocumentFormat.Undefined)
        End Sub

        ''' <summary>Loads RTF, plain text, HTML or .docx; the file's content wins over the format named.</summary>
        Public Sub LoadDocument(fileName As String, documentFormat As DocumentFormat)
            Dim bytes = IO.File.ReadAllBytes(fileName)
            Dim head = System.Text.Encoding.ASCII.GetString(bytes, 0, Math.Min(bytes.Length, 6))
            Dim fmt = If(head.StartsWith("{\rtf"), DocumentFormat.Rtf, If(head.StartsWith("PK"), DocumentFormat.OpenXml, documentFormat))
            ' A named Doc format is resolved from the extension, which maps .doc to Rtf. A binary
            ' Word .doc that does not start with {\rtf therefore ends up as plain text on the next
            ' line, while DevExpress reads binary .doc files.
            If fmt = DocumentFormat.Undefined OrElse fmt = DocumentFormat.Doc OrElse (fmt = DocumentFormat.OpenXml AndAlso Not head.StartsWith("PK")) Then fmt = FormatOf(fileName)
            If fmt = DocumentFormat.OpenXml AndAlso Not head.StartsWith("PK") OrElse fmt = DocumentFormat.Rtf AndAlso Not head.StartsWith("{\rtf") Then fmt = DocumentFormat.PlainText
            Select Case fmt
                Case DocumentFormat.Rtf : RtfText = System.Text.Encoding.GetEncoding(28591).GetString(bytes)
                Case DocumentFormat.Html : RtfText = Formats.HtmlToRtf(IO.File.ReadAllText(fileName))
                Case DocumentFormat.OpenXml : RtfText = Formats.DocxToRtf(fileName)
                Case Else : RtfText = IO.File.ReadAllText(fileName)
            End Select
            _fileName = fileName
            _fileFormat = If(documentFormat = DocumentFormat.Undefined, fmt, documentFormat)
            Modified = False
        End Sub

        Friend Shared Function FormatOf(fileName As String) As DocumentFormat
            Select Case IO.Path.GetExtension(fileName).ToLowerInvariant()
                Case ".rtf", ".doc" : Return DocumentFormat.Rtf
                Case ".htm", ".html" : Return DocumentFormat.Html
                Case ".docx" : Return DocumentFormat.OpenXml
                Case Else : Return DocumentFormat.PlainText
            End Select
        End Function

        ''' <summary>Saves to the file last loaded or saved; asks for a name when there is none.</summary>
        Public Sub SaveDocument()
            If String.IsNullOrEmpty(_fileName) Then SaveDocumentAs() Else SaveDocument(_fileName, _fileFormat)
        End Sub

        Public Sub SaveDocument(fileName As String, documentFormat As DocumentFormat)
            If documentFormat = DocumentFormat.Undefined Then documentFormat = FormatOf(fileName)
            Select Case documentFormat
                ' Doc is written as RTF text in this stub, whereas DevExpress writes the binary
                ' Word format for Doc.
                Case DocumentFormat.Rtf, DocumentFormat.Doc : IO.File.WriteAllText(fileName, RtfText, System.Text.Encoding.GetEncoding(28591))
                Case DocumentFormat.Html : IO.File.WriteAllText(fileName, HtmlText)
                Case DocumentFormat.OpenXml : Formats.WriteDocx(fileName, Me)
                Case Else : IO.File.WriteAllText(fileName, MyBase.Text.Replace(vbLf, Environment.NewLine))
            End Select
            _fileName = fileName
            _fileFormat = documentFormat
            Modified = False
        End Sub

        Public Overridable Sub SaveDocumentAs()
            SaveDocumentAs(Nothing)
        End Sub

        Public Overridable Sub SaveDocumentAs(parent As IWin32Window)
            Using dlg As New SaveFileDialog With {.Filter = "Rich Text Format (*.rtf)|*.rtf|Document (*.docx)|*.docx|Web Page (*.htm)|*.htm;*.html|Text (*.txt)|*.txt|All files (*.*)|*.*",
                                                  .FileName = If(_fileName Is Nothing, "", IO.Path.GetFileName(_fileName))}
                If dlg.ShowDialog(parent) = DialogResult.OK Then SaveDocument(dlg.FileName, FormatOf(dlg.FileName))
            End Using
        End Sub
#End Region

        Public Sub ShowPrintDialog()
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink() With {.Component = Me}
            Using doc = link.MakePrintDocument(), dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
            End Using
        End Sub

        Public Sub ShowSearchForm()
            Dim args As New SearchFormShowingEventArgs(Me)
            RaiseEvent SearchFormShowing(Me, args)
            If Not args.Handled Then
                ' The built-in form here can only find text, while the DevExpress search form also
                ' offers replace.
                Dim f As New Forms.SearchTextForm(Me)
                f.Show(Me)
            End If
        End Sub
    End Class

#Region "Options, views, appearance"
    Public Class RichEditOptions
        Public Sub New(owner As RichEditControl)
            MailMerge = New MailMergeOptions(owner)
            VerticalScrollbar = New ScrollbarOptions(owner, RichTextBoxScrollBars.Vertical)
            HorizontalScrollbar = New ScrollbarOptions(owner, RichTextBoxScrollBars.Horizontal)
        End Sub
        Public ReadOnly Property Behavior As New BehaviorOptions
        Public ReadOnly Property Fields As New FieldOptions
        Public ReadOnly Property Hyperlinks As New HyperlinkOptions
        Public ReadOnly Property MailMerge As MailMergeOptions
        Public ReadOnly Property HorizontalRuler As New RulerOptions
        Public ReadOnly Property VerticalRuler As New RulerOptions
        Public ReadOnly Property VerticalScrollbar As ScrollbarOptions
        Public ReadOnly Property HorizontalScrollbar As ScrollbarOptions

        ''' <summary>
        ''' ShowPopupMenu is only stored, and the stub shows no context menu for any value, whereas
        ''' DevExpress shows its popup menu unless this is set to Disabled or Hidden.
        ''' </summary>
        Public Class BehaviorOptions
            Public Property ShowPopupMenu As DocumentCapability
        End Class
        Public Class FieldOptions
            Public Property UseCurrentCultureDateTimeFormat As Boolean
        End Class
        Public Class HyperlinkOptions
            ''' <summary>Keys that must be held for a click to follow a link.</summary>
            Public Property ModifierKeys As Keys = Keys.Control
        End Class
        ''' <summary>
        ''' Ruler visibility is only stored, and the stub draws no rulers, whereas DevExpress shows
        ''' them in its layout views unless they are Hidden.
        ''' </summary>
        Public Class RulerOptions
            Public Property Visibility As RichEditRulerVisibility
        End Class
        Public Class ScrollbarOptions
            Private ReadOnly _owner As RichEditControl, _bar As RichTextBoxScrollBars
            Private _v As RichEditScrollbarVisibility
            Friend Sub New(owner As RichEditControl, bar As RichTextBoxScrollBars)
                _owner = owner
                _bar = bar
            End Sub
            Public Property Visibility As RichEditScrollbarVisibility
                Get
                    Return _v
                End Get
                Set(value As RichEditScrollbarVisibility)
                    _v = value
                    Dim bars = _owner.ScrollBars And Not _bar
                    ' Auto and Visible both just enable the text box's bar, which the text box
                    ' shows only when the text overflows. Visible therefore does not force a bar
                    ' to show as it does in DevExpress.
                    If value <> RichEditScrollbarVisibility.Hidden Then bars = bars Or _bar
                    If _owner.ScrollBars <> bars Then _owner.ScrollBars = bars
                End Set
            End Property
        End Class
        Public Class MailMergeOptions
            Private ReadOnly _owner As RichEditControl
            Private _src As Object, _view As Boolean
            Friend Sub New(owner As RichEditControl)
                _owner = owner
            End Sub
            Public Property KeepLastParagraph As Boolean
            ''' <summary>A DataTable, DataView or DataRow; its first row fills the «Name» merge fields.</summary>
            Public Property DataSource As Object
                Get
                    Return _src
                End Get
                Set(value As Object)
                    _src = value
                    _owner.ApplyMailMerge()
                End Set
            End Property
            Public Property ViewMergedData As Boolean
                Get
                    Return _view
                End Get
                Set(value As Boolean)
                    _view = value
                    _owner.ApplyMailMerge()
                End Set
            End Property
        End Class
    End Class

    Public Class RichEditViews
        Public Sub New(owner As RichEditControl)
            SimpleView = New RichEditView(owner)
            DraftView = New RichEditView(owner)
            PrintLayoutView = New RichEditView(owner)
        End Sub
        Public ReadOnly Property SimpleView As RichEditView
        Public ReadOnly Property DraftView As RichEditView
        Public ReadOnly Property PrintLayoutView As RichEditView
    End Class

    ''' <summary>One view's settings; the active view's colour and zoom are shown by the editor.</summary>
    Public Class RichEditView
        Private ReadOnly _owner As RichEditControl
        Private _back As Color = SystemColors.Window, _zoom As Single = 1
        Friend Sub New(owner As RichEditControl)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Padding, PageHorizontalAlignment and AllowDisplayLineNumbers are only stored here and
        ''' change nothing on screen, unlike in DevExpress.
        ''' </summary>
        Public Property Padding As Padding
        Public Property PageHorizontalAlignment As HorizontalAlignment
        Public Property AllowDisplayLineNumbers As Boolean
        ''' <summary>The control that draws the view: the editor itself.</summary>
        Public ReadOnly Property Control As Control
            Get
                Return _owner
            End Get
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value
                Apply()
            End Set
        End Property
        Public Property ZoomFactor As Single
            Get
                Return _zoom
            End Get
            Set(value As Single)
                _zoom = value
                Apply()
            End Set
        End Property
        Friend Sub Apply()
            If _owner.ActiveView IsNot Me Then Return
            _owner.BackColor = _back
            _owner.ShowZoom(Math.Max(0.1F, Math.Min(_zoom, 10.0F)))
        End Sub
    End Class

    Public Class RichEditAppearance
        Public Sub New(owner As RichEditControl)
            Text = New TextAppearance(owner)
        End Sub
        Public ReadOnly Property Text As TextAppearance
        Public Class TextAppearance
            Private ReadOnly _owner As RichEditControl
            Friend Sub New(owner As RichEditControl)
                _owner = owner
            End Sub
            ''' <summary>
            ''' The UseFont and UseForeColor flags are ignored in this stub, because Font and
            ''' ForeColor go straight to the editor. A DevExpress appearance applies them only when
            ''' the matching Use flag is True.
            ''' </summary>
            Public ReadOnly Property Options As New AppearanceOptions
            Public Property Font As Font
                Get
                    Return _owner.Font
                End Get
                Set(value As Font)
                    _owner.Font = value
                End Set
            End Property
            Public Property ForeColor As Color
                Get
                    Return _owner.ForeColor
                End Get
                Set(value As Color)
                    _owner.ForeColor = value
                End Set
            End Property
        End Class
        Public Class AppearanceOptions
            Public Property UseFont As Boolean
            Public Property UseForeColor As Boolean
        End Class
    End Class
#End Region

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Class DocumentPosition
        Private ReadOnly _pos As Integer
        Public Sub New(pos As Integer)
            _pos = pos
        End Sub
        Public Function ToInt() As Integer
            Return _pos
        End Function
        Public Overrides Function ToString() As String
            Return _pos.ToString()
        End Function
    End Class

    Public Class DocumentRange
        Public Sub New(start As Integer, length As Integer)
            Me.Start = New DocumentPosition(start)
            Me.End = New DocumentPosition(start + length)
            Me.Length = length
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
    End Class

    Public Class Hyperlink
        Friend Start As Integer, Length As Integer
        Friend Sub New(owner As RichEditControl, start As Integer, length As Integer)
            Me.Start = start
            Me.Length = length
        End Sub
        ''' <summary>The link's target exactly as the document gives it, e.g. "http://providerincentivetool".</summary>
        Public Property NavigateUri As String
        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Start, Length)
            End Get
        End Property
    End Class

    Public Class Paragraph
        Public Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As DocumentRange
    End Class

    Public Class ParagraphCollection
        Private ReadOnly _owner As RichEditControl
        Friend Sub New(owner As RichEditControl)
            _owner = owner
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _owner.Text.Split(ChrW(10)).Length
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Paragraph
            Get
                Dim lines = _owner.Text.Split(ChrW(10)), start = 0
                For i = 0 To index - 1
                    start += lines(i).Length + 1
                Next
                Return New Paragraph(New DocumentRange(start, lines(index).Length))
            End Get
        End Property
    End Class

    ''' <summary>A Letter page in document units (1/300 inch).</summary>
    Public Class Section
        Public ReadOnly Property Page As New SectionPage
        Public Class SectionPage
            Public Property Width As Single = 2550
            Public Property Height As Single = 3300
            Public Property Landscape As Boolean
        End Class
    End Class

    Public Class Document
        Private ReadOnly _owner As RichEditControl
        Friend Sub New(owner As RichEditControl)
            _owner = owner
            Paragraphs = New ParagraphCollection(owner)
        End Sub
        Public ReadOnly Property Paragraphs As ParagraphCollection
        Public ReadOnly Property Sections As New List(Of Section) From {New Section()}
        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, _owner.TextLength)
            End Get
        End Property
        Public Property CaretPosition As DocumentPosition
            Get
                Return New DocumentPosition(_owner.SelectionStart)
            End Get
            Set(value As DocumentPosition)
                _owner.Select(value.ToInt(), 0)
            End Set
        End Property
        Public Function InsertText(pos As DocumentPosition, text As String) As DocumentRange
            _owner.Replace(pos.ToInt(), 0, text)
            Return New DocumentRange(pos.ToInt(), text.Length)
        End Function
        Public Function InsertRtfText(pos As DocumentPosition, rtfText As String) As DocumentRange
            Dim before = _owner.TextLength
            _owner.InsertRtf(pos.ToInt(), If(rtfText, ""))
            Return New DocumentRange(pos.ToInt(), _owner.TextLength - before)
        End Function
        Public Function CreateHyperlink(range As DocumentRange) As Hyperlink
            Return _owner.AddLink(range.Start.ToInt(), range.Length, "")
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Commands
    Public Class RichEditCommand
        Protected ReadOnly Control As RichEditControl
        Public Sub New(control As RichEditControl)
            Me.Control = control
        End Sub
        Public Overridable Function CanExecute() As Boolean
            Return Control IsNot Nothing AndAlso Control.TextLength > 0
        End Function
        Public Sub Execute()
            Control.Select(Math.Max(0, Math.Min(Target(), Control.TextLength)), 0)
            Control.ScrollToCaret()
        End Sub
        Protected Overridable Function Target() As Integer
            Return 0
        End Function
        ''' <summary>Characters from the top to the bottom of the visible area.</summary>
        Protected Function Visible(ByRef top As Integer) As Integer
            top = Control.GetCharIndexFromPosition(New Point(2, 2))
            Return Math.Max(1, Control.GetCharIndexFromPosition(New Point(2, Control.ClientSize.Height - 2)) - top)
        End Function
    End Class
    Public Class StartOfDocumentCommand : Inherits RichEditCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class
    Public Class NextPageCommand : Inherits RichEditCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
        Protected Overrides Function Target() As Integer
            Dim top = 0, n = Visible(top)
            Return top + 2 * n
        End Function
    End Class
    Public Class PreviousPageCommand : Inherits RichEditCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
        Protected Overrides Function Target() As Integer
            Dim top = 0, n = Visible(top)
            Return top - n
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms
    ''' <summary>Find box over a RichEditControl: Find Next selects the next match, wrapping at the end.</summary>
    Public Class SearchTextForm : Inherits Form
        Private ReadOnly _target As RichEditControl
        Private ReadOnly _box As New TextBox With {.Location = New Point(10, 12), .Width = 220}
        Public Sub New(controllerParameters As Object)
            _target = TryCast(controllerParameters, RichEditControl)
            Text = "Find"
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
            ClientSize = New Size(330, 46)
            Dim btn As New Button With {.Text = "Find Next", .Location = New Point(240, 10), .Width = 80}
            AddHandler btn.Click, Sub() FindNext()
            Controls.Add(_box)
            Controls.Add(btn)
            AcceptButton = btn
        End Sub
        Public Sub FindNext()
            If _target Is Nothing OrElse _box.Text = "" Then Return
            Dim t = _target.Text, i = t.IndexOf(_box.Text, Math.Min(t.Length, _target.SelectionStart + _target.SelectionLength), StringComparison.CurrentCultureIgnoreCase)
            If i < 0 Then i = t.IndexOf(_box.Text, StringComparison.CurrentCultureIgnoreCase)
            If i < 0 Then
                MessageBox.Show(Me, "The search text was not found.", Text)
                Return
            End If
            _target.Select(i, _box.Text.Length)
            _target.ScrollToCaret()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Design
    Public Class RepositoryItemRichEditFontSizeEdit : Inherits DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Public Property Control As RichEditControl
    End Class
    Public Class RepositoryItemRichEditStyleEdit : Inherits RepositoryItemRichEditFontSizeEdit
    End Class
End Namespace
