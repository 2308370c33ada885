Imports EHRToolkitLibrary
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGauges.Core
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges
Imports ContinuousImprovementCommon
Imports DevExpress.XtraCharts

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContinuousImprovementStepResultsActionPlan
    Inherits ToolStepControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A disposing call releases the designer's component container. A finalizer-driven call
        ' (disposing False) skips it, because managed objects may already have been finalized
        ' then. The Nothing check covers a control whose designer never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base disposal runs last and on both paths, so ToolStepControl cleans up after this
        ' class's own components whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any Handles clause in this partial class bind to the year picker's events,
    ''' such as a change of selected value.
    ''' </summary>
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Repository items are editor templates that the grid shares across all cells of the columns
    ''' that use them. They are not separate controls per card, so a setting changed on one affects
    ''' every card.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoEditMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemCheckEditDataEntry As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemButtonEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    ''' <summary>
    ''' The grid control hosts the view that draws the records. Its data source decides which rows
    ''' become cards.
    ''' </summary>
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LayoutView shows each data row as a card rather than a table row. The LayoutViewColumn
    ''' fields define the bound columns, and each layoutViewField_ item places one column inside the
    ''' card template.
    ''' </summary>
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents GridColumnGoalSettingActionPlanID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasureType As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasureSubtype As DevExpress.XtraGrid.Columns.LayoutViewColumn
    ''' <summary>
    ''' ID and sort-value columns sit beside the Type and Subtype text columns, so the rows carry
    ''' both a key and an ordering value for each.
    ''' </summary>
    Friend WithEvents GridColumnMeasureTypeID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasureTypeSortValue As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasureSubtypeID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasureSubtypeSortValue As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnMeasure As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnDataEntryType As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnIsSelected As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnGoalGauge As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents GridColumnAverage As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumnTypeSubtype As DevExpress.XtraGrid.Columns.LayoutViewColumn
    ''' <summary>
    ''' A picture-edit item shows an image value held in a cell, so a gauge reaches a card as an
    ''' image rather than as a live gauge control.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEditGauge As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents LayoutViewColumnPracticeAverage As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumnStepsForImprovement As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents RepositoryItemMemoEditStepsForImprovement As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents LayoutViewColumnChartImage As DevExpress.XtraGrid.Columns.LayoutViewColumn
    ''' <summary>
    ''' The chart image column uses its own picture-edit item, separate from the gauge one, so the
    ''' two image columns can be configured independently.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEditChartImage As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents LayoutViewColumnGoal As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents RepositoryItemMemoEditTypeSubtype As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each LayoutViewField is the card-template item for one column. Several keep numbered names
    ''' such as layoutViewField_LayoutViewColumn1_4, which do not say which column they place.
    ''' </summary>
    Friend WithEvents layoutViewField_GridColumnGoalSettingActionPlanID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureType As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureSubtype As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureTypeID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureTypeSortValue As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureSubtypeID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasureSubtypeSortValue As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnMeasure As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnDataEntryType As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnIsSelected As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnGoal As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1_4 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_GridColumnAverage As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1_2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn1_3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    ''' <summary>
    ''' The template card arranges the fields. The EmptySpaceItem and SimpleSeparator items that
    ''' follow are layout fillers with no data binding.
    ''' </summary>
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents item1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents item3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents item2 As DevExpress.XtraLayout.SimpleSeparator
    ''' <summary>
    ''' The MU1 and MU2 threshold-type columns each have their own field in the card template.
    ''' </summary>
    Friend WithEvents LayoutViewColumnMU1ThresholdType As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumnMU2ThresholdType As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_5 As DevExpress.XtraGrid.Views.Layout.LayoutViewField

    ''' <summary>
    ''' These are compile-time constants, so every use of them shares one size, and changing either
    ''' one changes all of those uses together.
    ''' </summary>
    Const gaugeWidth As Integer = 145
    Const gaugeHeight As Integer = 80


    Private pageHelpTitle As String


    ''' <summary>
    ''' The fiscal year chosen for display. It keeps its field default until it is assigned.
    ''' </summary>
    Private _selectedfiscalYear As FiscalYear
    ''' <summary>
    ''' A single GaugeControl and CircularGauge are held by the class rather than one per card, so
    ''' any state set on them carries over to their next use.
    ''' </summary>
    Private _gaugeControl As GaugeControl
    Private circularGauge As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge


    ''' <summary>
    ''' One ChartControl is kept for the class, like the gauge, so settings left on it persist
    ''' between uses.
    ''' </summary>
    Private _chartControl As ChartControl
End Class
