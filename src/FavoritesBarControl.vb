Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


''' <summary>
''' A user control that stacks three same-sized panels (favorites list, favorites help, search) in
''' one spot and keeps exactly one visible; InitControl must run after Load, because Load hides all
''' three panels and would hide the one InitControl chose.
''' </summary>
Public Class FavoritesBarControl

    ''' <summary>
    ''' Argument passed if the user clicks a favorite or search link
    ''' </summary>
    ''' <remarks></remarks>
    Public Class FavoriteLinkClickedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Filled from the first comma-separated part of a list item's LinkInfo, e.g. "3,7" gives
        ''' ToolID 3.
        ''' </summary>
        Public ToolID As Integer = 0
        ''' <summary>
        ''' Filled from the second part of LinkInfo, so "3,7" gives StepID 7.
        ''' </summary>
        Public StepID As Integer = 0
    End Class
    ''' <summary>
    ''' Event raised if the user clicks a favorite or search link
    ''' </summary>
    ''' <remarks></remarks>
    Public Event FavoriteOrSearchLinkClicked(sender As Object, e As FavoriteLinkClickedEventArgs)

    ''' <summary>
    ''' Event for when the cursor moves into the Favorites bar
    ''' </summary>
    ''' <remarks></remarks>
    Public Event CursorMovedInsideFavoritesBar()

    ''' <summary>
    ''' Event for when the cursor moves outside the Favorites bar
    ''' </summary>
    ''' <remarks></remarks>
    Public Event CursorMovedOutsideFavoritesBar()

    ''' <summary>
    ''' Both list boxes hold these items; the list draws ToString, while ValueText stays hidden
    ''' until the item is picked.
    ''' </summary>
    Private Class FavoritesSearchListBoxItem
        Public DisplayText As String
        Public ValueText As String
        Public Overrides Function ToString() As String
            ' Returns the HTML-marked text so the list boxes, which have AllowHtmlDraw on, render
            ' the page title bold above the tool title.
            Return DisplayText
        End Function
    End Class

    ''' <summary>
    ''' While True, the shared SelectedIndexChanged handler ignores selection changes, so clearing
    ''' and refilling a list does not raise a link click.
    ''' </summary>
    Private SupressEventFiring As Boolean = False

    ''' <summary>
    ''' Kept from InitControl and used by every later lookup, delete and search, so InitControl has
    ''' to be called before any of those.
    ''' </summary>
    Private _db As DB
    ''' <summary>
    ''' Cached favorites; re-read after a delete so row-count checks reflect the empty table.
    ''' </summary>
    Private _favoritesDataTable As DataTable
    Private _searchDataTable As DataTable

    ''' <summary>
    ''' Initialize the control
    ''' </summary>
    ''' <param name="DB"></param>
    ''' <param name="ShowSearchPanel"></param>
    ''' <remarks></remarks>
    Public Sub InitControl(DB As DB, ShowSearchPanel As Boolean)

        ' Stored first because ShowFavoritesInstruction reads help text from it.
        _db = DB

        ' When the search panel is requested, favorites are not loaded here, so
        ' _favoritesDataTable stays as it was.
        If ShowSearchPanel = True Then
            'show the search panel
            ShowSearch()
        Else
            'check for favorites
            _favoritesDataTable = _db.GetFavorites
            ' Zero rows means no favorites, so the help text is shown instead of an empty list.
            If _favoritesDataTable.Rows.Count > 0 Then
                'favorites have been selected so show them
                ShowFavorites()
            Else
                'last resort - show the favorites instruction
                ShowFavoritesInstruction()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Form load
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FavoritesBarControl_Load() Handles MyBase.Load

        'NOTE: This code hides the panels with favorites and search to prevent weird painting issues in the main window

        Dim BackColor As Color = Color.FromArgb(0, 30, 75)
        ' All three panels get this same location and width, so whichever is visible sits in the
        ' same spot.
        Dim pntFavLocation As Point = New System.Drawing.Point(21, 42)
        Dim pntFavWidth As Integer = 250

        ' Narrows the control to one panel column (21 + 250 plus margin) instead of the designer's
        ' wider layout with panels side by side.
        Me.Width = 285
        ' All panels start hidden; one of the Show methods makes the right one visible.
        devPanelFavorites.Visible = False
        devPanelFavoritesInstruction.Visible = False
        devPanelSearch.Visible = False

        devPanelFavorites.Location = pntFavLocation
        devPanelFavorites.Width = pntFavWidth
        devPanelFavoritesInstruction.Location = pntFavLocation
        devPanelFavoritesInstruction.Width = pntFavWidth
        devPanelSearch.Location = pntFavLocation
        devPanelSearch.Width = pntFavWidth

        devPanelFavoritesInteriorTop.BackColor = BackColor
        devPanelFavoritesInteriorMiddle.BackColor = BackColor
        devPanelFavoritesInteriorBottom.BackColor = BackColor
        devPanel.BackColor = BackColor

        devListBoxFavorites.BackColor = BackColor
        devListSearchResults.BackColor = BackColor
        devRichEditInstructions.Views.DraftView.BackColor = BackColor

    End Sub

    ''' <summary>
    ''' Display panel that shows favorites
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowFavorites()

        devPanelFavoritesInstruction.Visible = False
        devPanelSearch.Visible = False
        devPanelFavorites.Visible = True

        ' Set before Items.Clear, which can change the selection and would otherwise fire a link
        ' click.
        SupressEventFiring = True

        devListBoxFavorites.Items.Clear()

        For Each Row In _favoritesDataTable.Rows
            Dim Item As New FavoritesSearchListBoxItem
            ' Each row must supply PageTitle, ToolTitle and LinkInfo columns.
            Item.DisplayText = "<b>" & Row("PageTitle") & "</b><br>" & Row("ToolTitle")
            Item.ValueText = Row("LinkInfo") 'put the LinkInfo in the hidden value field of the listbox.  The LinkInfo contains the ToolID and StepID.
            devListBoxFavorites.Items.Add(Item)
        Next
        ' Leaves nothing selected, so the first click on any item counts as a selection change and
        ' raises the event.
        devListBoxFavorites.SelectedIndex = -1
        SupressEventFiring = False


    End Sub


    ''' <summary>
    ''' Display textbox with instructions on favorites
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowFavoritesInstruction()
        devPanelFavorites.Visible = False
        devPanelSearch.Visible = False
        devPanelFavoritesInstruction.Visible = True
        ' The help text is stored as RTF under a lookup key and loaded on every call.
        devRichEditInstructions.RtfText = _db.GetLookupValue(Tools.Help, "favorites_bar_instruction")
    End Sub


    ''' <summary>
    ''' Display panel that shows search stuff
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowSearch()
        devPanelFavorites.Visible = False
        devPanelFavoritesInstruction.Visible = False
        devPanelSearch.Visible = True
        ' Clearing the text fires EditValueChanged, whose empty-text branch empties the results
        ' list.
        devButtonEditSearch.Text = ""
        devListSearchResults.Items.Clear()
        devButtonEditSearch.Focus()
    End Sub


    ''' <summary>
    ''' Favorite selected by user
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub devListBoxFavorites_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles devListBoxFavorites.SelectedIndexChanged, devListSearchResults.SelectedIndexChanged

        ' Skipped during list refills so only real user picks raise the event.
        If SupressEventFiring = False Then

            ' One handler serves both the favorites and search lists, so the list is taken from
            ' sender.
            Dim LB As ListBoxControl = CType(sender, ListBoxControl)
            Dim SelectedItem As FavoritesSearchListBoxItem = CType(LB.SelectedItem, FavoritesSearchListBoxItem)

            'Get the link information of the item selected
            Dim LinkInfo() As String = Split(SelectedItem.ValueText, ",")
            Dim e2 As New FavoriteLinkClickedEventArgs
            e2.ToolID = LinkInfo(0)
            ' The string parts are converted to Integer implicitly when assigned.
            e2.StepID = LinkInfo(1)

            'raise this back to the client
            RaiseEvent FavoriteOrSearchLinkClicked(Me, e2)

            'Hide the favorites bar since the selection is being made
            Me.Hide()

        End If

    End Sub

    ''' <summary>
    ''' Cursor moves out of control - raise an event if all three panels are not visible so the client application
    ''' can hide the favorites bar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel1_MouseLeave(sender As Object, e As System.EventArgs) Handles MyBase.MouseLeave, devPanel.MouseLeave, devListBoxFavorites.MouseLeave, devRichEditInstructions.MouseLeave

        'Check mouse over the control relative to the form (rather than the individual sub controls)
        'Note, ClientRectangle seems to give the right coordinates, but the Location property returned coordinates relative to the parent form
        Dim bounds As System.Drawing.Rectangle = devPanel.ClientRectangle()
        ' MouseLeave also fires when the cursor moves from a child onto devPanel itself; e.g.
        ' going from the list box onto the panel's edge leaves the cursor inside these bounds, so
        ' nothing is raised.
        If bounds.Contains(devPanel.PointToClient(Cursor.Position)) = True Then
            Exit Sub
        Else
            ' Raised only when the cursor is truly outside devPanel's client area.
            RaiseEvent CursorMovedOutsideFavoritesBar()
        End If

    End Sub

    ''' <summary>
    ''' Cursor moves inside control - raise an event so the client application can show the favorites bar
    ''' if necessary
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Panel1_MouseEnter(sender As Object, e As System.EventArgs) Handles devPanel.MouseEnter
        RaiseEvent CursorMovedInsideFavoritesBar()
    End Sub


    ''' <summary>
    '''  Prompt the user whether to delete favorites.  Show instruction bar if yes.
    '''  </summary>
    Private Sub devLinkClearFavorites_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles devLinkClearFavorites.OpenLink

        ' Button2 makes No the default answer, so pressing Enter keeps the favorites.
        If ShowMessage(Common.Tools.SharedNotToolSpecific, "Delete all favorites?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            _db.DeleteFavorites()
            ' Re-reads the table so the cached copy matches the store after the delete.
            _favoritesDataTable = _db.GetFavorites
            ' Empties the hidden favorites list so it holds no stale links.
            SupressEventFiring = True
            devListBoxFavorites.Items.Clear()
            SupressEventFiring = False
            ShowFavoritesInstruction()
        End If

    End Sub

    ''' <summary>
    ''' Show the favorites list or favorites instruction
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub devLinkFavorites_OpenLink(sender As Object, e As OpenLinkEventArgs)

        _favoritesDataTable = _db.GetFavorites
        If _favoritesDataTable.Rows.Count > 0 Then
            ShowFavorites()
        Else
            ShowFavoritesInstruction()
        End If

    End Sub

    ''' <summary>
    ''' Show search
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub devLinkSearch_OpenLink(sender As Object, e As OpenLinkEventArgs)

        ShowSearch()

    End Sub


    ''' <summary>
    ''' Clear the search text box, or search for all pages
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub devButtonEditSearch_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles devButtonEditSearch.ButtonClick
        ' Button 0 is the Delete button and button 1 the right arrow, in the order the designer
        ' added them.
        If e.Button.Index = 0 Then
            devButtonEditSearch.Text = ""
        Else
            ' Setting the text fires EditValueChanged, which sends "*" to the page search as the
            ' criterion.
            devButtonEditSearch.Text = "*"
        End If
    End Sub

    ''' <summary>
    ''' Edit value changed on the button edit box
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub devButtonEditSearch_EditValueChanged(sender As Object, e As System.EventArgs) Handles devButtonEditSearch.EditValueChanged

        ' Blocks link clicks while the results list is cleared and refilled; it is reset at the
        ' end on both branches.
        SupressEventFiring = True

        ' Every text change, including each keystroke, runs a new database search.
        If Not devButtonEditSearch.Text = "" Then
            'Input exists in the search box

            'Clear out exiting results
            devListSearchResults.Items.Clear()

            'Perform a search to find matches
            _searchDataTable = _db.GetToolPagesMatchingSearchCriteria(devButtonEditSearch.Text)

            'load the search results
            For Each Row In _searchDataTable.Rows

                Dim Item As New FavoritesSearchListBoxItem
                Item.DisplayText = "<b>" & Row("PageTitle") & "</b><br>" & Row("ToolTitle")
                Item.ValueText = Row("LinkInfo") 'put the LinkInfo in the hidden value field of the listbox.  The LinkInfo contains the ToolID and StepID.
                devListSearchResults.Items.Add(Item)

            Next
            ' Leaves no item selected, so the user's first click counts as a selection change and
            ' raises the event.
            devListSearchResults.SelectedIndex = -1

        Else
            'No input exists in the search criteria, so clear everything out.
            devListSearchResults.Items.Clear()

            ' An empty box, e.g. after the Delete button, leaves the results list empty.
            devListSearchResults.SelectedIndex = -1
        End If

        SupressEventFiring = False

    End Sub

End Class
