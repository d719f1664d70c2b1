' Fills the resource and customer lists on load, and on Save copies the form's fields into one
' TimeSheetSample2 object kept for the form's life, showing its Messages text when its validation
' fails.
Imports TimeSheetComponentsVB
Public Class frmTimeSheetSample2
    Dim ts As New TimeSheetSample2
    Private Sub frmTimeSheetSample2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ResourcesLoad()
        CustomersLoad()
    End Sub
    Private Sub ResourcesLoad()
        With cboResource
            .DisplayMember = "Name"
            .DataSource = Utilities.GetResources()
        End With
    End Sub
    Private Sub CustomersLoad()
        With cboCustomer
            .DisplayMember = "Name"
            .DataSource = Utilities.GetCustomers()
        End With
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidateData() Then
            MessageBox.Show("Data is Valid")
        Else
            MessageBox.Show(ts.Messages)
        End If
    End Sub

    Function ValidateData() As Boolean
        ' Messages is cleared first because ts outlives each Save click and the hours check
        ' appends to it.
        ts.Messages = String.Empty
        Dim dclHours As Decimal = 0
        ' A selection at index 0 is not copied, so ts keeps its earlier Resource; the same holds
        ' for Customer below.
        If cboResource.SelectedIndex > 0 Then
            ts.Resource = cboResource.Text
        End If
        ts.EntryDate = dtpEntryDate.Value
        If cboCustomer.SelectedIndex > 0 Then
            ts.Customer = cboCustomer.Text
        End If
        ' Unparsable text such as "abc" adds a message and leaves Hours at its previous value.
        If Decimal.TryParse(txtHours.Text, dclHours) = False Then
            ts.Messages += "Hours must be in decimal format." + Environment.NewLine()
        Else
            ts.Hours = dclHours
        End If
        ts.Description = txtDescription.Text
        Return ts.ValidateData()
    End Function
End Class
