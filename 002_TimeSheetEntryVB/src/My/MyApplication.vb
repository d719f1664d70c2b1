Namespace My
    ' The application framework's settings: the compiler supplies My.Application and Sub Main.
    Partial Friend Class MyApplication
        Public Sub New()
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' The first command-line argument picks the form: 2 or 3 opens that sample, anything else
        ''' sample 1.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Dim strSample As String = If(Me.CommandLineArgs.Count > 0, Me.CommandLineArgs(0), String.Empty)
            Select Case strSample
                Case "2"
                    Me.MainForm = New frmTimeSheetSample2
                Case "3"
                    Me.MainForm = New frmTimeSheetSample3
                Case Else
                    Me.MainForm = New frmTimeSheetSample1
            End Select
        End Sub
    End Class
End Namespace
