''' <summary>
''' xUnit builds a new Sample1Tests for each test, so every test gets its own freshly shown form,
''' and Dispose releases it afterwards. Each test sets controls found by name, then calls the form's
''' ValidateData. It then reads the message text from the form's private mstrMsg field, because that
''' text is the only record of which rules failed.
''' </summary>
Public Class Sample1Tests
    Implements IDisposable

    Private ReadOnly form As New frmTimeSheetSample1

    Public Sub New()
        ' Load fills the combos from TimeSheetData.xml.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Messages() As String
        Return CStr(PrivateField(form, "mstrMsg"))
    End Function

    <Fact>
    Public Sub Combos_HoldTheDataFileRows_BlankFirst()
        Dim resources = Find(Of ComboBox)(form, "cboResource")
        Dim customers = Find(Of ComboBox)(form, "cboCustomer")
        ' Four items each: the blank row that means nothing chosen, then the data file's rows.
        ' FillValidEntry relies on this order when it picks index 1.
        Assert.Equal(4, resources.Items.Count)
        Assert.Equal(4, customers.Items.Count)
        Assert.Equal(String.Empty, resources.GetItemText(resources.Items(0)))
        Assert.Equal(String.Empty, customers.GetItemText(customers.Items(0)))
        Assert.Equal("Anna Berg", resources.GetItemText(resources.Items(1)))
        Assert.Equal("Harbor Logistics", customers.GetItemText(customers.Items(1)))
    End Sub

    <Fact>
    Public Sub CompleteEntry_IsValid()
        FillValidEntry(form)
        Assert.True(form.ValidateData())
        Assert.Equal(String.Empty, Messages())
    End Sub

    <Fact>
    Public Sub UntouchedForm_ListsEachMissingField()
        ' With nothing entered, several rules fail at once, and each adds its own line to the one
        ' message text.
        Assert.False(form.ValidateData())
        Assert.Contains("You must choose a Resource.", Messages())
        Assert.Contains("You must choose a customer.", Messages())
        Assert.Contains("Hours must be greater than zero.", Messages())
        Assert.Contains("Description must be entered.", Messages())
    End Sub

    <Theory>
    <InlineData("txtHours", "abc", "Hours must be in decimal format.")>
    <InlineData("txtHours", "0", "Hours must be greater than zero.")>
    <InlineData("txtHours", "12", Nothing)>
    <InlineData("txtHours", "12.01", "Hours must be less than 12.")>
    <InlineData("txtDescription", "  abcdefghij  ", Nothing)>
    <InlineData("txtDescription", "  abcdefghi  ", "Description entered must be greater than 10 characters.")>
    Public Sub HoursAndDescription_FollowTheirRules(ByVal textBox As String, ByVal text As String, ByVal line As String)
        ' Hours: a decimal above zero and at most 12; description: ten characters after trimming.
        FillValidEntry(form)
        ' Only this one control differs from the valid entry, so at most one line is expected.
        ' "12" passes because only more than 12 fails, and "  abcdefghi  " trims to nine
        ' characters, one short of ten.
        Find(Of TextBox)(form, textBox).Text = text
        AssertOnlyLine(line)
    End Sub

    <Theory>
    <InlineData(-8, "Entry Date must be greater than 7 days ago")>
    <InlineData(1, "Entry Date must today's date or less")>
    Public Sub EntryDate_MustBeWithinTheLastSevenDays(ByVal days As Integer, ByVal line As String)
        FillValidEntry(form)
        ' Eight days back falls before the cutoff of now minus seven days; one day ahead falls
        ' after now.
        Find(Of DateTimePicker)(form, "dtpEntryDate").Value = Date.Now.AddDays(days)
        AssertOnlyLine(line)
    End Sub

    ''' <summary>Valid when line is Nothing; otherwise invalid with that line alone.</summary>
    Private Sub AssertOnlyLine(ByVal line As String)
        ' Comparing the whole text rather than using Contains also fails the test if any other
        ' rule adds a line.
        Assert.Equal(line Is Nothing, form.ValidateData())
        Assert.Equal(If(line Is Nothing, String.Empty, line + Environment.NewLine), Messages())
    End Sub
End Class
