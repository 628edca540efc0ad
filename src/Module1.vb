Module Module1
    ' Values that Form1's handlers share: the player's name, the address that host mode puts
    ' after -public_addr=, and the chat server's address.
    Public Player As String
    Public PlayerIP As String
    Public ChartIP As String

    ' True when another copy of this program is already running.
    Public Function IsAlreadyRunning() As Boolean
        Return Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1
    End Function
End Module
