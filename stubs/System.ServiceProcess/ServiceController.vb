' Stand-in for the Windows service control manager, which is not to be had here: the running
' services are the lines of services.txt in the current folder, and Stop takes a service off them.
Namespace Global.System.ServiceProcess
    Public Class ServiceController
        Public Property MachineName As String
        Public Property ServiceName As String

        ''' <summary>
        ''' Stops the service; throws InvalidOperationException, as Windows does, when it is not
        ''' running (not installed, or stopped already).
        ''' </summary>
        Public Sub [Stop]()
            Dim running As New List(Of String)
            If IO.File.Exists("services.txt") Then running.AddRange(IO.File.ReadAllLines("services.txt"))
            If Not running.Remove(ServiceName) Then
                Throw New InvalidOperationException("Cannot stop " & ServiceName & " service on computer '" & MachineName & "'.")
            End If
            IO.File.WriteAllLines("services.txt", running)
        End Sub
    End Class
End Namespace
