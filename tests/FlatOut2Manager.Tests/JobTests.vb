Imports Microsoft.Win32

''' <summary>
''' Tests Form1's profile list, patch archives, settings, autostart value and remaining buttons,
''' each from Harness's reset settings and files.
''' </summary>
Public Class JobTests
    Implements IDisposable
    Private ReadOnly H As New Harness

    ' A save file holds the profile name in UTF-16 from byte 4.
    Private Shared Sub WriteSave(ByVal number As Integer, ByVal name As String)
        ' The bytes are 1, 0, 0, 0, the name in UTF-16LE, then 40 zeros; "Vasya" thus takes 4 + 10
        ' + 40 = 54 bytes.
        Dim data As New List(Of Byte)({1, 0, 0, 0})
        data.AddRange(Text.Encoding.Unicode.GetBytes(name))
        data.AddRange(New Byte(39) {})
        Directory.CreateDirectory(Path.Combine(Harness.Folder, "Savegame"))
        ' Number 1 gives player001.sav, as the number is appended to "player00".
        File.WriteAllBytes(Path.Combine(Harness.Folder, "Savegame", "player00" & number & ".sav"), data.ToArray())
    End Sub

    <Fact>
    Public Sub ReadsTheProfileNamesFromTheSaveFiles()
        WriteSave(1, "Vasya")
        WriteSave(3, "Petya")
        Dim f As Form1 = H.Start()
        Assert.Equal({"1 Vasya", "3 Petya"}, f.ComboBox1.Items.Cast(Of String))
        ' Profile 1 is selected under the defaults, so its name, Vasya, fills the nick, TextBox12
        ' and the end of the greeting.
        Assert.Equal("Vasya", f.TextBox7.Text)
        Assert.Equal("Vasya", f.TextBox12.Text)
        Assert.EndsWith(", Vasya!", f.Label1.Text)
        ' The game can write a save while the manager runs.
        WriteSave(3, "Kolya")
    End Sub

    <Fact>
    Public Sub ListsChecksSavesAndReloadsThePatchArchives()
        For Each name As String In {"patch1.bfs", "fo2a.bfs", "fo2b.bfs", "fo2c.bfs", "cars.bfs", "maps.bfs", "sound.bfs", "zz.bfs"}
            Harness.Write(name, "")
        Next
        Harness.Write("patch", "patch1.bfs" & vbCrLf & "maps.bfs" & vbCrLf)
        Settings1.Default.SaveXML = True
        Dim f As Form1 = H.Start()
        Dim list As CheckedListBox = f.CheckedListBox1
        ' patch1.bfs and the fo2a, fo2b and fo2c archives are not offered; of the patch file's
        ' lines, maps.bfs is checked.
        Assert.Equal({"cars.bfs", "maps.bfs", "sound.bfs", "zz.bfs"}, list.Items.Cast(Of String).OrderBy(Function(x) x))
        Assert.Equal({"maps.bfs"}, list.CheckedItems.Cast(Of String))

        f.TabControl1.SelectedTab = f.TabPage2
        list.SetItemChecked(list.Items.IndexOf("zz.bfs"), True)
        f.Button18.PerformClick()
        Dim saved As String() = File.ReadAllLines(Path.Combine(Harness.Folder, "patch"))
        ' Saving keeps patch1.bfs as the first line and writes the checked archives after it.
        Assert.Equal("patch1.bfs", saved(0))
        Assert.Equal({"maps.bfs", "zz.bfs"}, saved.Skip(1).OrderBy(Function(x) x))

        For i As Integer = 0 To list.Items.Count - 1
            list.SetItemChecked(i, i = list.Items.IndexOf("cars.bfs"))
        Next
        f.Button19.PerformClick()
        ' Button19 drops the unsaved checks and restores those the patch file names.
        Assert.Equal({"maps.bfs", "zz.bfs"}, list.CheckedItems.Cast(Of String).OrderBy(Function(x) x))
        ' Button19 leaves the statistics file name alone.
        Harness.Pump(Function() False, 0.5)
        ' The default statistics name is year.month.day_host.xml with unpadded numbers, so the
        ' fifth day of a month gives .5, not .05.
        Assert.Contains(" -exportstats=" & Date.Now.Year & "." & Date.Now.Month & "." & Date.Now.Day & "_" & Net.Dns.GetHostName & ".xml ", f.Label4.Text)
    End Sub

    <Fact>
    Public Sub LoadsEachSettingAndSavesItAtClose()
        With Settings1.Default
            .ClientServer = False
            .LanGame = False
            .Profile = "2"
            .SaveXML = True
            .PassWord = True
            .TimeOut = 45
            .Sleep = True
            .AutoLoad = False
            .WindowstateMin = False
            .HandIP = True
            .MyIP = "192.168.1.9"
            .FontColor = "[blue]"
        End With
        Dim f As Form1 = H.Start()
        ' Radio pairs hold the booleans: 6 or 5 for ClientServer, 2 or 1 for LanGame, 3 or 4 for
        ' SaveXML, 14 or 13 for PassWord; the test later flips each.
        Assert.True(f.RadioButton6.Checked And f.RadioButton2.Checked And f.RadioButton3.Checked And f.RadioButton14.Checked)
        Assert.Equal({"2", "45", "127.0.0.1", "192.168.1.9", "[blue]"}, {f.ComboBox1.Text, f.TextBox2.Text, f.TextBox10.Text, f.TextBox13.Text, f.ComboBox3.Text})
        ' CheckBox1 shows Sleep, CheckBox4 AutoLoad, CheckBox5 WindowstateMin, CheckBox3 HandIP.
        Assert.True(f.CheckBox1.Checked And Not f.CheckBox4.Checked And Not f.CheckBox5.Checked And f.CheckBox3.Checked)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        Assert.Equal(1.0, f.Opacity)

        f.RadioButton5.Checked = True
        f.RadioButton1.Checked = True
        f.RadioButton4.Checked = True
        f.RadioButton13.Checked = True
        f.ComboBox1.Text = "3"
        f.TextBox2.Text = "60"
        f.TextBox13.Text = "10.1.1.1"
        f.ComboBox3.Text = "[green]"
        f.CheckBox1.Checked = False
        f.CheckBox5.Checked = True
        f.CheckBox3.Checked = False
        f.Close()
        ' Close stores the settings, and Reload drops the values in memory so the asserts see what
        ' was stored.
        Settings1.Default.Reload()
        With Settings1.Default
            Assert.True(.ClientServer And .LanGame And Not .SaveXML And Not .PassWord And Not .Sleep And Not .AutoLoad And .WindowstateMin And Not .HandIP)
            Assert.Equal({"3", "60", "127.0.0.1", "10.1.1.1", "[green]"}, {.Profile, CStr(.TimeOut), .ChatIP, .MyIP, .FontColor})
        End With
    End Sub

    <Fact>
    Public Sub CheckBox4WritesAndDeletesTheAutostartValue()
        Dim Run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
        Dim f As Form1 = H.Start()
        ' Right after start the value holds the exe's path in the program folder; unchecking
        ' CheckBox4 deletes it and checking writes it back.
        Assert.Equal(Harness.Folder & "\FlatOut2_Manager.exe", Registry.CurrentUser.OpenSubKey(Run).GetValue("FlatOut2_Manager.exe"))
        f.CheckBox4.Checked = False
        Assert.Null(Registry.CurrentUser.OpenSubKey(Run).GetValue("FlatOut2_Manager.exe"))
        f.CheckBox4.Checked = True
        Assert.Equal(Harness.Folder & "\FlatOut2_Manager.exe", Registry.CurrentUser.OpenSubKey(Run).GetValue("FlatOut2_Manager.exe"))
    End Sub

    <Fact>
    Public Sub TheOtherButtonsDoTheirJobs()
        Dim f As Form1 = H.Start()
        f.TabControl1.SelectedTab = f.TabPage1
        Dim second As Integer = Date.Now.Second
        f.Button7.PerformClick()
        Harness.Pump(Function() Harness.Captions.Count > 0, 2)
        ' The caption depends on the second: the first caption below 9 or at 17, the other from 9
        ' on, so second 20 expects the second; at 8, 9 and 16 to 18 the click may fall in a
        ' different second than the one read, so nothing is checked.
        If second <> 8 And second <> 9 And second <> 16 And second <> 17 And second <> 18 Then
            Assert.Equal({If(second = 17 Or second < 9, "Минздрав предупреждает", "Ненужное окно")}, Harness.Captions)
        End If
        f.TabControl1.SelectedTab = f.TabPage8
        f.CheckBox3.Checked = True
        ' CheckBox3 enables TextBox13, where the manual address is typed.
        Assert.True(f.TextBox13.Enabled)
        f.CheckBox3.Checked = False
        Assert.False(f.TextBox13.Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        H.Dispose()
    End Sub
End Class
