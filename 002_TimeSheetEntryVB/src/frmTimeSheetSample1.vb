' Drives a time sheet entry form: on load it fills the resource and customer combo boxes from
' Utilities, showing each item's Name. Save runs ValidateData, which checks each field in turn and
' appends one line per broken rule to mstrMsg, the message shared by both methods. Save then shows
' either a success message or that accumulated text, and Cancel just closes the form.
Option Explicit On
Option Strict On
Option Infer Off

Public Class frmTimeSheetSample1
#Region "Local Variables"
    Private mstrMsg As String = String.Empty
#End Region

#Region "Form Load"
    Private Sub frmTimeSheetSample1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Me.ResourcesLoad()
        Call Me.CustomersLoad()
    End Sub
#End Region

#Region "Load Combos"
    Private Sub ResourcesLoad()
        Me.cboResource.DisplayMember = "Name"
        Me.cboResource.DataSource = Utilities.GetResources()
    End Sub

    Private Sub CustomersLoad()
        Me.cboCustomer.DisplayMember = "Name"
        Me.cboCustomer.DataSource = Utilities.GetCustomers()
    End Sub
#End Region

#Region "Button Click Events"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Exit the form
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Me.ValidateData() Then
            'valid data
            MessageBox.Show("Data is Valid")
        Else
            'invalid data
            MessageBox.Show(Me.mstrMsg)
        End If
    End Sub
#End Region

#Region "Validate Data"
    Public Function ValidateData() As Boolean
        ' Cleared first so messages from an earlier Save do not carry over and make valid data
        ' fail.
        Me.mstrMsg = String.Empty

        'declarations
        Dim decHours As Decimal

        'basic validation, you would add additional business rules here
        If Me.cboResource.SelectedIndex <= 0 Then
            ' SelectedIndex <= 0 rejects both no selection (-1) and the first list item (0).
            Me.mstrMsg += "You must choose a Resource." + Environment.NewLine
        End If

        ' Compares full date and time, so at 15:00 an entry seven days ago at 14:00 fails.
        If Me.dtpEntryDate.Value < (Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))) Then
            Me.mstrMsg += "Entry Date must be greater than 7 days ago" + Environment.NewLine
        End If

        If Me.dtpEntryDate.Value > Date.Now Then
            Me.mstrMsg += "Entry Date must today's date or less" + Environment.NewLine
        End If

        If Me.cboCustomer.SelectedIndex <= 0 Then
            Me.mstrMsg += "You must choose a customer." + Environment.NewLine
        End If

        If Not Decimal.TryParse(Me.txtHours.Text, decHours) Then
            Me.mstrMsg += "Hours must be in decimal format." + Environment.NewLine
        Else
            If decHours <= 0 Then
                Me.mstrMsg += "Hours must be greater than zero." + Environment.NewLine
            End If
            ' Strictly greater, so exactly 12 passes while 12.5 fails; zero is rejected above.
            If decHours > 12 Then
                Me.mstrMsg += "Hours must be less than 12." + Environment.NewLine
            End If
        End If

        If Me.txtDescription.Text.Trim() = String.Empty Then
            Me.mstrMsg += "Description must be entered." + Environment.NewLine
        Else
            ' Trimmed length under 10 fails, so exactly 10 passes; "  short  " trims to 5 and
            ' fails.
            If Me.txtDescription.Text.Trim().Length < 10 Then
                Me.mstrMsg += "Description entered must be greater than 10 characters." + Environment.NewLine
            End If
        End If

        ' True only when no rule added text.
        Return (Me.mstrMsg = String.Empty)

    End Function
#End Region

End Class
