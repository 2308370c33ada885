Imports DevExpress.XtraEditors.Controls

Public Class FormContentEditor
    ''' <summary>
    ''' Supplied by the constructor and used for every read and write, so it must be set before Load
    ''' runs.
    ''' </summary>
    Dim _db As DB

    Public Sub New(ByVal db As DB)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _db = db

    End Sub

    Private Sub Form_LookupTextEditor_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadDropdown()
    End Sub

    ''' <summary>
    ''' EditValueChanging runs before the selection changes, so cmbLookup.EditValue still holds the
    ''' old ID and the editor still holds that entry's text when it is saved.
    ''' </summary>
    Private Sub cmbLookup_EditValueChanging(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles cmbLookup.EditValueChanging
        '' ask to save if changes have been made
        If DevEditorControl.RichEditControl.Modified Then
            If MessageBox.Show("Save text changes?", "EHR Tools", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                SaveText(cmbLookup.EditValue)
            End If
        End If
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles devButtonSave.Click
        '' save current lookup item text to db
        SaveText(cmbLookup.EditValue)
    End Sub

    Private Sub LoadDropdown()
        '' fill dropdown with the available tools
        With cmbTool
            ' Filling the tool list here drives everything else, because choosing a tool loads its
            ' entries and choosing an entry loads its text.
            .Properties.DataSource = _db.GetTools
            .Properties.DisplayMember = "ToolName"
            .Properties.ValueMember = "ToolID"
        End With
        cmbTool.EditValue = Nothing
    End Sub

    Private Sub cmbTool_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbTool.EditValueChanged
        ' LoadText and SaveText read the returned rows by position, so columns must stay in the
        ' order id, key, value type.
        Dim table As DataTable = _db.GetLookupVariablesForTool(cmbTool.EditValue)

        '' ask to save if changes have been made, while the current entry's row is still loaded
        If DevEditorControl.RichEditControl.Modified Then
            If MessageBox.Show("Save text changes?", "EHR Tools", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                SaveText(cmbLookup.EditValue)
            End If
            DevEditorControl.RichEditControl.Modified = False
        End If
        
        With cmbLookup
            .Properties.DataSource = table
            .Properties.ValueMember = table.Columns(0).ColumnName '' lookup id column
            .Properties.DisplayMember = table.Columns(1).ColumnName '' lookup key column
        End With

        '' if there are no lookup items then clear editor
        If table.Rows.Count = 0 Then
            ' Setting the value to Nothing passes 0 to LoadText, which then loads nothing, so the
            ' editor is cleared explicitly on the next line.
            cmbLookup.EditValue = Nothing
            DevEditorControl.RichEditControl.ResetText()
            cmbLookup.Enabled = False
            devButtonSave.Enabled = False
        Else
            cmbLookup.Enabled = True
            ' Selecting the first row raises cmbLookup_EditValueChanged, which loads that entry's
            ' text into the editor.
            cmbLookup.ItemIndex = 0
            devButtonSave.Enabled = True
        End If

    End Sub

    Private Sub cmbLookup_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbLookup.EditValueChanged
        '' load text from db based on selected lookup item
        LoadText(cmbLookup.EditValue)

        '' set focus to editor
        If Not cmbLookup.EditValue Is Nothing Then
            ' The editor is enabled only while an entry is selected, so there is always a target
            ' ID for saving.
            DevEditorControl.RichEditControl.Enabled = True
            DevEditorControl.RichEditControl.Focus()
        Else
            DevEditorControl.RichEditControl.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A Nothing EditValue arrives here as 0.
    ''' </summary>
    Private Sub LoadText(lookupID As Integer)

        ' Comparing an Integer with Nothing compares it with 0, so for example an ID of 0 loads no
        ' text.
        If Not IsNothing(lookupID) And lookupID <> Nothing Then

            '' get current row from source using lookupID
            Dim rowView As DataRowView = cmbLookup.Properties.GetDataSourceRowByKeyValue(lookupID)

            '' get lookup key and type
            ' Column 2 picks the format, and ToUpper makes "rtf" and "RTF" match alike.
            Dim lookupValueType As String = rowView.Item(2).ToString
            Dim lookupValue As String = _db.GetLookupValue(lookupID)

            '' add RTF text to editor
            If lookupValueType.ToUpper = "RTF" Then
                ' RtfText parses the stored value as formatted text, while Text shows it exactly
                ' as stored.
                DevEditorControl.RichEditControl.RtfText = lookupValue
            Else
                DevEditorControl.RichEditControl.Text = lookupValue
            End If

        End If

    End Sub

    ''' <summary>
    ''' The ID must belong to a row in cmbLookup's current data source, since the value type is read
    ''' from that row.
    ''' </summary>
    Private Sub SaveText(lookupID As Integer)

        '' save lookupID text to db
        If Not IsNothing(lookupID) And lookupID <> Nothing Then

            '' get current row from source using lookupID
            Dim rowView As DataRowView = cmbLookup.Properties.GetDataSourceRowByKeyValue(lookupID)

            '' get lookup key and type
            Dim lookupValueType As String = rowView.Item(2).ToString

            '' update db
            If lookupValueType.ToUpper = "RTF" Then
                ' Saving in the same format that LoadText used keeps each entry's stored type
                ' unchanged.
                _db.UpdateLookupValue(lookupID, DevEditorControl.RichEditControl.RtfText)
            Else
                _db.UpdateLookupValue(lookupID, DevEditorControl.RichEditControl.Text)
            End If

            ' Clearing Modified stops the switch prompt from appearing again until the user edits
            ' the text.
            DevEditorControl.RichEditControl.Modified = False
            Me.AlertControl.Show(Me, "EHR Tools", "Text saved.")

        End If
    End Sub


End Class
