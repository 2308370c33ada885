Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.Office.Utils
Imports System

''' <summary>
''' Shows a read-only summary of the incentive programs the user chose earlier. On load, the step
''' sets its instruction text from a lookup and then builds the rich-text document: for each of five
''' program responses that equals "1", it appends that program's RTF block to the end of the
''' document. If none match, the instruction is swapped for a no-selection message and the label is
''' moved down. Tagged controls are configured last. Printing sends the finished document to a
''' shared print helper.
''' </summary>
Public Class ProviderIncentiveStepProgramDetails
    Inherits ToolStepControl
    Sub New(ByVal toolInstance As ToolControl)
        MyBase.New(toolInstance)
        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The order matters: the default instruction must be set before LoadData, because LoadData may
    ''' replace it. Tagged-control setup runs after the label text is final.
    ''' </summary>
    Private Sub Provider_Incentive_Text_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StepTitle = "Program Details"
        HidePageTitleInToolBanner = True

        LoadInstructions("provider_incentive_program_details_instruction")

        LoadData()

        AutoConfigureTaggedControls(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' Replaces the instruction label's text with the ProviderIncentive lookup value stored under
    ''' the given key. The label accepts HTML strings.
    ''' </summary>
    Private Sub LoadInstructions(ByVal key As String)
        lblInstruction.Text = ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, key)
    End Sub

    ''' <summary>
    ''' Checks the programs in a fixed order (Medicaid EHR, Medicare EHR, Medicare eRx, PQRS,
    ''' Primary Care). Each selected one is appended after the previous, so the document order never
    ''' depends on the order of selection.
    ''' </summary>
    Public Overrides Sub LoadData()

        ' Apply the default settings to the rich edit control.
        SetRichEditControlDefaultSettings(devRichEditControl, 1.0F)

        'Determine if programs are applicable
        Dim strResponse As String = ""
        ' Counts the appended blocks, so zero means no program was selected.
        Dim iNumberOfPrograms As Integer = 0

        Dim objInsertedText As DocumentRange
        ' Range.End is read again before each insert, because every insert moves the document's
        ' end.
        Dim objInsertionPosition As DocumentPosition = devRichEditControl.Document.Range.End

        strResponse = ToolInstance.DB.GetResponse(Tools.ProviderIncentive, "Program_Medicaid_EHR", 1)
        ' Only the exact string "1" counts as selected. For example, "0", an empty string or
        ' "true" all skip this block.
        If strResponse = "1" Then
            'Insert RTF
            objInsertionPosition = devRichEditControl.Document.Range.End
            devRichEditControl.Document.CaretPosition = objInsertionPosition
            objInsertedText = devRichEditControl.Document.InsertRtfText(objInsertionPosition, ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_program_details_Medicaid_EHR"))
            iNumberOfPrograms = iNumberOfPrograms + 1
        End If

        strResponse = ToolInstance.DB.GetResponse(Tools.ProviderIncentive, "Program_Medicare_EHR", 1)
        If strResponse = "1" Then
            'Insert RTF
            objInsertionPosition = devRichEditControl.Document.Range.End
            devRichEditControl.Document.CaretPosition = objInsertionPosition
            objInsertedText = devRichEditControl.Document.InsertRtfText(objInsertionPosition, ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_program_details_Medicare_EHR"))
            iNumberOfPrograms = iNumberOfPrograms + 1
        End If

        strResponse = ToolInstance.DB.GetResponse(Tools.ProviderIncentive, "Program_Medicare_ERX", 1)
        If strResponse = "1" Then
            'Insert RTF
            objInsertionPosition = devRichEditControl.Document.Range.End
            devRichEditControl.Document.CaretPosition = objInsertionPosition
            objInsertedText = devRichEditControl.Document.InsertRtfText(objInsertionPosition, ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_program_details_Medicare_ERX"))
            iNumberOfPrograms = iNumberOfPrograms + 1
        End If

        strResponse = ToolInstance.DB.GetResponse(Tools.ProviderIncentive, "Program_Medicare_PQRS", 1)
        If strResponse = "1" Then
            'Insert RTF
            objInsertionPosition = devRichEditControl.Document.Range.End
            devRichEditControl.Document.CaretPosition = objInsertionPosition
            objInsertedText = devRichEditControl.Document.InsertRtfText(objInsertionPosition, ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_program_details_Medicare_PQRS"))
            iNumberOfPrograms = iNumberOfPrograms + 1
        End If

        strResponse = ToolInstance.DB.GetResponse(Tools.ProviderIncentive, "Program_Primary_Care_Incentive", 1)
        If strResponse = "1" Then
            'Insert RTF
            objInsertionPosition = devRichEditControl.Document.Range.End
            devRichEditControl.Document.CaretPosition = objInsertionPosition
            objInsertedText = devRichEditControl.Document.InsertRtfText(objInsertionPosition, ToolInstance.DB.GetLookupValue(Tools.ProviderIncentive, "provider_incentive_program_details_Primary_Care_Incentive"))
            iNumberOfPrograms = iNumberOfPrograms + 1
        End If

        ' Example: if all five responses are "0", the count stays 0. The no-selection text then
        ' replaces the instruction, and the label moves from Top 61 to 111.
        If iNumberOfPrograms = 0 Then
            LoadInstructions("provider_incentive_program_details_no_selection_instruction")
            lblInstruction.Top = lblInstruction.Top + 50
        End If

        'Reset the insertion position in the document to the beginning of file.
        objInsertionPosition = devRichEditControl.Document.Range.Start
        ' Puts the caret back at the start so the view opens at the top instead of after the last
        ' inserted block.
        devRichEditControl.Document.CaretPosition = objInsertionPosition
    End Sub

    ''' <summary>
    ''' Prints the same rich-edit document that LoadData built.
    ''' </summary>
    Sub Print()
        PrintRichEditControl(devRichEditControl)
    End Sub

    Public Overrides Sub SaveData()
    End Sub


    ''' <summary>
    ''' Always passes, since the step shows only read-only text and takes no input.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean
        Return True
    End Function

End Class
