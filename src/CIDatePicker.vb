Public Class CIDatePicker
    Inherits System.Windows.Forms.UserControl

    Private _db As DB = Nothing
    Private _selectedFiscalYear As FiscalYear = Nothing
    Private _trackingPeriod As ContinuousImprovementCommon.TrackingPeriods = ContinuousImprovementCommon.TrackingPeriods.None
    Private _validateDateChangeDelagate As ValidateDateChange

    Public Event DateSelected As DateSelectedEventHandler
    Public Delegate Sub DateSelectedEventHandler(ByVal sender As Object, ByVal e As CIDatePickerEventArgs)
    Public Delegate Function ValidateDateChange(ByVal Year As Integer) As Boolean

    ''' <summary>
    ''' Returns the year lookup's raw EditValue, which is a ValueMember ("Value") of the rows Init
    ''' loads.
    ''' </summary>
    Public ReadOnly Property Year As Object
        Get
            Return devLookUpEditYear.EditValue
        End Get
    End Property


    ''' <summary>
    ''' Values are 1 to 4 from the designer's Q1 to Q4 items. They only mean something when the
    ''' tracking period is Quarter.
    ''' </summary>
    Public ReadOnly Property Quarter As Object
        Get
            Return devRadioGroupQuarters.EditValue
        End Get
    End Property

    ''' <summary>
    ''' Values are 1 to 12 from the designer's Jan to Dec items.
    ''' </summary>
    Public ReadOnly Property Month As Object
        Get
            Return devRadioGroupMonths.EditValue
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Must run before the popup is used, because the handlers and SetDateDisplayText dereference
    ''' the fields set here.
    ''' </summary>
    Public Sub Init(ByRef DB As DB, ByVal FiscalYear As FiscalYear, ByVal TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods, ByRef ValidateDateChangeDelegate As ValidateDateChange)
        _db = DB
        _selectedFiscalYear = FiscalYear
        _trackingPeriod = TrackingPeriod
        _validateDateChangeDelagate = ValidateDateChangeDelegate

        devPopupContainerEditDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        devPopupContainerEditDate.Properties.Appearance.BorderColor = Common.FieldBorderColor
        devPopupContainerEditDate.BackColor = Common.FieldBackgroundColor

        ' The data source is bound before EditValue is set, so the start year can match a loaded
        ' row.
        devLookUpEditYear.Properties.DataSource = _db.GetYearValues(_selectedFiscalYear)
        ' This can raise EditValueChanged, which calls SetFiscalYear. That is why
        ' _selectedFiscalYear is assigned above.
        devLookUpEditYear.EditValue = _selectedFiscalYear.StartYear

        Select Case _trackingPeriod
            Case ContinuousImprovementCommon.TrackingPeriods.Month
                devLabelRadio.Text = "Month"
                devLabelRadio.Visible = True
                devRadioGroupMonths.Visible = True
                devRadioGroupQuarters.Visible = False
                ' The month defaults to today's calendar month, while the quarter below comes from
                ' the fiscal year.
                devRadioGroupMonths.EditValue = Today.Month
                SetDateDisplayText()
            Case ContinuousImprovementCommon.TrackingPeriods.Quarter
                devLabelRadio.Text = "Quarter"
                devLabelRadio.Visible = True
                devRadioGroupMonths.Visible = False
                devRadioGroupQuarters.Visible = True
                devRadioGroupQuarters.EditValue = _selectedFiscalYear.CurrentQuarter
                SetDateDisplayText()
            ' For Year, the label and both radio groups stay as the designer left them, and no
            ' display text is set.
            Case ContinuousImprovementCommon.TrackingPeriods.Year

        End Select

    End Sub

    ''' <summary>
    ''' Replacing the DB after Init does not reload the year list.
    ''' </summary>
    Public WriteOnly Property DB As DB
        Set(ByVal value As DB)
            _db = value
        End Set
    End Property

    Private Sub devLookUpEditYear_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles devLookUpEditYear.EditValueChanged
        ' CInt of Nothing gives 0.
        _selectedFiscalYear.SetFiscalYear(CInt(devLookUpEditYear.EditValue))
    End Sub

    Private Sub devButtonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonSelect.Click
        Dim DateArgs As New CIDatePickerEventArgs
        ' The text is refreshed before the event, so handlers see the new display.
        SetDateDisplayText()

        DateArgs.TrackingPeriod = _trackingPeriod
        ' Both values are sent whatever the tracking period is. An unset group gives 0; for
        ' example, Quarter tracking with Q3 picked and no month set gives Quarter=3, Month=0.
        DateArgs.Month = CInt(devRadioGroupMonths.EditValue)
        DateArgs.Quarter = CInt(devRadioGroupQuarters.EditValue)

        RaiseEvent DateSelected(Me, DateArgs)

        devPopupContainerEditDate.ClosePopup()

    End Sub

    Private Sub devButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles devButtonCancel.Click
        ' The popup closes without updating the text or raising DateSelected. A year change
        ' already applied to _selectedFiscalYear is kept.
        devPopupContainerEditDate.ClosePopup()
    End Sub

    Private Sub SetDateDisplayText()
        If _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Month Then
            ' For example, month 3 and year 2015 give "March 2015".
            devPopupContainerEditDate.Text = (MonthName(CInt(devRadioGroupMonths.EditValue), False) & " " & devLookUpEditYear.EditValue.ToString)
        ElseIf _trackingPeriod = ContinuousImprovementCommon.TrackingPeriods.Quarter Then
            devPopupContainerEditDate.Text = _selectedFiscalYear.QuarterDateRangeAsListboxItemDescription(CInt(devRadioGroupQuarters.EditValue))
        End If
    End Sub

    Public Class CIDatePickerEventArgs
        Inherits System.EventArgs

        ''' <summary>
        ''' Month and Quarter stay 0 unless filled, as the Select handler does.
        ''' </summary>
        Public TrackingPeriod As ContinuousImprovementCommon.TrackingPeriods
        Public Quarter As Integer = 0
        Public Month As Integer = 0

    End Class

End Class
