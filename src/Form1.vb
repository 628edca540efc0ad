' Runs a launcher window that first checks it is in the same folder as the game executable, then
' restores saved choices and turns them into a game command line. Load reads the settings, the
' server list file, up to eight save files for profile names, and the patch file. After that,
' Timer1 rebuilds the command line in Label4 on each tick, and Button3 runs it. A TCP chat runs
' alongside: BackgroundWorker1 connects and sends CONNECT, DoRead splits incoming CR LF-framed
' messages and passes each one to ProcessCommands, and Timer2 reconnects while Button32 is
' disabled. Button32's Enabled state also serves as the online flag that sending, reconnecting and
' closing all test.
Imports System.IO
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Public Class Form1
    ''' <summary>
    ''' Load stops at the first failed check (already running, own executable missing, game
    ''' executable missing) before any control is filled. Otherwise it reads the settings in the
    ''' same order Form1_Closing writes them, so each value returns to the control that saves it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'проверка единственного запуска программы
        If IsAlreadyRunning() = True Then
            MessageBox.Show("FlatOut2_Manager уже запущен", "Повторенье - мать ученья!!!")
            ' Exit Sub is still needed, because Application.Exit returns to this code and the rest
            ' of Load would otherwise run.
            Application.Exit()
            Exit Sub
        End If
        'проверка наличия FlatOut2_Manager.exe
        If (System.IO.File.Exists(Application.StartupPath & "\" & "FlatOut2_Manager.exe")) = True Then
        Else
            ' The program's own executable is looked up under a fixed file name, so a renamed copy
            ' fails this check.
            MessageBox.Show("Для корректной работы программу необходимо извлечь из архива", "Так надо")
            Application.Exit()
            Exit Sub
        End If
        'проверка расположения FlatOut2_Manager.exe
        If (System.IO.File.Exists(Application.StartupPath & "\" & "FlatOut2.exe")) = True Then
        Else
            MessageBox.Show("Переместите программу в папку с игрой", "Ошибка", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
            Exit Sub
        End If

        ' Both timers start here, but their Tick handlers run only after Load returns and the
        ' message loop pumps, so the controls filled below are ready by the first tick.
        Timer1.Enabled = True
        Timer2.Enabled = True

        '-------------------------------------------------------------
        'считывание настроек программы

        If Settings1.Default.ClientServer = True Then
            ' RadioButton5 means client (join) mode and RadioButton6 means host mode; Timer1_Tick
            ' builds a different command line for each.
            RadioButton5.Checked = True
        Else
            RadioButton6.Checked = True
        End If
        'true - Client False - Server

        If Settings1.Default.LanGame = True Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
        'true - cо всеми False  - в одиночку

        ComboBox1.Text = Settings1.Default.Profile

        ' SaveXML decides whether Timer1_Tick adds the stats export switch, which takes its file
        ' name from TextBox1.
        If Settings1.Default.SaveXML = True Then
            RadioButton3.Checked = True
        Else
            RadioButton4.Checked = True
        End If
        'true - осуществлять False  - нет

        If Settings1.Default.PassWord = True Then
            ' RadioButton14 makes Timer1_Tick put the password from TextBox3 into the command
            ' line.
            RadioButton14.Checked = True
        Else
            RadioButton13.Checked = True
        End If
        'true - пользовательский False  - без пароля

        TextBox2.Text = Settings1.Default.TimeOut

        ' An empty saved value leaves the designer's text in place, so the chat server address
        ' keeps its default until one has been saved.
        If Not Settings1.Default.ChatIP = "" Then
            TextBox10.Text = Settings1.Default.ChatIP
        End If

        ' A checked CheckBox1 suppresses the tray balloon that colorVAR shows for chat lines while
        ' the window is minimized.
        If Settings1.Default.Sleep = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        ' If this changes CheckBox4 from its designer value, CheckBox4_CheckedChanged fires and
        ' writes or deletes the Run key before the block further down.
        If Settings1.Default.AutoLoad = False Then
            CheckBox4.Checked = False
        Else
            CheckBox4.Checked = True
        End If

        ' An unchecked CheckBox5 forces the window to normal and opaque at the block below; when
        ' checked, the designer's start state is kept.
        If Settings1.Default.WindowstateMin = False Then
            CheckBox5.Checked = False
        Else
            CheckBox5.Checked = True
        End If

        ' CheckBox3 decides whether PlayerIP comes from TextBox13 or from the resolved local
        ' address.
        If Settings1.Default.HandIP = True Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If Not Settings1.Default.MyIP = "" Then
            TextBox13.Text = Settings1.Default.MyIP
        End If


        If Not Settings1.Default.FontColor = "" Then
            ComboBox3.Text = Settings1.Default.FontColor
        End If

        ' The server list holds one entry per line. The loop stops at the first line whose Val is
        ' 0, so a blank line or one starting with a non-digit ends the list, and the lines after
        ' it are not loaded.
        Dim INETBase As String = Application.StartupPath & "\" & "FlatOut2_manager_baze.txt"
        Dim StrReaderINETBase As StreamReader
        Dim StrFileNumberINETBase As String
        If System.IO.File.Exists(INETBase) Then
            StrReaderINETBase = System.IO.File.OpenText(INETBase)
            StrFileNumberINETBase = StrReaderINETBase.ReadLine()
            Do Until Val(StrFileNumberINETBase) = 0
                ListBox1.Items.Add(StrFileNumberINETBase)
                StrFileNumberINETBase = StrReaderINETBase.ReadLine()
            Loop
            StrReaderINETBase.Close()
        End If

        If CheckBox3.Checked = True Then
            TextBox13.Enabled = True
            PlayerIP = TextBox13.Text
        Else
            ' Without a manual IP, this is the first IPv4 address the resolver returns for the local
            ' host name (its first address when it has no IPv4 one). PlayerIP is set only here, so
            ' later edits to TextBox13 reach the host command only after a restart.
            Dim HostAddresses() As IPAddress = Dns.GetHostEntry(Dns.GetHostName).AddressList
            PlayerIP = If(Array.Find(HostAddresses, Function(a) a.AddressFamily = AddressFamily.InterNetwork), HostAddresses(0)).ToString
        End If

        'автоматическая запись ярлыка в реестр
        If CheckBox4.Checked = True Then
            ' This is the same Run key write as in CheckBox4_CheckedChanged; repeating it on each
            ' start keeps the entry pointing at the program's current folder.
            Dim WSH_Avtoload As String
            Dim Shell As Object
            WSH_Avtoload = Application.StartupPath & "\" & "FlatOut2_Manager.exe"
            Shell = CreateObject("WScript.Shell")
            Shell.RegWrite("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\" & "FlatOut2_Manager.exe", WSH_Avtoload)
        End If

        ' Form opacity above 1 is clamped, so 100 gives a fully opaque window.
        If CheckBox5.Checked = False Then
            Me.WindowState = FormWindowState.Normal
            Me.Opacity = 100
        End If

        Dim Savegame1 As String
        Dim Savegame2 As String
        Dim Savegame3 As String
        Dim Savegame4 As String
        Dim Savegame5 As String
        Dim Savegame6 As String
        Dim Savegame7 As String
        Dim Savegame8 As String
        ' The eight paths differ only in the three-digit slot number, and that slot number (1 to
        ' 8) also starts each ComboBox1 entry.
        Savegame1 = Application.StartupPath & "\" & "Savegame\player001.sav"
        Savegame2 = Application.StartupPath & "\" & "Savegame\player002.sav"
        Savegame3 = Application.StartupPath & "\" & "Savegame\player003.sav"
        Savegame4 = Application.StartupPath & "\" & "Savegame\player004.sav"
        Savegame5 = Application.StartupPath & "\" & "Savegame\player005.sav"
        Savegame6 = Application.StartupPath & "\" & "Savegame\player006.sav"
        Savegame7 = Application.StartupPath & "\" & "Savegame\player007.sav"
        Savegame8 = Application.StartupPath & "\" & "Savegame\player008.sav"

        ' The name is built from 14 reads at byte offsets 4, 6, ..., 30. Each read decodes 5
        ' characters as UTF-8, so the windows overlap and 70 characters are appended in all.
        ' DiscardBufferedData is needed after each Seek; otherwise the reader would return
        ' characters buffered from the previous position.
        If File.Exists(Savegame1) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame1)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox7.Text = TextBox7.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ' Only slot 1 sets Player, which is used in the greeting and in messages. The name
            ' also stays in TextBox7, the chat name sent with CONNECT. Without slot 1, the host
            ' name is used for both.
            Player = TextBox7.Text
            ComboBox1.Items.Add("1" & " " & Player)
            sr.Close()
        Else
            Player = Dns.GetHostName
            TextBox7.Text = Player
        End If
        ' TextBox12 receives a copy of the chat name as loaded, so later changes to TextBox7, such
        ' as those made on REFUSE, do not reach it.
        TextBox12.Text = TextBox7.Text

        ' Slots 2 to 8 use TextBox14 as scratch space and clear it after each entry so that names
        ' don't run together; these slots leave Player unchanged.
        If File.Exists(Savegame2) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame2)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("2" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame3) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame3)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("3" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame4) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame4)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("4" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame5) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame5)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("5" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame6) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame6)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("6" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame7) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame7)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("7" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        If File.Exists(Savegame8) Then
            Dim fs As IO.Stream
            Dim sr As StreamReader
            Dim buff(4) As Char
            fs = File.OpenRead(Savegame8)
            sr = New StreamReader(fs, Encoding.UTF8)
            Dim a1 As Integer
            For a1 = 4 To 30 Step 2
                sr.BaseStream.Seek(a1, SeekOrigin.Begin)
                sr.Read(buff, 0, 5)
                TextBox14.Text = TextBox14.Text + New String(buff)
                sr.DiscardBufferedData()
            Next a1
            ComboBox1.Items.Add("8" & " " & TextBox14.Text)
            TextBox14.Text = ""
            sr.Close()
        End If

        ' Month and day are not zero-padded, so month 3, day 7 gives ".3.7_" before the host name;
        ' Timer1_Tick appends ".xml".
        TextBox1.Text = Date.Now.Year & "." & Date.Now.Month & "." & Date.Now.Day & "_" & Dns.GetHostName

        'Добавление файлов в CheckedListBox
        Dim DirInfo As DirectoryInfo
        Dim FileSys() As FileSystemInfo
        Dim BfsName As String
        Dim PatchFile As String
        Dim i As Integer

        BfsName = Application.StartupPath
        DirInfo = New DirectoryInfo(BfsName)
        ' Only *.bfs names in the program folder are listed. The four archives excluded below
        ' never appear, so they cannot be unchecked; Button18 writes patch1.bfs on its own.
        FileSys = DirInfo.GetFileSystemInfos("*.bfs")
        For i = 0 To FileSys.GetUpperBound(0)
            If FileSys(i).Name <> "patch1.bfs" And FileSys(i).Name <> "fo2a.bfs" And FileSys(i).Name <> "fo2b.bfs" And FileSys(i).Name <> "fo2c.bfs" Then
                CheckedListBox1.Items.Add(FileSys(i).Name)
            End If
        Next


        'Проставление стартовых галок
        PatchFile = Application.StartupPath & "\" & "patch"
        ' Each line of the patch file that exactly matches a list entry (case included) checks
        ' that entry, and names not in the list, such as patch1.bfs, are ignored. The loop ends at
        ' the first empty line or at end of file, because Nothing = "" is True in Visual Basic
        ' string comparison.
        If System.IO.File.Exists(PatchFile) = True Then
            Dim StrReaderPatchFile As StreamReader = System.IO.File.OpenText(PatchFile)
            Dim PatchFileStroka As String = StrReaderPatchFile.ReadLine()
            Dim b As Integer
            Do Until PatchFileStroka = ""
                For b = 0 To CheckedListBox1.Items.Count - 1
                    If CheckedListBox1.GetItemText(CheckedListBox1.Items(b)) = PatchFileStroka Then
                        CheckedListBox1.SetItemChecked(b, True)
                    End If
                Next
                PatchFileStroka = StrReaderPatchFile.ReadLine()
            Loop
            StrReaderPatchFile.Close()
        End If

        Dim PlayerMes As String
        ' The first upper bound that the hour is below picks the greeting: hour 17 is not below 8
        ' or 16 but is below 19, so it gets the third greeting; hours 22 and 23 reach Case Else.
        Select Case TimeOfDay.Hour

            Case Is < 8
                PlayerMes = "Дай поспать программе, "
            Case Is < 16
                PlayerMes = "Работать надо, а не в игрушки играть, "
            Case Is < 19
                PlayerMes = "Чета охота погонять, "
            Case Is < 22
                PlayerMes = "Пора бы кого-нибудь обогнать, "
            Case Else
                PlayerMes = "Плохо ездить не запретишь, "

        End Select

        Label1.Text = PlayerMes & Player & "!"

        ' Within this form ChatIP is set only here, so an edited TextBox10 is used for reconnects
        ' only after a restart.
        ChatIP = TextBox10.Text
        ' This is the first connection attempt. If it fails, DoWork swallows the error and Timer2
        ' retries while Button32 stays disabled.
        BackgroundWorker1.RunWorkerAsync()

        ' When Load finishes while the clock's seconds field is 49, the program shows a message
        ' and exits instead of staying open.
        If Date.Now.Second = 49 Then
            Beep()
            MessageBox.Show("Программа не хочет работать, пока " & Player & "!", "Ленивое окно")
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' DISCONNECT is sent only while Button32 shows the chat as online. The settings are then
    ''' written back from the same controls Load fills and saved in one call at the end.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        If Button32.Enabled = True Then
            SendData("DISCONNECT")
        End If



        If RadioButton5.Checked = True Then
            Settings1.Default.ClientServer = True
        Else
            Settings1.Default.ClientServer = False
        End If
        'true - Client False - Server

        If RadioButton1.Checked = True Then
            Settings1.Default.LanGame = True
        Else
            Settings1.Default.LanGame = False
        End If
        'true - cо всеми False  - в одиночку

        Settings1.Default.Profile = ComboBox1.Text

        ' With ElseIf, SaveXML stays as it was if neither button is checked; the password setting
        ' below works the same way.
        If RadioButton3.Checked = True Then
            Settings1.Default.SaveXML = True
        ElseIf RadioButton4.Checked = True Then
            Settings1.Default.SaveXML = False
        End If
        'true - осуществлять False  - нет

        If RadioButton14.Checked = True Then
            Settings1.Default.PassWord = True
        ElseIf RadioButton13.Checked = True Then
            Settings1.Default.PassWord = False
        End If
        'true - пользовательский False  - без пароля

        Settings1.Default.TimeOut = TextBox2.Text

        ' The address is saved from TextBox10 rather than ChatIP, so an edited address takes
        ' effect on the next start.
        Settings1.Default.ChatIP = TextBox10.Text

        If CheckBox1.Checked = True Then
            Settings1.Default.Sleep = True
        Else
            Settings1.Default.Sleep = False
        End If

        If CheckBox4.Checked = True Then
            Settings1.Default.AutoLoad = True
        Else
            Settings1.Default.AutoLoad = False
        End If

        If CheckBox5.Checked = True Then
            Settings1.Default.WindowstateMin = True
        Else
            Settings1.Default.WindowstateMin = False
        End If

        If CheckBox3.Checked = True Then
            Settings1.Default.HandIP = True
        Else
            Settings1.Default.HandIP = False
        End If

        Settings1.Default.MyIP = TextBox13.Text

        Settings1.Default.FontColor = ComboBox3.Text
        Settings1.Default.Save()
    End Sub

    ''' <summary>
    ''' The working directory is set to the program folder so that relative paths resolve there. The
    ''' command run is Label4's text as last built by Timer1_Tick, prefixed with the program folder
    ''' so the executable becomes an absolute path.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Directory.SetCurrentDirectory(Application.StartupPath)
        Shell(Application.StartupPath & "\" & Label4.Text, AppWinStyle.MinimizedFocus)

    End Sub

    ''' <summary>
    ''' Each tick rebuilds the whole command line from the controls and enables or disables the
    ''' controls each mode uses, so Label4 always shows what Button3 will launch. Example: in client
    ''' mode with profile "1 Racer", no password, no export, timeout 30 and selected entry E, the
    ''' tail is "-profilenr=1 Racer -lan -join_timeout=30 -join=E".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim ConnectCommand As String = "FlatOut2.exe -profilenr="
        ' profilenr is the whole ComboBox1 text, so an entry picked from the list carries its name
        ' after the slot number.
        Dim profilenr As String = ComboBox1.Text
        Dim savepassword As String
        Dim password As String
        Dim autosave As String
        Dim AutosaveName As String
        Dim JoinIP As String
        Dim JoinCommand As String
        Dim JoinTimeOut As String
        Dim HostCommand As String
        Dim HostIP As String

        If RadioButton13.Checked = True Then
            TextBox3.Enabled = False
            savepassword = ""
            password = ""
        ElseIf RadioButton14.Checked = True Then
            TextBox3.Enabled = True
            savepassword = " -password="
            password = TextBox3.Text
        End If

        ' The export switch and the ".xml" part are joined with nothing between them, so
        ' TextBox1's name is followed directly by ".xml".
        If RadioButton3.Checked = True Then
            autosave = " -exportstats=" & TextBox1.Text
            AutosaveName = ".xml"
            TextBox1.Enabled = True
        ElseIf RadioButton4.Checked = True Then
            autosave = ""
            AutosaveName = ""
            TextBox1.Enabled = False
        End If

        If RadioButton5.Checked = True Then
            Dim SelBaze As Boolean
            ' Client mode allows launching only with a server entry selected; without a selection,
            ' SelectedItem is Nothing and concatenates as an empty -join value.
            SelBaze = ListBox1.SelectedIndex < 0
            If SelBaze = True Then
                Button3.Enabled = False
            Else
                Button3.Enabled = True
            End If
            GroupBox1.Enabled = False
            GroupBox7.Enabled = True
            ListBox1.Enabled = True
            HostCommand = " -lan"
            JoinTimeOut = " -join_timeout="
            JoinCommand = " -join="
            JoinIP = ListBox1.SelectedItem
            JoinTimeOut = JoinTimeOut & TextBox2.Text
            Label4.Text = ConnectCommand & profilenr & HostCommand & savepassword & password & autosave & AutosaveName & JoinTimeOut & JoinCommand & JoinIP
        ElseIf RadioButton6.Checked = True Then
            Button3.Enabled = True
            GroupBox1.Enabled = True
            GroupBox7.Enabled = False
            ListBox1.Enabled = False
            ' In host mode, RadioButton1 adds -lan to -host, and the public address is PlayerIP as
            ' fixed by Load.
            If RadioButton1.Checked = True Then
                HostCommand = " -host -lan"
            ElseIf RadioButton2.Checked = True Then
                HostCommand = " -host"
            End If

            If RadioButton3.Checked = True Then
                TextBox1.Enabled = True
            ElseIf RadioButton4.Checked = True Then
                TextBox1.Enabled = False
            End If

            HostIP = " -public_addr="
            Label4.Text = ConnectCommand & profilenr & HostCommand & savepassword & password & autosave & AutosaveName & HostIP & PlayerIP
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected entry, then rewrites the whole server list file from ListBox1;
    ''' FileMode.Create truncates the old contents, so the file matches the list. Pressing Delete in
    ''' ListBox1_KeyDown runs the same code.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.Remove(ListBox1.Items(ListBox1.SelectedIndex))
        End If

        Dim InetBase As String
        InetBase = Application.StartupPath & "\" & "FlatOut2_manager_baze.txt"
        Dim myFileStream As New FileStream(InetBase, FileMode.Create)
        Dim myWrite As New StreamWriter(myFileStream)
        Dim myItems As Object
        Dim Count1 As Integer
        For Count1 = 0 To ListBox1.Items.Count - 1
            myItems = ListBox1.Items(Count1)
            myWrite.WriteLine(myItems, 1, 50)
        Next
        myWrite.Close()
        myFileStream.Close()
    End Sub


    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Each link label opens a fixed web page through Process.Start, which hands the address to
        ' the system's default handler.
        System.Diagnostics.Process.Start("http://www.cn.ru/forum/showthread.php?t=151819")

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://rating-site.example/rating.htm")

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://www.cn.ru/forum/showthread.php?t=150836")

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.cn.ru/forum/forumdisplay.php?f=424")

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://racing-league.example/")

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Form2 opens modeless, so this form stays usable and several copies can be open at once.
        Dim A As New Form2()
        A.Show()
    End Sub

    ''' <summary>
    ''' Writes the patch file that Load and Button19 read: patch1.bfs first, then each checked name
    ''' on its own line. With nothing checked, the file holds patch1.bfs alone.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim PatchFile As String
        PatchFile = Application.StartupPath & "\" & "patch"
        Dim myFileStream As New FileStream(PatchFile, FileMode.Create)
        Dim myWrite As New StreamWriter(myFileStream)
        Dim j As Short

        If CheckedListBox1.CheckedItems.Count > 0 Then
            myWrite.WriteLine("patch1.bfs", 1, 50)
        ElseIf CheckedListBox1.CheckedItems.Count = 0 Then
            myWrite.Write("patch1.bfs", 1, 50)
        End If
        Dim myItems
        For j = 0 To CheckedListBox1.CheckedItems.Count - 1
            myItems = CheckedListBox1.GetItemText(CheckedListBox1.CheckedItems(j))
            ' Only the last checked name goes through Write instead of WriteLine, so the file ends
            ' without a trailing line break.
            If j < CheckedListBox1.CheckedItems.Count - 1 Then
                myWrite.WriteLine(myItems, 1, 50)
            Else
                myWrite.Write(myItems, 1, 50)
            End If
        Next


        myWrite.Close()
        myFileStream.Close()
    End Sub

    ''' <summary>
    ''' Unchecks every entry and reapplies the patch file, dropping unsaved ticks. When the file is
    ''' missing nothing changes, not even the unchecking.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim PatchFile As String
        Dim PatchFileStroka As String


        PatchFile = Application.StartupPath & "\" & "patch"

        If System.IO.File.Exists(PatchFile) = True Then


            Dim StrReaderPatchFile As StreamReader = System.IO.File.OpenText(PatchFile)
            PatchFileStroka = StrReaderPatchFile.ReadLine()

            Dim b As Short
            For b = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemChecked(b, False)
            Next
            Do Until PatchFileStroka = ""
                For b = 0 To CheckedListBox1.Items.Count - 1
                    If CheckedListBox1.GetItemText(CheckedListBox1.Items(b)) = PatchFileStroka Then
                        CheckedListBox1.SetItemChecked(b, True)
                    End If
                Next
                PatchFileStroka = StrReaderPatchFile.ReadLine()
            Loop
            StrReaderPatchFile.Close()
        End If
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The message depends on the clock: second 17 or seconds 0 to 8 show the first message,
        ' any other second the second one.
        If Date.Now.Second = 17 Or Date.Now.Second < 9 Then
            MessageBox.Show("Кто курит - тот кончает раком, кто не курит - тот оттягивает свой конец", "Минздрав предупреждает")
        Else
            MessageBox.Show("Ненужная кнопка", "Ненужное окно")
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim A As New Form4()
        A.Show()
    End Sub

    ''' <summary>
    ''' A tray click toggles between minimized with zero opacity and normal, opaque and activated;
    ''' any other state, such as maximized, is left alone.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick

        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Minimized
            Me.Opacity = 0
        ElseIf Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
            Me.Opacity = 100
            Me.Activate()
        End If

    End Sub


    ''' <summary>
    ''' KeyData includes modifier keys, so Delete or Insert pressed together with Shift or Ctrl
    ''' matches neither branch.
    ''' </summary>
    Public Sub ListBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyDown
        If e.KeyData = Keys.Delete Then
            If ListBox1.SelectedIndex >= 0 Then
                ListBox1.Items.Remove(ListBox1.Items(ListBox1.SelectedIndex))
            End If
            Dim InetBase As String
            InetBase = Application.StartupPath & "\" & "FlatOut2_manager_baze.txt"
            Dim myFileStream As New FileStream(InetBase, FileMode.Create)
            Dim myWrite As New StreamWriter(myFileStream)
            Dim myItems As Object
            Dim Count1 As Short
            For Count1 = 0 To ListBox1.Items.Count - 1
                myItems = ListBox1.Items(Count1)
                myWrite.WriteLine(myItems, 1, 50)
            Next
            myWrite.Close()
            myFileStream.Close()
        End If
        If e.KeyData = Keys.Insert Then
            Dim A2 As New Form2()
            A2.Show()
        End If
    End Sub


    ''' <summary>
    ''' Refresh reloads the pages the first two browsers already show; WebBrowser9 is sent to the
    ''' statistics page, as DisplayText also does for each chat line.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        WebBrowser1.Refresh()
        WebBrowser2.Refresh()
        Me.WebBrowser9.Navigate("http://racing-league.example/statistics/")
    End Sub
    ''' <summary>
    ''' Each outgoing message ends with CR alone, while DoRead splits incoming ones on CR LF. A new
    ''' StreamWriter (UTF-8 by default) wraps the stream on each call and is flushed but not closed,
    ''' so the network stream stays open. It is called both from the window's thread and from
    ''' BackgroundWorker1_DoWork.
    ''' </summary>
    Private Sub SendData(ByVal data As String)
        Dim writer As New IO.StreamWriter(client.GetStream())
        writer.Write(data & ControlChars.Cr)
        writer.Flush()
    End Sub
    Private Sub DoRead(ByVal ar As IAsyncResult)
        Try
            ' The read ends on a pool thread. DoRead goes on on the window's thread, which owns the
            ' controls and makes the other writes to the stream.
            If Me.InvokeRequired Then
                Me.BeginInvoke(New AsyncCallback(AddressOf DoRead), ar)
                Exit Sub
            End If
            ' EndRead returns 0 when the server closes the connection; the branch below then goes
            ' offline, which lets Timer2 start a reconnect.
            Dim intCount As Integer = client.GetStream().EndRead(ar)

            If intCount < 1 Then

                Me.Label21.Text = "Offline"
                Me.Label21.BackColor = Color.LightCoral
                Me.Button32.Enabled = False

                ListBox3.Items.Clear()

                Exit Sub
            End If
            ' Each message ends in CR LF. A read may hold several messages or a part of one: the text
            ' after the last CR LF waits in readPending, and readDecoder keeps a character that the
            ' read cuts in two.
            Dim chars(intCount) As Char
            ' Example: with readPending empty and the bytes "CHAT|hi" CR LF "LIST", the split
            ' gives "CHAT|hi" and "LIST"; the first is processed and "LIST" waits for the rest of
            ' its message.
            readPending &= New String(chars, 0, readDecoder.GetChars(readBuffer, 0, intCount, chars, 0))
            Dim strMessages() As String = readPending.Split(New String() {ControlChars.CrLf}, StringSplitOptions.None)
            readPending = strMessages(strMessages.Length - 1)
            For m As Integer = 0 To strMessages.Length - 2
                ProcessCommands(strMessages(m))
            Next

            ' Reading is re-armed only after the messages have been handled. The chain of reads
            ' stops after a zero-byte read or any exception.
            client.GetStream().BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf DoRead, Nothing)

        Catch ex As Exception

            ' Any exception goes offline without clearing ListBox3, and Timer2 then reconnects.
            Me.Label21.Text = "Offline"
            Me.Label21.BackColor = Color.LightCoral
            Me.Button32.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' The field before the first "|" picks the action, and unknown commands are ignored. Fields
    ''' beyond those a case reads are dropped, so "CHAT|a|b" shows only "a".
    ''' </summary>
    Private Sub ProcessCommands(ByVal strMessage As String)

        Dim arrMessage() As String = strMessage.Split(New Char() {"|"c})

        Select Case arrMessage(0)

            ' JOIN marks the chat online and requests the user list, whose LISTUSERS reply refills
            ' ListBox3 after the clear.
            Case "JOIN"
                ListBox3.Items.Clear()
                SendData("REQUESTUSERS")
                Me.Button32.Enabled = True
                Me.Label21.Text = "Online"
                Me.Label21.BackColor = Color.PaleGreen
            Case "CHAT"
                DisplayText(arrMessage(1) & ControlChars.CrLf)
            Case "REFUSE"
                ' REFUSE appends a character to the chat name in TextBox7 and sends CONNECT again
                ' with the new name, so repeated refusals keep lengthening it.
                Me.TextBox7.Text = Me.TextBox7.Text + "Ж"
                SendData("CONNECT" & "|" & Me.TextBox7.Text)
                Me.Button32.Enabled = True
                Me.Label21.Text = "Online"
                Me.Label21.BackColor = Color.PaleGreen
                System.Windows.Forms.MessageBox.Show("Переподключено! Включен Ж режим. Желательно перезайти")

            Case "LISTUSERS"
                ListUsers(arrMessage)
            Case "BROAD"
                DisplayText("ServerMessage: " & arrMessage(1) & ControlChars.CrLf)
            Case "BAN"
                ' DisplayText runs first, so it briefly sets the online state and sends
                ' REQUESTUSERS; the lines below undo the online state. Stopping Timer2 prevents
                ' automatic reconnects, and within this form only Load enables Timer2.
                DisplayText("Вы временно отключены от чата" & ControlChars.CrLf)
                Me.Timer2.Enabled = False
                Me.Label21.Text = "Offline"
                Me.Label21.BackColor = Color.LightCoral
                Me.Button32.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' Besides writing the text, each call reloads WebBrowser9, switches to online, clears ListBox3
    ''' and sends REQUESTUSERS. So every chat line, broadcast or own message costs one user list
    ''' round trip.
    ''' </summary>
    Private Sub DisplayText(ByVal text As String)
        Me.colorVAR(text)
        Me.RichTextBox1.ScrollToCaret()
        Me.WebBrowser9.Navigate("http://racing-league.example/statistics/")
        If Not Me.Button32.Enabled Then
            Me.Button32.Enabled = True
            Me.Label21.Text = "Online"
            Me.Label21.BackColor = Color.PaleGreen
        End If
        ListBox3.Items.Clear()
        SendData("REQUESTUSERS")

    End Sub


    ''' <summary>
    ''' Index 0 holds the command name, so entries start at 1: "LISTUSERS|a|b" adds a and b. Items
    ''' are appended to what ListBox3 already holds, which is why the senders of REQUESTUSERS clear
    ''' it first.
    ''' </summary>
    Private Sub ListUsers(ByVal users() As String)

        For i As Integer = 1 To users.Length - 1
            ListBox3.Items.Add(users(i))
        Next

    End Sub

    ''' <summary>
    ''' The text is shown locally before it is sent, and both copies are prefixed with the colour
    ''' tag chosen in ComboBox3, which colorVAR removes and turns into a colour. An empty text box
    ''' sends nothing.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If Me.TextBox9.Text = "" Then
            Exit Sub
        End If
        DisplayText("You say: " & ComboBox3.Text + Me.TextBox9.Text + ControlChars.CrLf)
        SendData("CHAT" & "|" & Me.ComboBox3.Text + Me.TextBox9.Text)
        Me.TextBox9.Text = ""
        Me.TextBox9.Focus()
    End Sub
    Public Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        If e.KeyData = Keys.Enter Then

            ' Enter sends only while Button32 is enabled, the same condition under which the
            ' button can be clicked.
            If Not Me.TextBox9.Text = "" And Me.Button32.Enabled Then
                DisplayText("You say: " & Me.ComboBox3.Text + Me.TextBox9.Text + ControlChars.CrLf)
                SendData("CHAT" & "|" & Me.ComboBox3.Text + Me.TextBox9.Text)
                Me.TextBox9.Text = ""
                Me.TextBox9.Focus()
            End If

        End If
    End Sub


    ''' <summary>
    ''' For each tag listed in ComboBox3, the loop searches the text, removes every occurrence of
    ''' the tag with Replace, and sets SelectionColor with the caret at the end of RichTextBox1, so
    ''' the colour applies to the text appended below. Example: "[red]hi" CR LF has the tag at
    ''' position 1, becomes "hi" CR LF and is drawn red; the next search finds nothing and the Do
    ''' loop ends. The search position carries over from one tag to the next.
    ''' </summary>
    Private Sub colorVAR(ByVal text As String)

        Dim varstr As String
        Dim istr As String
        Dim instring As Long
        Dim instrvalue As Long
        instrvalue = 1
        Dim j As Integer

        For j = 0 To ComboBox3.Items.Count - 1
            varstr = ComboBox3.Items(j)
            Do While instrvalue < Len(text)
                istr = Mid(text, instrvalue, Len(text))
                instring = InStr(istr, varstr)
                instrvalue = instrvalue + instring
                If instring <> 0 Then
                    RichTextBox1.SelectionStart = RichTextBox1.TextLength
                    text = Replace(text, varstr, "")
                    Me.RichTextBox1.SelectionLength = Len(text)
                    Select Case varstr
                        Case "[black]"
                            Me.RichTextBox1.SelectionColor = Color.Black
                        Case "[gray]"
                            Me.RichTextBox1.SelectionColor = Color.Gray
                        Case "[red]"
                            Me.RichTextBox1.SelectionColor = Color.Red
                        Case "[brown]"
                            Me.RichTextBox1.SelectionColor = Color.Brown
                        Case "[green]"
                            Me.RichTextBox1.SelectionColor = Color.Green
                        Case "[skyblue]"
                            Me.RichTextBox1.SelectionColor = Color.SkyBlue
                        Case "[blue]"
                            Me.RichTextBox1.SelectionColor = Color.Blue
                        Case "[indigo]"
                            Me.RichTextBox1.SelectionColor = Color.Indigo
                        Case "[magenta]"
                            Me.RichTextBox1.SelectionColor = Color.Magenta
                        Case "[violet]"
                            Me.RichTextBox1.SelectionColor = Color.DarkViolet

                    End Select
                Else
                    Exit Do
                End If
            Loop
        Next
        ' Hour and minute are not zero-padded, so 9:05 prints "[9:5] ".
        Me.RichTextBox1.AppendText("[" & Date.Now.Hour & ":" & Date.Now.Minute & "] " & text)

        ' The balloon shows the message without its timestamp, and only while minimized with
        ' CheckBox1 unchecked.
        If Me.CheckBox1.Checked = False And Me.WindowState = FormWindowState.Minimized Then
            NotifyIcon1.BalloonTipText = text
            NotifyIcon1.ShowBalloonTip(2)
        End If

    End Sub


    ''' <summary>
    ''' RunWorkerAsync throws while the previous attempt is still running; the empty Catch drops
    ''' that exception, so the next tick simply tries again.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Not Me.Button32.Enabled Then
            Try
                BackgroundWorker1.RunWorkerAsync()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This only toggles whether TextBox13 can be edited; PlayerIP is not recomputed.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Me.CheckBox3.Checked = True Then
            Me.TextBox13.Enabled = True
        Else
            Me.TextBox13.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes or deletes a value under the current user's Run key pointing at the program's
    ''' executable, so Windows starts it at logon while the box is checked. It also runs when Load
    ''' sets the checkbox.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            Dim WSH_Avtoload As String
            Dim Shell As Object
            WSH_Avtoload = Application.StartupPath & "\" & "FlatOut2_Manager.exe"
            Shell = CreateObject("WScript.Shell")
            Shell.RegWrite("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\" & "FlatOut2_Manager.exe", WSH_Avtoload)
        ElseIf CheckBox4.Checked = False Then
            Dim Shell As Object
            Shell = CreateObject("WScript.Shell")
            Shell.RegDelete("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\" & "FlatOut2_Manager.exe")
        End If
    End Sub

    ''' <summary>
    ''' Runs on a pool thread. It replaces client, arms the first read and sends CONNECT with the
    ''' chat name from TextBox7. Any failure, such as an unreachable server, is swallowed and leaves
    ''' the chat offline, and Timer2 retries.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            ' The connection that went offline is closed before the new one takes its place.
            If client IsNot Nothing Then client.Close()
            client = New TcpClient(ChatIP, PORT_NUM)
            ' Clearing the framing state keeps leftover text or bytes from the old connection out
            ' of the first message on the new one.
            readPending = ""
            readDecoder.Reset()
            client.GetStream().BeginRead(readBuffer, 0, READ_BUFFER_SIZE, AddressOf DoRead, Nothing)

            SendData("CONNECT" & "|" & Me.TextBox7.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a minimized window at zero opacity when focus leaves, and keeps a normal one opaque.
    ''' </summary>
    Private Sub Form1_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If Me.WindowState = FormWindowState.Normal Then
            Me.Opacity = 100
        Else
            Me.Opacity = 0
        End If
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Reads request READ_BUFFER_SIZE bytes, while readBuffer has one more element because a Visual
    ''' Basic array declaration gives its upper index.
    ''' </summary>
    Const READ_BUFFER_SIZE As Integer = 4096 - 16
    ''' <summary>
    ''' The chat server is always contacted on this fixed port, at the address in ChatIP.
    ''' </summary>
    Const PORT_NUM As Integer = 10000
    Dim client As TcpClient
    Dim readBuffer(READ_BUFFER_SIZE) As Byte
    ''' <summary>
    ''' readPending and readDecoder carry an unfinished message and a split UTF-8 character from one
    ''' read to the next; DoWork resets both for each new connection.
    ''' </summary>
    Dim readPending As String = ""
    Dim readDecoder As Decoder = Encoding.UTF8.GetDecoder()


End Class
