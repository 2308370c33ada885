Option Explicit On
Option Strict On

Imports RendaVia.Common
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms

Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class VendorSelectionStepEHRPlan4
    Inherits ToolStepControl

    ''' <summary>
    ''' The tool instance goes to the base constructor before InitializeComponent builds the
    ''' controls, so ToolInstance.DB is available to LoadData and SaveData once the step loads.
    ''' </summary>
    Public Sub New(ByRef toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The step title is set, then both memos are filled from stored responses, and only after that
    ''' are the tagged controls configured, with every option passed as False.
    ''' </summary>
    Private Sub PracticeProfileStepIntroduction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Configure Title
        StepTitle = "Your Budget"

        ' Load the data
        LoadData()

        ' Configurable selected list
        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Each memo is read under its own key from the VendorSelection responses, using the same
    ''' trailing 1 that SaveData passes.
    ''' </summary>
    Public Overrides Sub LoadData()

        ' Load data common to all steps
        devMemoImplementation.Text = ToolInstance.DB.GetResponse(Tools.VendorSelection, "practice_ehr_implementation", 1)
        devMemo5Yearcost.Text = ToolInstance.DB.GetResponse(Tools.VendorSelection, "practice_ehr_5yearcost", 1)

    End Sub

    ''' <summary>
    ''' EditValue is converted with CStr before saving. These keys must match LoadData's, or saved
    ''' text will not come back when the step reloads.
    ''' </summary>
    Public Overrides Sub SaveData()

        ' Save data common to all steps
        ToolInstance.DB.SaveResponse(Tools.VendorSelection, "practice_ehr_implementation", CStr(devMemoImplementation.EditValue), 1)
        ToolInstance.DB.SaveResponse(Tools.VendorSelection, "practice_ehr_5yearcost", CStr(devMemo5Yearcost.EditValue), 1)

    End Sub

    Public Overrides Function ValidateData() As Boolean

        ' Always reports success, so empty memos pass.
        Return True
    End Function

    Public Sub Print()


    End Sub

    ''' <summary>
    ''' Both cost labels share this handler. The sender's Name picks the help key, and the stored
    ''' RTF is converted to plain text for the tooltip body.
    ''' </summary>
    Private Sub DisplayToolTip(sender As Object, e As EventArgs) Handles lblAquisition.Click, lblMaintenance.Click

        Dim ttcontent As New ToolTipControllerShowEventArgs
        Dim strTitle, strText, strFooter As String

        ' Initialize strings
        strTitle = ""
        strText = ""
        strFooter = ""

        ' Load data according to selected component
        Select Case CType(sender, Control).Name

            Case "lblAquisition"

                strTitle = "Initial Implementation"
                strText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_implementation"))

            Case "lblMaintenance"

                strTitle = "5-year cost"
                strText = ConvertRTFToText(ToolInstance.DB.GetLookupValue(Tools.Help, "practice_ehr_5yearcost"))

        End Select

        ' A missing help entry, or a sender matching neither case, leads here. In the second case
        ' the title also stays empty.
        If strText = "" Then
            strText = "No help found for this topic."
            strFooter = ""
        End If

        ' Configure and display Super tooltips
        ConfigureSuperToolTip(ToolTipController1, ttcontent, strTitle, strText, strFooter, Nothing)
        ToolTipController1.ShowHint(ttcontent)


    End Sub


End Class
