' Stand-in for the chat server that Form1 talks to, which can't be had here. Written from Form1's
' side of the protocol: clients send lines that end in CR, and each message sent back ends in
' CR LF. Arguments: the address and port to listen on (127.0.0.1 and 10000 by default).
' A line typed on the console: "BAN nick" bans that user; any other line goes to all as BROAD.
Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module ChatServer

    Private ReadOnly Nicks As New Dictionary(Of TcpClient, String)

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Parse(If(args.Length > 0, args(0), "127.0.0.1")), If(args.Length > 1, CInt(args(1)), 10000))
        listener.Start()
        Console.WriteLine("Chat server on " & listener.LocalEndpoint.ToString)
        Dim consoleReader As New Thread(AddressOf ReadConsole)
        consoleReader.IsBackground = True
        consoleReader.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim reader As New Thread(Sub() ReadClient(client))
            reader.IsBackground = True
            reader.Start()
        Loop
    End Sub

    Private Sub ReadConsole()
        Dim line As String = Console.ReadLine()
        Do Until line Is Nothing
            If line.StartsWith("BAN ") Then
                Dim banned As TcpClient = Nothing
                SyncLock Nicks
                    For Each pair As KeyValuePair(Of TcpClient, String) In Nicks
                        If pair.Value = line.Substring(4) Then banned = pair.Key
                    Next
                End SyncLock
                If banned IsNot Nothing Then
                    Send(banned, "BAN")
                    Leave(banned)
                End If
            Else
                SendAll(Nothing, "BROAD|" & line)
            End If
            line = Console.ReadLine()
        Loop
    End Sub

    ' Reads one client's messages until it disconnects; a read may hold several of them.
    Private Sub ReadClient(ByVal client As TcpClient)
        Dim buffer(4095) As Byte
        Dim pending As String = ""
        Try
            Dim count As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
            Do While count > 0
                pending &= Encoding.UTF8.GetString(buffer, 0, count)
                Dim parts() As String = pending.Split(ControlChars.Cr)
                pending = parts(parts.Length - 1)
                For i As Integer = 0 To parts.Length - 2
                    If Not Handle(client, parts(i).Trim(ControlChars.Lf)) Then Exit Do
                Next
                count = client.GetStream().Read(buffer, 0, buffer.Length)
            Loop
        Catch ex As Exception
        End Try
        Leave(client)
    End Sub

    ' Returns False once the client has left.
    Private Function Handle(ByVal client As TcpClient, ByVal message As String) As Boolean
        Dim fields() As String = message.Split(New Char() {"|"c}, 2)
        Select Case fields(0)
            Case "CONNECT"
                SyncLock Nicks
                    If Nicks.ContainsValue(fields(1)) Then
                        Send(client, "REFUSE")
                        Return True
                    End If
                    Nicks(client) = fields(1)
                End SyncLock
                Send(client, "JOIN")
            Case "REQUESTUSERS"
                SyncLock Nicks
                    Send(client, "LISTUSERS|" & String.Join("|", Nicks.Values))
                End SyncLock
            Case "CHAT"
                Dim nick As String = Nothing
                SyncLock Nicks
                    Nicks.TryGetValue(client, nick)
                End SyncLock
                If nick IsNot Nothing Then SendAll(client, "CHAT|" & nick & ": " & fields(1))
            Case "DISCONNECT"
                Leave(client)
                Return False
        End Select
        Return True
    End Function

    Private Sub Leave(ByVal client As TcpClient)
        SyncLock Nicks
            Nicks.Remove(client)
        End SyncLock
        client.Close()
    End Sub

    ' Sends to every connected user but the one given.
    Private Sub SendAll(ByVal except As TcpClient, ByVal message As String)
        Dim clients As List(Of TcpClient)
        SyncLock Nicks
            clients = New List(Of TcpClient)(Nicks.Keys)
        End SyncLock
        For Each client As TcpClient In clients
            If client IsNot except Then Send(client, message)
        Next
    End Sub

    Private Sub Send(ByVal client As TcpClient, ByVal message As String)
        Dim data() As Byte = Encoding.UTF8.GetBytes(message & ControlChars.CrLf)
        Try
            client.GetStream().Write(data, 0, data.Length)
        Catch ex As Exception
        End Try
    End Sub

End Module
