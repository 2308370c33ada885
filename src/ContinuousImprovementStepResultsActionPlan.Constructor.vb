Imports DevExpress
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Repository

Partial Public Class ContinuousImprovementStepResultsActionPlan
    Inherits ToolStepControl

#Region " Variables "

    ''' <summary>
    ''' OleDb adapter created along with the page, so code in the class can set its commands without
    ''' first checking the field for Nothing. Its parameterless constructor leaves the select,
    ''' insert, update and delete commands empty until they are assigned.
    ''' </summary>
    Private _dataAdapter As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' DataSet that starts with no tables, so anything bound to it shows no rows until a table is
    ''' added or filled.
    ''' </summary>
    Private _dataSet As System.Data.DataSet = New System.Data.DataSet
    ''' <summary>
    ''' Tracking period starts at the None member, so the field holds a defined value before any
    ''' period is chosen; the underscore continues the declaration onto the next line.
    ''' </summary>
    Private _trackingPeriod As ContinuousImprovementCommon.TrackingPeriods = _
        ContinuousImprovementCommon.TrackingPeriods.None

#End Region

#Region " ToolPage Overrides "

    ''' <summary>
    ''' Builds the page in a fixed order: base constructor, then the help title, then the designer
    ''' controls. Every WithEvents field above is usable only after this constructor finishes.
    ''' </summary>
    Public Sub New(ByVal toolInstance As ToolControl)
        ' Visual Basic requires the base constructor call to come first. The instance field
        ' initializers above, which create the adapter and DataSet and set the tracking period,
        ' run right after this call and before the help title is set.
        MyBase.New(toolInstance)
        ' Set the page title
        pageHelpTitle = "Action Plan Entry"

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

End Class
