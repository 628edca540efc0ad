Module Module1
    ' Values that Form1's handlers share: the player's name, the address that host mode puts
    ' after -public_addr=, and the chat server's address.
    Public Player As String
    Public PlayerIP As String
    Public ChatIP As String

    ' Kept open for the program's life: its lock on the first byte tells other copies that this
    ' one runs.
    Private Running As IO.FileStream

    ' True when another copy of this program is already running.
    Public Function IsAlreadyRunning() As Boolean
        If Running IsNot Nothing Then Return False
        Dim lockFile As New IO.FileStream(IO.Path.Combine(IO.Path.GetTempPath, "FlatOut2_Manager.lock"), IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
        Try
            lockFile.Lock(0, 1)
        Catch ex As IO.IOException
            lockFile.Close()
            Return True
        End Try
        Running = lockFile
        Return False
    End Function
End Module
