Imports System.Net
Imports System.Net.Sockets

' shared/PROJECT.md の仕事ごとに一つ
Public Class JobTests

    ' ボタンと、ループバックから戻るはずの行の表を順に確かめる
    Private Sub Walk(ByVal s As Session, ByVal table As Object(,))
        ' Each row pairs a button with the line it should send. The loopback echoes the command
        ' back, so Reply returns it as the newest received entry, or returns whatever arrived (or
        ' an empty string) after five seconds, which the assertion then shows.
        For i As Integer = 0 To table.GetUpperBound(0)
            Assert.Equal(table(i, 1), s.Reply(DirectCast(table(i, 0), Button), table(i, 1)))
        Next
    End Sub

    <Fact>
    Public Sub Job01_StartOpensWindowAndScans()
        Using s As New Session()
            ' Session has made the temporary folder current, with only the COM3 link in it, so
            ' COM3 is the only name the startup scan can open.
            Assert.Equal("ＡＴコマンドツール Ver 0.01", s.Form.Text)
            Assert.Equal({"COM3"}, s.Form.cmbPortNames.Items.Cast(Of String)())
            Assert.StartsWith("ポート検索終了。", s.Form.lblStatus.Text)
            ' Before connecting, the AT button Button23 is off and Button1, which Session.Connect
            ' presses, is on.
            Assert.False(s.Form.Button23.Enabled)
            Assert.True(s.Form.Button1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Job02_PortScanListsPortsThatOpen()
        Using s As New Session()
            ' The list is cleared first, so only a fresh scan by Button3 can put COM3 back.
            s.Form.cmbPortNames.Items.Clear()
            s.Click(s.Form.Button3)
            Assert.Equal({"COM3"}, s.Form.cmbPortNames.Items.Cast(Of String)())
            Assert.Contains("COM3は,使用可能です。", s.Form.lblStatus.Text)
            ' The scan opens ports only to try them and leaves SerialPort1 closed.
            Assert.False(s.Form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub Job03_ConnectDisconnectReconnect()
        Using s As New Session()
            s.Connect()
            Assert.True(s.Form.TabControl1.Enabled)
            Assert.Equal("AT", s.Reply(s.Form.Button23, "AT"))
            ' Button2 disconnects, and the port, the tab control and Button23 must all go back to
            ' their closed state.
            s.Click(s.Form.Button2)
            Assert.False(s.Form.SerialPort1.IsOpen)
            Assert.False(s.Form.TabControl1.Enabled)
            Assert.False(s.Form.Button23.Enabled)
            ' ストップビットが空なら 1 で開く
            s.Form.CmbStop.SelectedIndex = -1
            s.Connect()
            Assert.Equal(IO.Ports.StopBits.One, s.Form.SerialPort1.StopBits)
            Assert.Equal("AT", s.Reply(s.Form.Button23, "AT"))
        End Using
    End Sub

    <Fact>
    Public Sub Job04_ReceivedLinesAreTimestampedNewestOnTop()
        Using s As New Session()
            s.Connect()
            ' Writing straight to the port puts both lines through the loopback; waiting for L2
            ' ensures both have been logged, newest first.
            Assert.Equal("L2", s.Reply(Sub() s.Form.SerialPort1.Write("L1" & vbCrLf & "L2" & vbCrLf), "L2"))
            Assert.Equal({"L2", "L1"}, s.Entries())
            ' The newest entry starts the status text: a time ending h:mm:ss, then the receive
            ' mark, two tabs, the line and CR LF.
            Assert.Matches("^\S.*\d:\d\d:\d\d受信:\t\tL2\r\n", s.Form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job05_FreeCommandAndClear()
        Using s As New Session()
            s.Connect()
            s.Form.TextBox1.Text = "AT+CWLAP"
            Assert.Equal("AT+CWLAP", s.Reply(s.Form.Button5, "AT+CWLAP"))
            s.Form.TextBox1.Text = "ATE0"
            ' Enter in TextBox1 must send the same thing that Button5 sends.
            Assert.Equal("ATE0", s.Reply(Sub() s.PressEnter(s.Form.TextBox1), "ATE0"))
            s.Click(s.Form.Button87)
            Assert.Equal("", s.Form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Job06_ModuleCommands()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            ' Several buttons share a command, for example Button23 and Button29 both send AT.
            ' Button4 and Button33 send +++ without a line end, yet it still comes back as its own
            ' entry because the receive side splits +++ out.
            Walk(s, New Object(,) {
                {f.Button23, "AT"}, {f.Button29, "AT"}, {f.Button4, "+++"}, {f.Button33, "+++"},
                {f.Button6, "AT+RST"}, {f.Button35, "AT+RST"}, {f.Button80, "AT+RST"},
                {f.Button7, "AT+GMR"}, {f.Button81, "AT+GMR"}, {f.Button8, "AT+RESTORE"},
                {f.Button9, "ATE1"}, {f.Button10, "ATE0"}, {f.Button11, "AT+GSLP=10"}, {f.Button12, "AT+GSLP=600"},
                {f.Button25, "AT+SYSRAM?"}, {f.Button26, "AT+SYSADC?"}})
        End Using
    End Sub

    <Fact>
    Public Sub Job07_UartSettings()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            ' The combos are left as they were after connecting, so all three setters produce
            ' 19200,8,1,0,0; Button76 reads the separate combos ending in 1 and writes only the
            ' DEF form.
            Walk(s, New Object(,) {
                {f.Button13, "AT+UART_CUR?"}, {f.Button14, "AT+UART_DEF?"},
                {f.Button15, "AT+UART_CUR=19200,8,1,0,0"}, {f.Button16, "AT+UART_DEF=19200,8,1,0,0"},
                {f.Button76, "AT+UART_DEF=19200,8,1,0,0"}})
        End Using
    End Sub

    <Fact>
    Public Sub Job08_WiFi()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            f.TextBox2.Text = "localhost"
            f.txtSSID.Text = "ap"
            f.txtPasswd.Text = "pw"
            f.txtSSID1.Text = "ap1"
            f.txtPasswd1.Text = "pw1"
            Walk(s, New Object(,) {
                {f.Button32, "AT+CWMODE=1"}, {f.Button31, "AT+CWMODE=2"}, {f.Button30, "AT+CWMODE=3"}, {f.Button77, "AT+CWMODE=1"},
                {f.Button21, "AT+CWLAP"}, {f.Button22, "AT+CIFSR"}, {f.Button83, "AT+CIFSR"},
                {f.Button20, "AT+PING=""localhost"""}, {f.Button27, "AT+CWJAP_CUR?"}, {f.Button28, "AT+CWJAP_DEF?"},
                {f.Button17, "AT+CWJAP_CUR=""ap"",""pw"""}, {f.Button18, "AT+CWJAP_DEF=""ap"",""pw"""},
                {f.Button78, "AT+CWJAP_DEF=""ap1"",""pw1"""}})
            ' Enter in TextBox2 sends the same ping that Button20 sends.
            Assert.Equal("AT+PING=""localhost""", s.Reply(Sub() s.PressEnter(f.TextBox2), "AT+PING=""localhost"""))
        End Using
    End Sub

    <Fact>
    Public Sub Job09_Passthrough()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            f.txtSvName.Text = "localhost"
            f.txtSvr1.Text = "localhost"
            ' Button19 sends two commands. After waiting for AT+CIPSEND, the entry just before it
            ' must be AT+CIPMODE=1, so passthrough mode is set first.
            Assert.Equal("AT+CIPSEND", s.Reply(f.Button19, "AT+CIPSEND"))
            Assert.Equal("AT+CIPMODE=1", s.Entries()(1))
            ' Only the server names are set, so 1002, TCP and 0 come from the form's own field
            ' values.
            Walk(s, New Object(,) {
                {f.Button34, "AT+CIPMODE=0"}, {f.Button24, "AT+CIPMODE?"},
                {f.Button36, "AT+SAVETRANSLINK=1,""localhost"",1002,""TCP"",0"},
                {f.Button79, "AT+SAVETRANSLINK=1,""localhost"",1002,""TCP"",0"},
                {f.Button75, "AT+SAVETRANSLINK=0"}, {f.Button82, "AT+SAVETRANSLINK=0"}})
        End Using
    End Sub

    <Fact>
    Public Sub Job10_IoControl()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            f.txtPinNo.Text = "4"
            f.txtPinMode.Text = "3"
            f.txtPinPull.Text = "1"
            f.txtReqPin.Text = "5"
            ' txtPinNo, txtPinMode and txtPinPull fill AT+SYSIOSETCFG in that order, and txtReqPin
            ' alone feeds AT+SYSIOGETCFG.
            Walk(s, New Object(,) {{f.Button37, "AT+SYSIOSETCFG=4,3,1"}, {f.Button38, "AT+SYSIOGETCFG=5"}})
            Dim pins As String() = {"4", "5", "12", "13", "14", "15"}
            ' Each inner array holds one command's buttons in the same order as pins. For example,
            ' g 3 and p 2 pick Button47, which must send AT+SYSGPIOWRITE=12,1.
            Dim groups As Button()() = {
                New Button() {f.Button69, f.Button70, f.Button71, f.Button72, f.Button73, f.Button74},
                New Button() {f.Button68, f.Button67, f.Button66, f.Button65, f.Button64, f.Button63},
                New Button() {f.Button62, f.Button61, f.Button60, f.Button59, f.Button58, f.Button57},
                New Button() {f.Button39, f.Button44, f.Button47, f.Button50, f.Button53, f.Button56},
                New Button() {f.Button40, f.Button43, f.Button46, f.Button49, f.Button52, f.Button55},
                New Button() {f.Button41, f.Button42, f.Button45, f.Button48, f.Button51, f.Button54}}
            Dim lines As String() = {"AT+SYSIOSETCFG={0},3,0", "AT+SYSGPIODIR={0},1", "AT+SYSGPIODIR={0},0",
                "AT+SYSGPIOWRITE={0},1", "AT+SYSGPIOWRITE={0},0", "AT+SYSGPIOREAD={0}"}
            For g As Integer = 0 To groups.Length - 1
                For p As Integer = 0 To pins.Length - 1
                    Dim expected As String = String.Format(lines(g), pins(p))
                    Assert.Equal(expected, s.Reply(groups(g)(p), expected))
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Job11_TcpTestServer()
        Using s As New Session()
            Dim f As Form1 = s.Form
            ' Listening on port 0 lets the system pick a free port number; the probe is stopped at
            ' once so the form's server can bind that number.
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            f.TextBox4.Text = port.ToString()
            s.Click(f.Button84)
            Using client As New TcpClient("127.0.0.1", port)
                Dim ns As NetworkStream = client.GetStream()
                ns.ReadTimeout = 5000
                ' The message ends with LF only, and the form must show it followed by CR LF in
                ' TextBox5, together with the client's address.
                Dim hello As Byte() = Text.Encoding.UTF8.GetBytes("こんにちは" & vbLf)
                ns.Write(hello, 0, hello.Length)
                ' WaitFor keeps pumping window messages, which lets the server's text reach
                ' TextBox5; the current text becomes the failure message.
                Assert.True(s.WaitFor(Function() f.TextBox5.Text.StartsWith("こんにちは" & vbCrLf)), f.TextBox5.Text)
                Assert.Contains("クライアント(127.0.0.1:", f.TextBox5.Text)
                ' Button85 and Enter in TextBox3 must each send the box's text as one line, which
                ' ReadLine receives.
                Dim reader As New StreamReader(ns, Text.Encoding.UTF8)
                f.TextBox3.Text = "reply"
                s.Click(f.Button85)
                Assert.Equal("reply", reader.ReadLine())
                f.TextBox3.Text = "again"
                s.PressEnter(f.TextBox3)
                Assert.Equal("again", reader.ReadLine())
            End Using
            ' Button88 clears TextBox3. Button86 then stops the server, so Button84 is enabled
            ' again and a new connection is refused.
            s.Click(f.Button88)
            Assert.Equal("", f.TextBox3.Text)
            s.Click(f.Button86)
            Assert.True(f.Button84.Enabled)
            Assert.Throws(Of SocketException)(Sub() Call New TcpClient("127.0.0.1", port).Close())
        End Using
    End Sub

    <Fact>
    Public Sub Job12_SettingsSavedOnClose()
        Using s As New Session()
            s.Form.Width = 700
            s.Form.Height = 600
            s.Connect()
            s.Form.txtSSID1.Text = "ap1"
            s.Form.CmbWr2Bauad1.Text = "9600"
            s.Click(s.Form.Button78)
            s.Click(s.Form.Button76)
            s.Form.Close()
            ' settings.cfg is written to Session.Folder, which is the current directory while the
            ' form runs.
            Dim saved As String = File.ReadAllText(Path.Combine(s.Folder, "settings.cfg"))
            ' BaudRate 19200 is never typed by this test, so it must be the form's default
            ' connection speed.
            For Each tag As String In {"<Width>700</Width>", "<Height>600</Height>", "<PortName>COM3</PortName>", "<BaudRate>19200</BaudRate>",
                                       "<Ssid1>ap1</Ssid1>", "<BauRate1>9600</BauRate1>"}
                Assert.Contains(tag, saved)
            Next
        End Using
    End Sub

End Class
