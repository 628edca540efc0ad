Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Starts Form1 as the program does (its default instance under My.Forms) in the test output
''' folder, which holds FlatOut2_Manager.exe and the stand-ins. Message boxes are closed as they
''' open, and their captions are kept in Captions.
''' </summary>
Public Class Harness
    Implements IDisposable

    Public Shared ReadOnly Folder As String = Application.StartupPath
    Public Shared ReadOnly Captions As New List(Of String)
    Public Form As Form1
    Private Chat As Process
    Private WithEvents Closer As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New()
        Captions.Clear()
        For Each setting As Configuration.SettingsProperty In Settings1.Default.Properties
            Settings1.Default(setting.Name) = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(CStr(setting.DefaultValue))
        Next
        Settings1.Default.ChatIP = "127.0.0.1"
        For Each name As String In New String() {"FlatOut2_manager_baze.txt", "patch", "FlatOut2.log"}
            File.Delete(Path.Combine(Folder, name))
        Next
        For Each name As String In Directory.GetFiles(Folder, "*.bfs")
            File.Delete(name)
        Next
        If Directory.Exists(Path.Combine(Folder, "Savegame")) Then Directory.Delete(Path.Combine(Folder, "Savegame"), True)
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If open.GetType.Name = "MessageBoxForm" Then
                Captions.Add(open.Text)
                open.Close()
            End If
        Next
    End Sub

    ' Load closes the program at second 49 of a minute, so a start waits past it, with room for a slow Show.
    Public Function Start() As Form1
        Do While Date.Now.Second >= 46 And Date.Now.Second <= 49
            Threading.Thread.Sleep(100)
        Loop
        Form = FlatOut2_client_Server.My.MyProject.Forms.Form1
        Try
            Form.Show()
        Catch ex As ObjectDisposedException
            ' Under Mono, Show fails after Load has ended the program while the form was minimized.
        End Try
        Pump(Function() False, 0.3)
        Return Form
    End Function

    Public Sub Restart()
        Form.Close()
        Start()
    End Sub

    ' Handles the window's messages until done or the time is up, and tells whether it is done.
    Public Shared Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Public Shared Sub Write(ByVal name As String, ByVal text As String)
        File.WriteAllText(Path.Combine(Folder, name), text)
    End Sub

    ' The chat server stand-in on 127.0.0.1, port 10000; lines written to it are its console.
    Public Sub StartChat()
        Chat = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "ChatServer.exe") & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Chat.StandardOutput.ReadLine()
    End Sub

    Public Sub ChatConsole(ByVal line As String)
        Chat.StandardInput.WriteLine(line)
        Chat.StandardInput.Flush()
    End Sub

    Public Sub StopChat()
        If Chat IsNot Nothing AndAlso Not Chat.HasExited Then
            Chat.Kill()
            Chat.WaitForExit()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            open.Close()
        Next
        Pump(Function() False, 0.3)
        ' A form whose Show failed is not among the open forms; disposed, the next start gets a new one.
        If Form IsNot Nothing Then Form.Dispose()
        Closer.Dispose()
        StopChat()
    End Sub
End Class

''' <summary>Another chat client, speaking the protocol over TCP as Form1 does.</summary>
Public Class Peer
    Private ReadOnly Client As New TcpClient("127.0.0.1", 10000)
    Public Received As String = ""

    Public Sub Send(ByVal line As String)
        Dim data() As Byte = Encoding.UTF8.GetBytes(line & vbCr)
        Client.GetStream().Write(data, 0, data.Length)
    End Sub

    ' Pumps the window's messages until what this client received holds the text.
    Public Function WaitFor(ByVal text As String) As Boolean
        Return Harness.Pump(Function()
                                Do While Client.Available > 0
                                    Dim buffer(Client.Available - 1) As Byte
                                    Client.GetStream().Read(buffer, 0, buffer.Length)
                                    Received &= Encoding.UTF8.GetString(buffer)
                                Loop
                                Return Received.Contains(text)
                            End Function)
    End Function
End Class
