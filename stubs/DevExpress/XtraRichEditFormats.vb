' Stand-in for DevExpress.XtraRichEdit's document import and export: RTF fields (HYPERLINK,
' MERGEFIELD), simple HTML, and .docx read and written with DocumentFormat.OpenXml. Used by
' RichEditControl in XtraRichEdit.vb.
Namespace DevExpress.XtraRichEdit

    ''' <summary>Builds an RTF document; links are written as HYPERLINK fields.</summary>
    Friend Class RtfWriter
        Private ReadOnly _sb As New System.Text.StringBuilder("{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fswiss Segoe UI;}}{\colortbl;\red0\green0\blue255;}\f0\fs20 ")
        Public Sub Raw(s As String)
            _sb.Append(s)
        End Sub
        Public Sub Text(s As String, Optional bold As Boolean = False, Optional italic As Boolean = False)
            _sb.Append("{").Append(If(bold, "\b ", "")).Append(If(italic, "\i ", "")).Append(Esc(s)).Append("}")
        End Sub
        Public Sub LinkStart(uri As String)
            _sb.Append("{\field{\*\fldinst{HYPERLINK """ & Esc(uri) & """}}{\fldrslt{\ul\cf1 ")
        End Sub
        Public Sub LinkEnd()
            _sb.Append("}}}")
        End Sub
        Public Function Done() As String
            Return _sb.ToString() & "}"
        End Function
        Public Shared Function Esc(s As String) As String
            Dim sb As New System.Text.StringBuilder
            For Each ch In If(s, "")
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                    Case ChrW(9) : sb.Append("\tab ")
                    Case ChrW(10) : sb.Append("\line ")
                    Case ChrW(13)
                    Case Else
                        If AscW(ch) < 128 Then sb.Append(ch) Else sb.Append("\u" & CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0)) & "?")
                End Select
            Next
            Return sb.ToString()
        End Function
    End Class

    Friend Module Formats

        ''' <summary>Reads a field instruction: HYPERLINK "uri" gives uri, MERGEFIELD Name gives merge.</summary>
        Friend Sub ParseField(instr As String, ByRef uri As String, ByRef merge As String)
            Dim opt = System.Text.RegularExpressions.RegexOptions.IgnoreCase
            Dim h = System.Text.RegularExpressions.Regex.Match(If(instr, ""), "HYPERLINK\s+(?:\\+l\s+)?""([^""]*)""", opt)
            Dim m = System.Text.RegularExpressions.Regex.Match(If(instr, ""), "MERGEFIELD\s+""?([^\s""\\]+)", opt)
            uri = If(h.Success, h.Groups(1).Value, Nothing)
            merge = If(m.Success, m.Groups(1).Value, Nothing)
        End Sub

        Private Function MatchBrace(s As String, start As Integer) As Integer
            Dim depth = 0
            For j = start To s.Length - 1
                Select Case s(j)
                    Case "\"c : j += 1
                    Case "{"c : depth += 1
                    Case "}"c
                        depth -= 1
                        If depth = 0 Then Return j
                End Select
            Next
            Return s.Length - 1
        End Function

        ''' <summary>Content of the group holding the control word tag (e.g. \fldrslt), or "".</summary>
        Private Function GroupBody(s As String, tag As String) As String
            Dim k = s.IndexOf(tag, StringComparison.Ordinal)
            If k < 0 Then Return ""
            Dim open = s.LastIndexOf("{"c, k), close = MatchBrace(s, open)
            k += tag.Length
            If k < close AndAlso s(k) = " "c Then k += 1 ' the space that ends the control word
            Return s.Substring(k, Math.Max(0, close - k))
        End Function

        ''' <summary>
        ''' Replaces each field group by its result: a HYPERLINK's or MERGEFIELD's result is wrapped in
        ''' ~~HLn~~ … ~~/HL~~ markers (n indexes instructions) for RichEditControl to turn into a link or
        ''' merge field.
        ''' </summary>
        Friend Function PrepareRtf(rtf As String, instructions As List(Of String)) As String
            Dim sb As New System.Text.StringBuilder, i = 0
            Do
                Dim f = rtf.IndexOf("{\field", i, StringComparison.Ordinal)
                If f < 0 Then Exit Do
                sb.Append(rtf, i, f - i)
                Dim fEnd = MatchBrace(rtf, f), body = rtf.Substring(f, fEnd - f + 1)
                Dim instr = System.Text.RegularExpressions.Regex.Replace(GroupBody(body, "\fldinst"), "(?<!\\)\\[a-zA-Z]+-?\d* ?|[{}]", "")
                Dim result = PrepareRtf(GroupBody(body, "\fldrslt"), instructions), uri As String = Nothing, merge As String = Nothing
                ParseField(instr, uri, merge)
                If uri IsNot Nothing OrElse merge IsNot Nothing Then
                    instructions.Add(instr)
                    sb.Append("{~~HL" & (instructions.Count - 1) & "~~" & If(uri IsNot Nothing AndAlso result.Trim() = "", RtfWriter.Esc(uri), result) & "~~/HL~~}")
                Else
                    sb.Append("{" & result & "}")
                End If
                i = fEnd + 1
            Loop
            Return sb.Append(rtf.Substring(i)).ToString()
        End Function

        ''' <summary>Mono's RTF writer ends every line, the last too, with \par, which reads back as an extra empty line.</summary>
        Friend Function CleanRtf(rtf As String) As String
            If rtf Is Nothing OrElse Not rtf.Contains("\generator Mono") Then Return rtf
            Return System.Text.RegularExpressions.Regex.Replace(rtf, "\\par\s*}\s*$", "}")
        End Function

        ''' <summary>The editor's RTF with its links and merge fields written back as HYPERLINK and MERGEFIELD fields.</summary>
        Friend Function WriteLinks(c As RichEditControl) As String
            Dim fields = c.Links.Select(Function(l) (l.Start, l.Length, Instruction:="HYPERLINK """ & RtfWriter.Esc(l.NavigateUri) & """")).Concat(
                         c.MergeFields.Select(Function(f) (f.Start, f.Length, Instruction:="MERGEFIELD " & f.Name))).ToList()
            If fields.Count = 0 Then Return CleanRtf(c.Rtf)
            Using tmp As New RichTextBox
                tmp.Rtf = CleanRtf(c.Rtf)
                For Each f In fields.OrderByDescending(Function(x) x.Start)
                    If f.Start + f.Length > tmp.TextLength Then Continue For
                    tmp.Select(f.Start + f.Length, 0)
                    tmp.SelectedText = "~~/HL~~"
                    tmp.Select(f.Start, 0)
                    tmp.SelectedText = "~~HL" & fields.IndexOf(f) & "~~"
                Next
                Dim r = System.Text.RegularExpressions.Regex.Replace(tmp.Rtf, "~~HL(\d+)~~",
                    Function(m) "{\field{\*\fldinst{" & fields(CInt(m.Groups(1).Value)).Instruction & "}}{\fldrslt{")
                Return CleanRtf(r.Replace("~~/HL~~", "}}}"))
            End Using
        End Function

        ''' <summary>Simple HTML to RTF: headings, paragraphs, line breaks, list items, bold/italic/underline and links.</summary>
        Friend Function HtmlToRtf(html As String) As String
            Dim rx = System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline
            html = System.Text.RegularExpressions.Regex.Replace(If(html, ""), "<!--.*?-->|<(script|style|head|title)\b[^>]*>.*?</\1\s*>", "", rx)
            Dim w As New RtfWriter, started = False, pendingPar = False, inLink = False
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(html, "<(/?)(\w+)([^>]*)>|([^<]+)")
                If m.Groups(4).Success Then
                    Dim t = System.Net.WebUtility.HtmlDecode(System.Text.RegularExpressions.Regex.Replace(m.Groups(4).Value, "\s+", " "))
                    If t.Trim() = "" AndAlso (Not started OrElse pendingPar) Then Continue For
                    If pendingPar Then w.Raw("\par ")
                    If pendingPar OrElse Not started Then t = t.TrimStart()
                    pendingPar = False
                    started = True
                    w.Raw(RtfWriter.Esc(t))
                    Continue For
                End If
                Dim close = m.Groups(1).Value = "/", tag = m.Groups(2).Value.ToLowerInvariant()
                Select Case tag
                    Case "h1", "h2", "h3", "h4", "h5", "h6"
                        pendingPar = started
                        w.Raw(If(close, "\b0\fs20 ", "\b\fs" & Choose(CInt(tag.Substring(1)), 32, 28, 24, 22, 22, 22) & " "))
                    Case "p", "div", "tr", "table", "ul", "ol", "blockquote"
                        pendingPar = started
                    Case "li"
                        If Not close Then
                            If started Then w.Raw("\par ")
                            w.Raw("\bullet  ")
                            started = True
                            pendingPar = False
                        End If
                    Case "br" : w.Raw("\line ")
                    Case "b", "strong" : w.Raw(If(close, "\b0 ", "\b "))
                    Case "i", "em" : w.Raw(If(close, "\i0 ", "\i "))
                    Case "u" : w.Raw(If(close, "\ulnone ", "\ul "))
                    Case "a"
                        Dim href = System.Text.RegularExpressions.Regex.Match(m.Groups(3).Value, "href\s*=\s*[""']?([^""'\s>]+)", rx)
                        If Not close AndAlso href.Success AndAlso Not inLink Then
                            If pendingPar Then w.Raw("\par ")
                            pendingPar = False
                            w.LinkStart(System.Net.WebUtility.HtmlDecode(href.Groups(1).Value))
                            inLink = True
                        ElseIf close AndAlso inLink Then
                            w.LinkEnd()
                            inLink = False
                        End If
                End Select
            Next
            If inLink Then w.LinkEnd()
            Return w.Done()
        End Function

        ''' <summary>The editor's text as HTML paragraphs, links as anchors.</summary>
        Friend Function ToHtml(c As RichEditControl) As String
            ' Only the plain text and the links are exported, with each line feed starting a new
            ' paragraph. Bold, fonts and merge fields are not written, unlike DevExpress's HTML
            ' export, which keeps the document's formatting.
            Dim t = c.Text, i = 0, sb As New System.Text.StringBuilder("<html><body><p>")
            Dim enc As Func(Of String, String) = Function(s) System.Net.WebUtility.HtmlEncode(s).Replace(vbLf, "</p>" & vbCrLf & "<p>")
            ' Only tags handled in the cases below take effect. Other tags, such as img and td,
            ' and all CSS are dropped, and only their text is kept. DevExpress's HTML import also
            ' brings in images, tables and styles.
            For Each l In c.Links.OrderBy(Function(x) x.Start)
                If l.Start < i OrElse l.Start + l.Length > t.Length Then Continue For
                sb.Append(enc(t.Substring(i, l.Start - i))).Append("<a href=""" & System.Net.WebUtility.HtmlEncode(l.NavigateUri) & """>").Append(enc(t.Substring(l.Start, l.Length))).Append("</a>")
                i = l.Start + l.Length
            Next
            Return sb.Append(enc(t.Substring(i))).Append("</p></body></html>").ToString()
        End Function

        ''' <summary>Reads a .docx: paragraphs (headings bold), bold/italic runs, hyperlinks and merge fields.</summary>
        Friend Function DocxToRtf(path As String) As String
            Dim w As New RtfWriter, first = True
            Using doc = Global.DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(path, False)
                Dim walker As New DocxWalker(doc.MainDocumentPart, w)
                ' Descendants also returns paragraphs inside table cells, and they come out as
                ' plain paragraphs. The walker keeps only bold, italic, tabs, breaks, links and
                ' merge fields. Tables, images, fonts and other formatting are lost, which
                ' DevExpress's own .docx import would keep.
                For Each p In doc.MainDocumentPart.Document.Body.Descendants(Of Global.DocumentFormat.OpenXml.Wordprocessing.Paragraph)()
                    If Not first Then w.Raw("\par ")
                    first = False
                    Dim style = p.ParagraphProperties?.ParagraphStyleId?.Val?.Value
                    Dim heading = style IsNot Nothing AndAlso (style.StartsWith("Heading", StringComparison.OrdinalIgnoreCase) OrElse style = "Title")
                    If heading Then w.Raw("\b\fs28 ")
                    walker.Walk(p)
                    If heading Then w.Raw("\b0\fs20 ")
                Next
            End Using
            Return w.Done()
        End Function

        Private Class DocxWalker
            Private ReadOnly _main As Global.DocumentFormat.OpenXml.Packaging.MainDocumentPart, _w As RtfWriter
            Private _instr As String, _inInstr, _started, _link, _suppress As Boolean
            Public Sub New(main As Global.DocumentFormat.OpenXml.Packaging.MainDocumentPart, w As RtfWriter)
                _main = main
                _w = w
            End Sub
            Public Sub Walk(el As Global.DocumentFormat.OpenXml.OpenXmlElement)
                For Each c In el.ChildElements
                    If TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.Hyperlink Then
                        Dim h = DirectCast(c, Global.DocumentFormat.OpenXml.Wordprocessing.Hyperlink), uri = ""
                        If h.Id IsNot Nothing Then uri = _main.HyperlinkRelationships.Where(Function(r) r.Id = h.Id.Value).Select(Function(r) r.Uri.ToString()).FirstOrDefault()
                        If String.IsNullOrEmpty(uri) AndAlso h.Anchor IsNot Nothing Then uri = "#" & h.Anchor.Value
                        _w.LinkStart(uri)
                        Walk(c)
                        _w.LinkEnd()
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.SimpleField Then
                        StartField(DirectCast(c, Global.DocumentFormat.OpenXml.Wordprocessing.SimpleField).Instruction?.Value)
                        If Not _suppress Then Walk(c)
                        EndField()
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.Run Then
                        Run(DirectCast(c, Global.DocumentFormat.OpenXml.Wordprocessing.Run))
                    ElseIf Not TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.ParagraphProperties Then
                        Walk(c)
                    End If
                Next
            End Sub
            Private Sub StartField(instr As String)
                Dim uri As String = Nothing, merge As String = Nothing
                ParseField(instr, uri, merge)
                _started = True
                _link = uri IsNot Nothing
                If _link Then _w.LinkStart(uri)
                If merge IsNot Nothing Then _w.Raw("{\field{\*\fldinst MERGEFIELD " & merge & "}{\fldrslt " & RtfWriter.Esc("«" & merge & "»") & "}}")
                _suppress = merge IsNot Nothing
            End Sub
            Private Sub EndField()
                If _link Then _w.LinkEnd()
                _link = False
                _suppress = False
                _started = False
            End Sub
            Private Sub Run(r As Global.DocumentFormat.OpenXml.Wordprocessing.Run)
                Dim rp = r.RunProperties
                Dim b = rp IsNot Nothing AndAlso rp.Bold IsNot Nothing AndAlso (rp.Bold.Val Is Nothing OrElse rp.Bold.Val.Value)
                Dim it = rp IsNot Nothing AndAlso rp.Italic IsNot Nothing AndAlso (rp.Italic.Val Is Nothing OrElse rp.Italic.Val.Value)
                For Each c In r.ChildElements
                    If TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.FieldChar Then
                        Select Case DirectCast(c, Global.DocumentFormat.OpenXml.Wordprocessing.FieldChar).FieldCharType.Value
                            Case Global.DocumentFormat.OpenXml.Wordprocessing.FieldCharValues.Begin
                                _instr = ""
                                _inInstr = True
                            Case Global.DocumentFormat.OpenXml.Wordprocessing.FieldCharValues.Separate
                                _inInstr = False
                                StartField(_instr)
                            Case Else
                                If _inInstr Then StartField(_instr)
                                _inInstr = False
                                EndField()
                        End Select
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.FieldCode Then
                        _instr &= c.InnerText
                    ElseIf _inInstr OrElse _suppress Then
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.Text Then
                        _w.Text(c.InnerText, b, it)
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.TabChar Then
                        _w.Raw("\tab ")
                    ElseIf TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.Break OrElse TypeOf c Is Global.DocumentFormat.OpenXml.Wordprocessing.CarriageReturn Then
                        _w.Raw("\line ")
                    End If
                Next
            End Sub
        End Class

        ''' <summary>Writes the editor's text as a .docx, one paragraph per line, links kept.</summary>
        Friend Sub WriteDocx(path As String, c As RichEditControl)
            Using doc = Global.DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(path, Global.DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                Dim main = doc.AddMainDocumentPart(), body As New Global.DocumentFormat.OpenXml.Wordprocessing.Body(), t = c.Text, off = 0
                Dim run As Func(Of String, Global.DocumentFormat.OpenXml.Wordprocessing.Run) =
                    Function(s) New Global.DocumentFormat.OpenXml.Wordprocessing.Run(New Global.DocumentFormat.OpenXml.Wordprocessing.Text(s) With {.Space = Global.DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})
                ' Only the plain text and the links are written, one paragraph per line. Bold,
                ' fonts and merge fields are dropped, unlike DevExpress's .docx export, which
                ' saves the document's formatting and fields.
                For Each line In t.Split(ChrW(10))
                    Dim p As New Global.DocumentFormat.OpenXml.Wordprocessing.Paragraph(), i = 0
                    For Each l In c.Links.Where(Function(x) x.Start >= off AndAlso x.Start + x.Length <= off + line.Length).OrderBy(Function(x) x.Start)
                        If l.Start - off < i Then Continue For
                        p.AppendChild(run(line.Substring(i, l.Start - off - i)))
                        Dim h As New Global.DocumentFormat.OpenXml.Wordprocessing.Hyperlink(run(line.Substring(l.Start - off, l.Length)))
                        Try
                            h.Id = main.AddHyperlinkRelationship(New Uri(l.NavigateUri, UriKind.RelativeOrAbsolute), True).Id
                        Catch ex As Exception
                        End Try
                        p.AppendChild(h)
                        i = l.Start - off + l.Length
                    Next
                    p.AppendChild(run(line.Substring(i)))
                    body.AppendChild(p)
                    off += line.Length + 1
                Next
                main.Document = New Global.DocumentFormat.OpenXml.Wordprocessing.Document(body)
                main.Document.Save()
            End Using
        End Sub
    End Module
End Namespace
