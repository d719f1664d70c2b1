' Windows form for entering a timesheet record. On load it fills the resource and customer combo
' boxes. On Save it hands the raw text of every input to a TimeSheetSample3 validator and shows
' either a success message or that validator's Messages.
Imports TimeSheetComponentsVB.TimeSheetSample3
Public Class frmTimeSheetSample3

    ''' <summary>
    ''' Validation and the later Messages read go through this single instance.
    ''' </summary>
    Private ts As New TimeSheetComponentsVB.TimeSheetSample3

    Private Sub frmTimeSheetSample3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResourcesLoad()
        CustomersLoad()
    End Sub

    Private Sub ResourcesLoad()

        ' Bound items appear by their Name property.
        cboResource.DisplayMember = "Name"
        cboResource.DataSource = _
            Utilities.GetResources()

    End Sub
    Private Sub CustomersLoad()
        cboCustomer.DisplayMember = "Name"
        cboCustomer.DataSource = _
            Utilities.GetCustomers()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If ValidateData() Then
            MessageBox.Show("Data is Valid")
            ' You would add code here to save the entry
        Else
            ' Reads the messages from the same instance that just returned False.
            MessageBox.Show(ts.Messages)
        End If

    End Sub
    Private Function ValidateData() As Boolean

        ' Only Text values are passed, so the date and hours arrive as strings and the validator
        ' does any parsing.
        Return ts.ValidateData(cboResource.Text, dtpEntryDate.Text, _
            cboCustomer.Text, txtHours.Text, txtDescription.Text)

    End Function

End Class
