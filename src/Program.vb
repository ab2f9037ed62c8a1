''' <summary>
''' Starts the window named by the first argument: cleanup (also with no argument), services or
''' about.
''' </summary>
Module Program
    Sub Main(args As String())
        Select Case If(args.Length > 0, args(0), "cleanup")
            Case "services"
                Application.Run(New Windows_Service())
            Case "about"
                Application.Run(New about())
            Case Else
                Application.Run(New Cleanup())
        End Select
    End Sub
End Module
