Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContinuousImprovementStepResultsSummary
    Inherits ToolStepControl

    'This control overrides the Dispose method to ensure component disposal.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called from code, not during finalization.
        ' components is Nothing until something assigns it, so the check keeps Dispose from
        ' throwing a NullReferenceException when there is no container.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes every component that was added to it. Those parts
            ' are released together with this control instead of waiting for the garbage
            ' collector.
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the base classes always get to
        ' run their own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RepositoryItemLookUpEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemLookUpEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit13 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' RepositoryItemMemoEditQuestion is a multi-line text editor template. It lets long cell text
    ''' wrap instead of being cut off at the column edge.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, every Interval milliseconds, and only
    ''' while Enabled is True. Its handler can therefore touch these controls directly, and a slow
    ''' handler delays the next Tick rather than overlapping it.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents devTabPageStatisfaction As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit's EditValue is the ValueMember of the chosen row, not the text it displays.
    ''' EditValue can be Nothing until a row is picked.
    ''' </summary>
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' In this group the gauge itself is CircularGauge1. devGaugeStatisfaction is only its arc
    ''' scale background layer, so the satisfaction needle is positioned through an arc scale, never
    ''' through devGaugeStatisfaction.
    ''' </summary>
    Friend WithEvents devGaugeControlStatisfaction As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents CircularGauge1 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Friend WithEvents LblInstruction1 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' An OleDbDataAdapter's Fill loads query rows into a DataSet table, opening and closing the
    ''' connection itself if the connection was closed. Both fields are Nothing until assigned.
    ''' </summary>
    Private _dataAdapter As OleDbDataAdapter

    Private _db As DB
    ''' <summary>
    ''' _satisfactionValue, _clinicalValue and _operationalValue start at 0. A label or gauge fed
    ''' from one of them before it is assigned reads 0 rather than failing.
    ''' </summary>
    Private _satisfactionValue As Integer
    ''' <summary>
    ''' _fiscalYear is Nothing until assigned. Reading a member through it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private _fiscalYear As FiscalYear
    Private _clinicalValue As Integer
    Private _operationalValue As Integer
    ''' <summary>
    ''' RaiseEvent on Link_Click does nothing when no handler is attached, so raising it needs no
    ''' null check. Handlers must match the Link_ClickEventHandler delegate signature.
    ''' </summary>
    Public Event Link_Click As Link_ClickEventHandler

#Region "Help Values"

#End Region

End Class
