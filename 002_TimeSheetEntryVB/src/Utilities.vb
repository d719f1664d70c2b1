''' <summary>
''' The lists that the entry forms choose from, read from TimeSheetData.xml in the program's folder.
''' Each list starts with a blank row, which the forms take as nothing chosen.
''' </summary>
Public Class Utilities
    Public Shared Function GetResources() As DataTable
        Return ReadTable("Resource")
    End Function

    Public Shared Function GetCustomers() As DataTable
        Return ReadTable("Customer")
    End Function

    Private Shared Function ReadTable(ByVal strName As String) As DataTable
        Dim ds As New DataSet
        ds.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TimeSheetData.xml"))
        Return ds.Tables(strName)
    End Function
End Class
