Imports System.Drawing

Public Class ChatTests
    Implements IDisposable
    Private ReadOnly H As New Harness

    ' No balloons: the window starts minimized, and a balloon that the chat opens can outlive the
    ' test.
    Public Sub New()
        Settings1.Default.Sleep = True
    End Sub

    Private Shared Function Online(ByVal f As Form1) As Boolean
        ' Waits until Button32 is enabled and the user list fills, but judges by Label21 alone, so
        ' a wait that times out still gives an answer.
        Harness.Pump(Function() f.Button32.Enabled AndAlso f.ListBox3.Items.Count > 0)
        Return f.Label21.Text = "Online"
    End Function

    Private Shared Function Offline(ByVal f As Form1) As Boolean
        Return Harness.Pump(Function() Not f.Button32.Enabled AndAlso f.Label21.Text = "Offline")
    End Function

    <Fact>
    Public Sub ChatsWithAnotherClientThroughTheServer()
        H.StartChat()
        Dim f As Form1 = H.Start()
        Assert.True(Online(f))
        Dim nick As String = f.TextBox7.Text
        Assert.Equal({nick}, f.ListBox3.Items.Cast(Of String))
        Dim peer As New Peer
        peer.Send("CONNECT|peer")
        Assert.True(peer.WaitFor("JOIN"))

        ' The colour tag chosen in ComboBox3 goes before the text, so the peer receives the nick,
        ' then the tag, then the message.
        f.ComboBox3.Text = "[red]"
        f.TextBox9.Text = "hi"
        f.Button32.PerformClick()
        Assert.True(peer.WaitFor("CHAT|" & nick & ": [red]hi" & vbCrLf))
        f.TextBox9.Text = "again"
        f.TextBox9_KeyDown(f.TextBox9, New KeyEventArgs(Keys.Enter))
        Assert.True(peer.WaitFor("CHAT|" & nick & ": [red]again" & vbCrLf))
        f.Button32.PerformClick()
        ' The third click comes with no new text and must add no line, so "You say: " occurs
        ' twice; splitting on it yields one part more than that.
        Assert.Equal(2, f.RichTextBox1.Text.Split(New String() {"You say: "}, StringSplitOptions.None).Length - 1)
        Assert.Contains("You say: hi", f.RichTextBox1.Text)

        peer.Send("CHAT|[green]hello")
        Harness.Pump(Function() f.RichTextBox1.Text.Contains("peer: hello"))
        f.RichTextBox1.Select(f.RichTextBox1.Text.IndexOf("peer: hello"), 4)
        ' The peer's [green] tag becomes the colour of its line, checked on the first four letters
        ' of "peer: hello".
        Assert.Equal(Color.Green.ToArgb, f.RichTextBox1.SelectionColor.ToArgb)

        f.Close()
        ' Closing the form must take its nick off the server; Received is cleared so only the
        ' reply to this request can match.
        peer.Received = ""
        peer.Send("REQUESTUSERS")
        Assert.True(peer.WaitFor("LISTUSERS|peer" & vbCrLf))
    End Sub

    <Fact>
    Public Sub ATakenNickIsRefusedAndServerLinesAreShown()
        H.StartChat()
        Dim peer As New Peer
        peer.Send("CONNECT|" & Net.Dns.GetHostName)
        Assert.True(peer.WaitFor("JOIN"))
        Dim f As Form1 = H.Start()
        Harness.Pump(Function() f.ListBox3.Items.Count = 2)
        ' The peer already holds the host name, so after REFUSE the form joins as the host name
        ' with Ж appended.
        Assert.Equal(Net.Dns.GetHostName & "Ж", f.TextBox7.Text)
        Assert.Contains(Net.Dns.GetHostName & "Ж", f.ListBox3.Items.Cast(Of String))
        Assert.True(Online(f))

        ' A console line reaches every client as BROAD, which the form shows after "ServerMessage:
        ' ".
        H.ChatConsole("race at nine")
        Harness.Pump(Function() f.RichTextBox1.Text.Contains("ServerMessage: race at nine"))
        Assert.Contains("ServerMessage: race at nine", f.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub ABanEndsTheChatWithoutReconnecting()
        H.StartChat()
        Dim f As Form1 = H.Start()
        Assert.True(Online(f))
        H.ChatConsole("BAN " & f.TextBox7.Text)
        Assert.True(Offline(f))
        Assert.Contains("Вы временно отключены от чата", f.RichTextBox1.Text)
        ' Timer2 stays off after a ban, so the form does not connect again.
        Assert.False(f.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub GoesOfflineWhenTheServerStopsAndConnectsAgainWhenItIsBack()
        H.StartChat()
        Dim f As Form1 = H.Start()
        Assert.True(Online(f))
        H.StopChat()
        Assert.True(Offline(f))
        H.StartChat()
        ' Pumping up to ten seconds gives the form time to reconnect to the restarted server by
        ' itself.
        Harness.Pump(Function() f.Button32.Enabled, 10)
        Assert.True(Online(f))
    End Sub

    <Fact>
    Public Sub TakesEachMessageWholeOnTheWindowsThreadHoweverTheReadsCutIt()
        ' A server of the test's own writes two messages and a part of a third, cut inside a letter.
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 10000)
        server.Start()
        Try
            Dim f As Form1 = H.Start()
            Dim threads As New List(Of Integer)
            AddHandler f.RichTextBox1.TextChanged, Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
            Assert.True(Harness.Pump(Function() server.Pending))
            Dim stream As Net.Sockets.NetworkStream = server.AcceptTcpClient().GetStream()
            Dim data() As Byte = System.Text.Encoding.UTF8.GetBytes("JOIN" & vbCrLf & "BROAD|race at nine" & vbCrLf & "BROAD|жюри" & vbCrLf)
            ' Holding back the last five bytes, CR LF (2), "и" (2) and the second byte of "р",
            ' cuts the third message inside "р"; the form must join the halves.
            stream.Write(data, 0, data.Length - 5)
            Assert.True(Harness.Pump(Function() f.RichTextBox1.Text.Contains("ServerMessage: race at nine")))
            Assert.Equal("Online", f.Label21.Text)
            stream.Write(data, data.Length - 5, 5)
            Assert.True(Harness.Pump(Function() f.RichTextBox1.Text.Contains("ServerMessage: жюри")))
            ' Every TextChanged ran on the test's thread, the window's, whichever thread read the
            ' socket.
            Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, threads.Distinct())
        Finally
            server.Stop()
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
