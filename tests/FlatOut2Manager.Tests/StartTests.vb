Public Class StartTests
    Implements IDisposable
    Private ReadOnly H As New Harness

    <Fact>
    Public Sub LoadsInTheGameFolderAndGreetsThePlayer()
        Dim f As Form1 = H.Start()
        Assert.True(f.Visible)
        Assert.Equal(0.0, f.Opacity)
        Assert.EndsWith(", " & Net.Dns.GetHostName & "!", f.Label1.Text)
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

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
