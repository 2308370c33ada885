Public Class FormVSAddEvaluation
    Private _db As DB
    Private _addType As AddType
    ''' <summary>
    ''' AddType changes the wording of the title, heading, label and messages and the table the
    ''' existence check looks in; both values run the same blank check.
    ''' </summary>
    Public Enum AddType
        VendorEvaluation = 0
        VendorReference = 1
    End Enum
    ''' <summary>
    ''' The db reference is kept for the duplicate check made when Add is clicked; the form reports
    ''' its outcome only through DialogResult.
    ''' </summary>
    Public Sub New(ByVal AddType As AddType, ByRef db As DB)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _addType = AddType
        _db = db
    End Sub

    ''' <summary>
    ''' Runs on Load, so the designer's placeholder texts such as "Instruction text" and "Add " are
    ''' replaced before the form is first shown.
    ''' </summary>
    Public Sub FormCopyData_load() Handles MyBase.Load

        If _addType = AddType.VendorEvaluation Then
            Me.Text = "Add Vendor Evaluation"
            devLabelHeading.Text = "Enter the vendor and staff member name to record the evaluation."
            lblStaffOrReference.Text = "Staff Name"
        Else
            Me.Text = "Add Vendor Reference"
            devLabelHeading.Text = "Enter the vendor and reference name to record the evaluation."
            lblStaffOrReference.Text = "Reference Name"
        End If

    End Sub

    Private Sub devButtonYes_Click(sender As System.Object, e As System.EventArgs) Handles devButtonAdd.Click
        ' Trim makes a field holding only spaces count as empty; if either field is blank, the
        ' dialog shows a message and stays open.
        If devTxtStaffOrReferenceName.Text.Trim = "" Or devtxtVendorName.Text.Trim = "" Then
            Dim sMsg As String = ""
            If _addType = AddType.VendorEvaluation Then
                sMsg = "Please enter a vendor and staff member name to record an evaluation."
            Else
                sMsg = "Please enter a vendor and reference name to record a reference check."
            End If
            Common.ShowMessage(Common.Tools.VendorSelection, sMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The check gets the untrimmed text, with the staff or reference name first and the vendor
        ' name second, in the evaluation or the reference scores.
        If If(_addType = AddType.VendorEvaluation, _db.VendorSelectionEvaluationScoreExists(devTxtStaffOrReferenceName.Text, devtxtVendorName.Text), _db.VendorSelectionReferenceScoreExists(devTxtStaffOrReferenceName.Text, devtxtVendorName.Text)) Then
            Dim sMsg As String = ""
            If _addType = AddType.VendorEvaluation Then
                sMsg = "An evaluation for this vendor and staff member already exists."
            Else
                sMsg = "An evaluation for this vendor and reference already exists."
            End If
            Common.ShowMessage(Common.Tools.VendorSelection, sMsg, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Yes is set only after both checks pass, so it always means both names were filled in and
        ' the pair was not found.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets No on this button's click, so Yes comes only from a successful Add.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles devButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()

    End Sub
End Class
