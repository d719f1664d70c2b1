''' <summary>
''' One form validates three times in turn: valid, then bad hours, then valid again. The last check
''' passes only if the lines from the failed call do not carry into the next call. Those lines are
''' read from the form's private ts field.
''' </summary>
Public Class Sample2Tests
    <Fact>
    Public Sub ValidateData_PassesACorrectEntryAfterAWrongOne()
        Using form As New frmTimeSheetSample2
            form.Show()
            FillValidEntry(form)
            Assert.True(form.ValidateData())

            Find(Of TextBox)(form, "txtHours").Text = "abc"
            Assert.False(form.ValidateData())
            Dim ts = CType(PrivateField(form, "ts"), TimeSheetComponentsVB.TimeSheetSample2)
            Assert.Contains("Hours must be in decimal format.", ts.Messages)

            Find(Of TextBox)(form, "txtHours").Text = "8"
            Assert.True(form.ValidateData())
        End Using
    End Sub
End Class
