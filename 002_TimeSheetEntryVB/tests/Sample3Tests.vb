Imports TimeSheetComponentsVB

Public Class Sample3Tests
    ' The picker's text for today, in its custom format.
    Private ReadOnly today As String = Date.Now.ToString("MM/dd/yyyy")

    <Fact>
    Public Sub ValidateData_PassesACompleteEntry_AfterAWrongOne()
        Dim ts As New TimeSheetSample3
        ' A missing resource and customer make the first call fail; the same object then validates
        ' again.
        Assert.False(ts.ValidateData("", today, "", "8", "Fixed the login page"))
        ' This call passes with Messages empty because each call builds a new TimeSheetSample2 and
        ' copies its lines. "12" sits on the accepted limit, and the description trims to exactly
        ' ten characters.
        Assert.True(ts.ValidateData("Anna Berg", today, "Harbor Logistics", "12", "  abcdefghij  "))
        Assert.Equal(String.Empty, ts.Messages)
    End Sub

    ''' <summary>
    ''' In "31/12/2026" the month is 31, so TryParseExact rejects it. "01/01/2020" is older than
    ''' seven days, and "12/31/2099" is after today.
    ''' </summary>
    <Theory>
    <InlineData("Anna Berg", "31/12/2026", "8", "Fixed the login page", "Entry Date must be a valid date in MM/dd/yyyy format.")>
    <InlineData("Anna Berg", "01/01/2020", "8", "Fixed the login page", "Entry Date must be greater than 7 days ago")>
    <InlineData("Anna Berg", "12/31/2099", "8", "Fixed the login page", "Entry Date must today's date or less")>
    <InlineData("Anna Berg", Nothing, "abc", "Fixed the login page", "Hours must be in decimal format.")>
    <InlineData("Anna Berg", Nothing, "0", "Fixed the login page", "Hours must be greater than zero.")>
    <InlineData("Anna Berg", Nothing, "12.01", "Fixed the login page", "Hours must be less than 12.")>
    <InlineData("Anna Berg", Nothing, "8", "  abcdefghi  ", "Description entered must be greater than 10 characters.")>
    <InlineData("", Nothing, "8", "Fixed the login page", "You must choose a Resource.")>
    Public Sub ValidateData_GivesTheLineOfEachBadField(ByVal resource As String, ByVal entryDate As String, ByVal hours As String, ByVal description As String, ByVal line As String)
        Dim ts As New TimeSheetSample3
        Assert.False(ts.ValidateData(resource, If(entryDate, today), "Harbor Logistics", hours, description))
        ' Exactly one line is expected: text that fails to parse is replaced by today or one hour,
        ' and no range rule rejects either value.
        Assert.Equal(line + Environment.NewLine, ts.Messages)
    End Sub
End Class
