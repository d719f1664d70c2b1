' The forms share one UI thread under Mono, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormHelper
    Friend Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Friend Function PrivateField(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Chooses the first resource and customer after the blank row and fills in a valid entry.</summary>
    Friend Sub FillValidEntry(ByVal form As Form)
        Find(Of ComboBox)(form, "cboResource").SelectedIndex = 1
        Find(Of ComboBox)(form, "cboCustomer").SelectedIndex = 1
        Find(Of TextBox)(form, "txtHours").Text = "8"
        Find(Of TextBox)(form, "txtDescription").Text = "Fixed the login page"
    End Sub
End Module
