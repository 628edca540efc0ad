Public Class LaunchTests
    Implements IDisposable
    Private ReadOnly H As New Harness

    ' Timer1 rebuilds the command every 200 ms.
    Private Shared Function Command(ByVal f As Form1) As String
        Harness.Pump(Function() False, 0.5)
        Return f.Label4.Text
    End Function

    <Fact>
    Public Sub StartsTheGameWithTheCommandForTheSelectedServer()
        Harness.Write("FlatOut2_manager_baze.txt", "10.0.0.5" & vbCrLf)
        Dim f As Form1 = H.Start()
        f.TabControl1.SelectedTab = f.TabPage1
        ' In client mode with no server selected, -join= is empty and Button3 stays disabled;
        ' selecting an entry appends its address.
        Assert.Equal("FlatOut2.exe -profilenr=1 -lan -join_timeout=30 -join=", Command(f))
        Assert.False(f.Button3.Enabled)
        f.ListBox1.SelectedIndex = 0
        Assert.Equal("FlatOut2.exe -profilenr=1 -lan -join_timeout=30 -join=10.0.0.5", Command(f))
        f.Button3.PerformClick()
        Dim log As String = Path.Combine(Harness.Folder, "FlatOut2.log")
        Harness.Pump(Function() File.Exists(log) AndAlso File.ReadAllText(log).EndsWith(vbLf))
        Assert.Equal({"-profilenr=1 -lan -join_timeout=30 -join=10.0.0.5"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub BuildsTheHostAndClientOptions()
        Settings1.Default.ClientServer = False
        Settings1.Default.HandIP = True
        Settings1.Default.MyIP = "192.168.1.9"
        Dim f As Form1 = H.Start()
        Assert.Equal("FlatOut2.exe -profilenr=1 -host -lan -public_addr=192.168.1.9", Command(f))
        Assert.True(f.Button3.Enabled)
        f.RadioButton2.Checked = True
        f.RadioButton14.Checked = True
        f.TextBox3.Text = "pw"
        f.RadioButton3.Checked = True
        f.TextBox1.Text = "race"
        ' Unchecking LAN drops -lan; password and stats options come before -public_addr, which
        ' HandIP fills from MyIP.
        Assert.Equal("FlatOut2.exe -profilenr=1 -host -password=pw -exportstats=race.xml -public_addr=192.168.1.9", Command(f))
        f.RadioButton5.Checked = True
        ' In client mode -host gives way to -lan, though RadioButton2 is still checked, and
        ' -public_addr to -join_timeout=30 -join=.
        Assert.Equal("FlatOut2.exe -profilenr=1 -lan -password=pw -exportstats=race.xml -join_timeout=30 -join=", Command(f))
        Assert.False(f.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub HostsOnTheDetectedAddressWithoutAManualIP()
        Settings1.Default.ClientServer = False
        Settings1.Default.MyIP = "192.168.1.9"
        Dim f As Form1 = H.Start()
        f.CheckBox3.Checked = True
        ' Without HandIP the address is the first one DNS gives for the host name, not the stored
        ' MyIP.
        Dim detected As String = Net.Dns.GetHostEntry(Net.Dns.GetHostName).AddressList(0).ToString
        Assert.Equal("FlatOut2.exe -profilenr=1 -host -lan -public_addr=" & detected, Command(f))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
