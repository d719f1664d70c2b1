''' <summary>
''' Validates the raw text of an entry form with the rules of TimeSheetSample2.
''' </summary>
Public Class TimeSheetSample3
    Public Property Messages As String = String.Empty

    ''' <summary>
    ''' entryDate is the picker's text in its MM/dd/yyyy format, written with the current culture's
    ''' date separator; hours is the text as typed.
    ''' </summary>
    Public Function ValidateData(ByVal resource As String, ByVal entryDate As String, _
            ByVal customer As String, ByVal hours As String, ByVal description As String) As Boolean
        ' Text that does not parse gets its own line, and a value inside the ranges stands in for it,
        ' so that the range rules add no second line for the same field.
        Dim ts As New TimeSheetSample2 With {.Resource = resource, .Customer = customer, _
            .Description = description, .EntryDate = Date.Now, .Hours = 1}
        Dim dtmEntry As Date
        Dim decHours As Decimal

        If Date.TryParseExact(entryDate, "MM/dd/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.None, dtmEntry) Then
            ts.EntryDate = dtmEntry
        Else
            ts.Messages += "Entry Date must be a valid date in MM/dd/yyyy format." + Environment.NewLine
        End If

        If Decimal.TryParse(hours, decHours) Then
            ts.Hours = decHours
        Else
            ts.Messages += "Hours must be in decimal format." + Environment.NewLine
        End If

        Dim valid As Boolean = ts.ValidateData()
        Me.Messages = ts.Messages
        Return valid
    End Function
End Class
