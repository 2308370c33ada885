' Stand-in for DevExpress.XtraGrid.Views.Layout and .Views.Layout.Events: a LayoutView that shows one card per
' bound row (caption and value of each field that is not hidden) in a scrolling panel.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Layout.Events

    Public Class LayoutViewFieldValueStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Layout

    Public Enum LayoutCardArrangeRule
        ShowWholeCards
        AllowPartialCards
    End Enum

    Public Enum LayoutViewMode
        SingleRecord
        Row
        Column
        MultiRow
        MultiColumn
        Carousel
    End Enum

    ''' <summary>A field of the card template, tied to its column.</summary>
    Public Class LayoutViewField
        Inherits DevExpress.XtraLayout.BaseLayoutItem
        Public Property Column As GridColumn
        Public Property EditorPreferredWidth As Integer
        Public ReadOnly Property FieldName As String
            Get
                Return If(Column Is Nothing, "", Column.FieldName)
            End Get
        End Property
    End Class

    ''' <summary>The card template (designer-set).</summary>
    Public Class LayoutViewCard
        Inherits DevExpress.XtraLayout.LayoutControlGroup
    End Class

    ''' <summary>Shows one card per bound row; clicking a card focuses its row.</summary>
    Public Class LayoutView
        Inherits ColumnView

        Private ReadOnly _panel As New FlowLayoutPanel() With {.AutoScroll = True, .BackColor = SystemColors.Window}
        Private ReadOnly _cards As New List(Of Panel)
        Private ReadOnly _posts As New List(Of Action)

        ' Posts the text typed into the cards' memo fields.
        Public Overrides Function PostEditor() As Boolean
            For Each post In _posts.ToList()
                post()
            Next
            Return True
        End Function

        Public ReadOnly Property Appearance As New ViewAppearances()
        Public ReadOnly Property AppearancePrint As New ViewAppearances()
        Public ReadOnly Property OptionsView As New ViewOptionSet()
        Public ReadOnly Property OptionsBehavior As New ViewOptionSet()
        Public ReadOnly Property OptionsCustomization As New ViewOptionSet()
        Public ReadOnly Property OptionsFilter As New ViewOptionSet()
        Public ReadOnly Property OptionsFind As New ViewOptionSet()
        Public ReadOnly Property OptionsHeaderPanel As New ViewOptionSet()
        Public ReadOnly Property HiddenItems As New List(Of DevExpress.XtraLayout.BaseLayoutItem)
        Public Property CardCaptionFormat As String = ""
        Public Property CardMinSize As Size = New Size(300, 200)
        Public Property FieldCaptionFormat As String = "{0}:"
        Public Property TemplateCard As LayoutViewCard

        Public Event CustomDrawCardFieldValue As EventHandler(Of RowCellCustomDrawEventArgs)
        Public Event CustomFieldValueStyle As EventHandler(Of Events.LayoutViewFieldValueStyleEventArgs)

        Friend Overrides ReadOnly Property HostControl As Control
            Get
                Return _panel
            End Get
        End Property

        ' The card's fields: columns whose template field is not hidden (or visible columns when there is no template).
        Friend Overrides ReadOnly Property VisibleColumnList As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c)
                                         Dim f = TryCast(c, LayoutViewColumn)?.LayoutViewField
                                         Return If(f Is Nothing, c.Visible, Not HiddenItems.Contains(f))
                                     End Function).ToList()
            End Get
        End Property

        Protected Overrides Sub RebuildUI()
            _panel.SuspendLayout()
            For Each c As Control In _panel.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            _cards.Clear()
            Dim cols = VisibleColumnList
            For h = 0 To Rows.Count - 1
                Dim card = MakeCard(h, cols)
                _cards.Add(card)
                _panel.Controls.Add(card)
            Next
            _panel.ResumeLayout()
            SyncFocusUI()
        End Sub

        Private Function MakeCard(h As Integer, cols As List(Of GridColumn)) As Panel
            Dim card As New Panel() With {.Width = CardMinSize.Width, .AutoSize = True, .MinimumSize = CardMinSize, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, .Margin = New Padding(6), .Tag = h}
            Dim table As New TableLayoutPanel() With {.ColumnCount = 2, .AutoSize = True, .Dock = DockStyle.Top, .Padding = New Padding(4)}
            table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
            table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            For Each col In cols
                Dim v = GetRowCellValue(h, col)
                ' The card's fields are controls: custom drawing goes to a scratch bitmap, its display text to the field.
                Dim de As RowCellCustomDrawEventArgs
                Using scratch As New Bitmap(120, 20), g = Graphics.FromImage(scratch)
                    de = New RowCellCustomDrawEventArgs(New DevExpress.Utils.Drawing.GraphicsCache(g), g, New Rectangle(0, 0, 120, 20), New DevExpress.Utils.AppearanceObject(), h, col, v, DisplayTextOf(h, col, v))
                    RaiseEvent CustomDrawCardFieldValue(Me, de)
                End Using
                Dim se As New Events.LayoutViewFieldValueStyleEventArgs(h, col, New DevExpress.Utils.AppearanceObject())
                RaiseEvent CustomFieldValueStyle(Me, se)
                Dim valueControl = MakeValueControl(h, col, v, de.DisplayText, card.Width - 120)
                If se.Appearance.BackColor <> Color.Empty Then valueControl.BackColor = se.Appearance.BackColor
                If de.Appearance.ForeColor <> Color.Empty Then valueControl.ForeColor = de.Appearance.ForeColor
                Dim caption As New Label() With {.AutoSize = True, .Text = String.Format(FieldCaptionFormat, col.Caption), .Margin = New Padding(2, 4, 6, 2)}
                If Appearance.FieldCaption.FontSet Then caption.Font = Appearance.FieldCaption.Font
                table.Controls.Add(caption)
                table.Controls.Add(valueControl)
            Next
            card.Controls.Add(table)
            For Each c As Control In New Control() {card, table}.Concat(table.Controls.Cast(Of Control)())
                AddHandler c.MouseDown, Sub() FocusedRowHandle = h
            Next
            Return card
        End Function

        Private Function MakeValueControl(h As Integer, col As GridColumn, v As Object, text As String, width As Integer) As Control
            Dim item As Object = col.ColumnEdit
            Select Case If(item Is Nothing, "", item.GetType().Name.Replace("RepositoryItem", ""))
                Case "PictureEdit"
                    Dim img = TryCast(v, Image)
                    If img Is Nothing AndAlso TypeOf v Is Byte() Then img = Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                    If img Is Nothing Then Exit Select
                    Return New PictureBox() With {.Image = img, .SizeMode = PictureBoxSizeMode.Zoom, .Width = width, .Height = Math.Min(img.Height, 220)}
                Case "MemoEdit"
                    If Not col.IsEditable OrElse item.ReadOnly Then Exit Select
                    ' An editable memo field is typed into on the card; the value is posted when the box is left.
                    Dim tb As New TextBox() With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Width = width, .Height = 60, .Text = If(IsDBNull(v), "", Convert.ToString(v))}
                    ' The box posts only to its own row: once the view is bound anew, handle h is another row.
                    Dim row = GetDataRow(h)
                    Dim post As Action = Sub() If Not tb.IsDisposed AndAlso GetDataRow(h) Is row AndAlso tb.Text <> Convert.ToString(GetRowCellValue(h, col)) Then UserEdit(h, col, tb.Text)
                    _posts.Add(post)
                    AddHandler tb.Validated, Sub() post()
                    AddHandler tb.Disposed, Sub() _posts.Remove(post)
                    Return tb
                Case "CheckEdit"
                    Dim cb As New CheckBox() With {.AutoSize = True, .Checked = Not (v Is Nothing OrElse IsDBNull(v)) AndAlso IsNumeric(v) AndAlso CDbl(v) <> 0 OrElse Convert.ToString(v) = "True", .Enabled = col.IsEditable}
                    AddHandler cb.CheckedChanged, Sub() UserEdit(h, col, cb.Checked)
                    Return cb
                Case "HyperLinkEdit"
                    Dim ll As New LinkLabel() With {.AutoSize = True, .Text = text}
                    AddHandler ll.LinkClicked, Sub()
                                                   FocusedRowHandle = h
                                                   item.RaiseClick(New EditorValue(v), EventArgs.Empty)
                                               End Sub
                    Return ll
                Case "ButtonEdit"
                    Dim b As New Button() With {.AutoSize = True, .Text = text}
                    AddHandler b.Click, Sub()
                                            FocusedRowHandle = h
                                            RaiseButtonClick(item, v)
                                        End Sub
                    Return b
            End Select
            Return New Label() With {.AutoSize = True, .MaximumSize = New Size(Math.Max(80, width), 0), .Text = text, .Margin = New Padding(2, 4, 2, 2)}
        End Function

        Protected Overrides Sub SyncFocusUI()
            For Each c In _cards
                c.BackColor = If(CInt(c.Tag) = FocusedRowHandle, Color.AliceBlue, SystemColors.Window)
                If CInt(c.Tag) = FocusedRowHandle Then _panel.ScrollControlIntoView(c)
            Next
        End Sub

        Friend Overrides Sub RefreshRowUI(rowHandle As Integer)
            If rowHandle < 0 OrElse rowHandle >= _cards.Count Then Return
            Dim i = _panel.Controls.IndexOf(_cards(rowHandle))
            Dim card = MakeCard(rowHandle, VisibleColumnList)
            _panel.Controls.Add(card)
            _panel.Controls.SetChildIndex(card, i)
            _cards(rowHandle).Dispose()
            _cards(rowHandle) = card
            SyncFocusUI()
        End Sub
    End Class

End Namespace
