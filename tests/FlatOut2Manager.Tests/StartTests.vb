Public Class StartTests
    Implements IDisposable
    Private ReadOnly H As New Harness

    <Fact>
    Public Sub LoadsInTheGameFolderAndGreetsThePlayer()
        Dim f As Form1 = H.Start()
        Assert.True(f.Visible)
        Assert.Equal(0.0, f.Opacity)
        ' The greeting for each hour from 0 to 23, as the Case lines in Load give it.
        Dim greetings As String() = {"Дай поспать программе, ", "Работать надо, а не в игрушки играть, ", "Чета охота погонять, ", "Пора бы кого-нибудь обогнать, ", "Плохо ездить не запретишь, "}
        Dim greeting As String = greetings(Val("000000001111111122233344"(TimeOfDay.Hour)))
        Assert.Equal(greeting & Net.Dns.GetHostName & "!", f.Label1.Text)
        Assert.Empty(Harness.Captions)
    End Sub

    <Fact>
    Public Sub EndsWithItsMessageWithoutTheGame()
        Dim game As String = Path.Combine(Harness.Folder, "FlatOut2.exe")
        File.Move(game, game & ".away")
        Try
            Dim f As Form1 = H.Start()
            Assert.Equal({"Ошибка"}, Harness.Captions)
            Assert.True(f.IsDisposed)
        Finally
            File.Move(game & ".away", game)
        End Try
    End Sub

    <Fact>
    Public Sub ASecondCopyEndsWithItsMessage()
        H.Start()
        ' Without the game beside it, a copy that missed the first one would end at "Ошибка",
        ' before its chat connects.
        Dim game As String = Path.Combine(Harness.Folder, "FlatOut2.exe")
        File.Move(game, game & ".away")
        Dim copy As Process = Process.Start(New ProcessStartInfo("mono", "FlatOut2_Manager.exe") With {.WorkingDirectory = Harness.Folder, .UseShellExecute = False})
        ' Its message is "Повторенье - мать ученья!!!"; Mono stores the window's name for xdotool
        ' as Latin-1, so the search takes its ASCII end.
        Dim search As Process = Nothing
        Try
            search = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name !!!$") With {.UseShellExecute = False})
            Assert.True(search.WaitForExit(30000))
            Assert.Equal(0, search.ExitCode)
        Finally
            If search IsNot Nothing AndAlso Not search.HasExited Then search.Kill()
            copy.Kill()
            copy.WaitForExit()
            File.Move(game & ".away", game)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
