''' <summary>
''' Checks the server list in ListBox1 and its file, which Harness deletes before each test. Button5
''' or the Insert key opens Form2 to add an address; Button6 or the Delete key removes the selected
''' one. Each change is compared both on screen and in the file.
''' </summary>
Public Class ServerListTests
    Implements IDisposable
    Private ReadOnly H As New Harness
    Private ReadOnly Baze As String = Path.Combine(Harness.Folder, "FlatOut2_manager_baze.txt")

    Private Shared Function Servers(ByVal f As Form1) As String()
        Return f.ListBox1.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub AddsAServerThroughForm2AndReadsItBackAtTheNextStart()
        Dim f As Form1 = H.Start()
        f.TabControl1.SelectedTab = f.TabPage1
        f.Button5.PerformClick()
        Dim add As Form2 = Application.OpenForms.OfType(Of Form2).Single()
        add.TextBox1.Text = "192.168.0.7"
        add.Button1.PerformClick()
        Assert.True(add.IsDisposed)
        Assert.Equal({"192.168.0.7"}, Servers(f))
        Assert.Equal({"192.168.0.7"}, File.ReadAllLines(Baze))
        ' Restart closes Form1 and starts it again, so the entry must come back from the file.
        H.Restart()
        Assert.Equal({"192.168.0.7"}, Servers(H.Form))
    End Sub

    <Fact>
    Public Sub InsertOpensForm2AndAnEmptyAddressAddsNothing()
        Dim f As Form1 = H.Start()
        f.ListBox1_KeyDown(f.ListBox1, New KeyEventArgs(Keys.Insert))
        Dim add As Form2 = Application.OpenForms.OfType(Of Form2).Single()
        add.Button1.PerformClick()
        Assert.Empty(Servers(f))
        ' An empty address leaves the file unwritten, not merely empty.
        Assert.False(File.Exists(Baze))
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedServerWithButton6AndWithTheDeleteKey()
        Harness.Write("FlatOut2_manager_baze.txt", "10.0.0.1" & vbCrLf & "10.0.0.2" & vbCrLf & "10.0.0.3" & vbCrLf)
        Dim f As Form1 = H.Start()
        f.TabControl1.SelectedTab = f.TabPage1
        f.ListBox1.SelectedIndex = 1
        f.Button6.PerformClick()
        Assert.Equal({"10.0.0.1", "10.0.0.3"}, Servers(f))
        ' Each removal rewrites the file from the entries left.
        Assert.Equal({"10.0.0.1", "10.0.0.3"}, File.ReadAllLines(Baze))
        f.ListBox1.SelectedIndex = 0
        f.ListBox1_KeyDown(f.ListBox1, New KeyEventArgs(Keys.Delete))
        Assert.Equal({"10.0.0.3"}, Servers(f))
        Assert.Equal({"10.0.0.3"}, File.ReadAllLines(Baze))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
