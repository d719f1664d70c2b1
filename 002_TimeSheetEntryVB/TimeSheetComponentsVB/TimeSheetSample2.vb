''' <summary>
''' One time-sheet entry, validated by its properties with the rules of frmTimeSheetSample1.
''' </summary>
Public Class TimeSheetSample2
    Public Property Resource As String = String.Empty
    Public Property Customer As String = String.Empty
    Public Property Description As String = String.Empty
    Public Property Messages As String = String.Empty
    Public Property EntryDate As Date
    Public Property Hours As Decimal

    ''' <summary>
    ''' Adds one line to Messages for each broken rule, after whatever the caller has put there;
    ''' valid only when Messages stays empty.
    ''' </summary>
    Public Function ValidateData() As Boolean
        If String.IsNullOrWhiteSpace(Me.Resource) Then
            Me.Messages += "You must choose a Resource." + Environment.NewLine
        End If

        If Me.EntryDate < (Date.Now.Subtract(New TimeSpan(7, 0, 0, 0))) Then
            Me.Messages += "Entry Date must be greater than 7 days ago" + Environment.NewLine
        End If

        If Me.EntryDate > Date.Now Then
            Me.Messages += "Entry Date must today's date or less" + Environment.NewLine
        End If

        If String.IsNullOrWhiteSpace(Me.Customer) Then
            Me.Messages += "You must choose a customer." + Environment.NewLine
        End If

        If Me.Hours <= 0 Then
            Me.Messages += "Hours must be greater than zero." + Environment.NewLine
        End If
        If Me.Hours > 12 Then
            Me.Messages += "Hours must be less than 12." + Environment.NewLine
        End If

        If Me.Description.Trim() = String.Empty Then
            Me.Messages += "Description must be entered." + Environment.NewLine
        ElseIf Me.Description.Trim().Length < 10 Then
            Me.Messages += "Description entered must be greater than 10 characters." + Environment.NewLine
        End If

        Return (Me.Messages = String.Empty)
    End Function
End Class
