' 仕事が頼る規則と分岐
Public Class RuleTests

    <Fact>
    Public Sub ReceiveSplitsPlusPlusPlusAndUnendedData()
        Using s As New Session()
            s.Connect()
            Dim port = s.Form.SerialPort1
            ' "+++" が改行の後
            Assert.Equal("+++", s.Reply(Sub() port.Write("OK" & vbCrLf & "+++"), "+++"))
            Assert.Equal("OK", s.Entries()(1))
            ' "+++" が改行の前
            Assert.Equal("AT", s.Reply(Sub() port.Write("+++AT" & vbCrLf), "AT"))
            Assert.Equal("+++", s.Entries()(1))
            ' 改行のないデータ
            Assert.Equal("ready", s.Reply(Sub() port.Write("ready"), "ready"))
            ' "+++" の前の文字は、改行があってもなくても先に一行になる
            Assert.Equal("CD", s.Reply(Sub() port.Write("AB+++CD" & vbCrLf), "CD"))
            ' Entries are newest first, so AB was logged before +++ and CD last.
            Assert.Equal({"CD", "+++", "AB"}, s.Entries().Take(3))
            Assert.Equal("+++", s.Reply(Sub() port.Write("XY+++"), "+++"))
            Assert.Equal("XY", s.Entries()(1))
        End Using
    End Sub

    ' 各ボタンのコンボの文字を数値へ。知らない文字は 8, 1, NONE, NOFLOW
    <Fact>
    Public Sub UartCombosTurnIntoNumbers()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            ' Columns are data, stop, parity, flow and the expected tail. Stop 1.5 maps to code 2
            ' and stop 2 to code 3, so the second row gives 8,3,2,2.
            Dim rows As String(,) = {
                {"7", "1.5", "ODD", "RTS", "7,2,1,1"},
                {"8", "2", "EVEN", "CTS", "8,3,2,2"},
                {"x", "x", "x", "RTSCTS", "8,1,0,3"},
                {"x", "1", "NONE", "x", "8,1,0,0"}}
            ' Each row holds a button, its expected prefix, its baud combo and then its data,
            ' stop, parity and flow combos; Button76 uses the combos ending in 1.
            Dim sets As Object(,) = {
                {f.Button15, "AT+UART_CUR=115200,", f.CmbWr2Bauad, f.CmbWr2Data, f.CmbWr2Stop, f.CmbWr2Parity, f.CmbWr2Flow},
                {f.Button16, "AT+UART_DEF=115200,", f.CmbWr2Bauad, f.CmbWr2Data, f.CmbWr2Stop, f.CmbWr2Parity, f.CmbWr2Flow},
                {f.Button76, "AT+UART_DEF=115200,", f.CmbWr2Bauad1, f.CmbWr2Data1, f.CmbWr2Stop1, f.CmbWr2Parity1, f.CmbWr2Flow1}}
            For b As Integer = 0 To sets.GetUpperBound(0)
                ' The elements are Objects, so .Text is resolved at run time on each combo.
                sets(b, 2).Text = "115200"
                For r As Integer = 0 To rows.GetUpperBound(0)
                    For c As Integer = 0 To 3
                        sets(b, 3 + c).Text = rows(r, c)
                    Next
                    ' Button15 with the first row, for example, must send
                    ' AT+UART_CUR=115200,7,2,1,1.
                    Dim expected As String = sets(b, 1) & rows(r, 4)
                    Assert.Equal(expected, s.Reply(DirectCast(sets(b, 0), Button), expected))
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SaveTransLinkProtocols()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            f.txtSvName.Text = "localhost"
            f.txtSvr1.Text = "localhost"
            f.cmbProt.Text = "UDP"
            Assert.Equal("AT+SAVETRANSLINK=1,""localhost"",1002,""UDP"",0", s.Reply(f.Button36, "AT+SAVETRANSLINK=1,""localhost"",1002,""UDP"",0"))
            f.cmbSvrProt1.Text = "UDP"
            Assert.Equal("AT+SAVETRANSLINK=1,""localhost"",1002,""UDP"",0", s.Reply(f.Button79, "AT+SAVETRANSLINK=1,""localhost"",1002,""UDP"",0"))
            ' TCP でも UDP でもないとき: Button36 は送らず、Button79 は TCP で送る
            f.cmbProt.Text = "SCTP"
            s.Click(f.Button36)
            ' The entry just before this AT is still the earlier UDP line, which proves that
            ' Button36 sent nothing for SCTP.
            Assert.Equal("AT", s.Reply(f.Button23, "AT"))
            Assert.Equal("AT+SAVETRANSLINK=1,""localhost"",1002,""UDP"",0", s.Entries()(1))
            f.cmbSvrProt1.Text = "SCTP"
            Assert.Equal("AT+SAVETRANSLINK=1,""localhost"",1002,""TCP"",0", s.Reply(f.Button79, "AT+SAVETRANSLINK=1,""localhost"",1002,""TCP"",0"))
        End Using
    End Sub

    ' 数でないボーレート（Button76）やポート番号（Button79）は、送らず保存もしない
    <Fact>
    Public Sub NonNumbersSendAndSaveNothing()
        Using s As New Session()
            s.Connect()
            Dim f As Form1 = s.Form
            f.CmbWr2Bauad1.Text = "fast"
            f.txtPortNo1.Text = "web"
            ' The exceptions come out of the click, and the single AT entry afterwards shows that
            ' neither button sent anything.
            Assert.Throws(Of FormatException)(Sub() s.Click(f.Button76))
            Assert.Throws(Of InvalidCastException)(Sub() s.Click(f.Button79))
            Assert.Equal("AT", s.Reply(f.Button23, "AT"))
            Assert.Equal({"AT"}, s.Entries())
            f.Close()
            Dim saved As String = File.ReadAllText(Path.Combine(s.Folder, "settings.cfg"))
            ' Empty elements mean the bad values were saved as nothing.
            Assert.Contains("<BauRate1 />", saved)
            Assert.Contains("<SvrPortNo1 />", saved)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsRestoredAtStart()
        Dim xml As String = "<?xml version=""1.0"" encoding=""utf-8""?><SettingsClass>" &
            "<BauRate1>9600</BauRate1><DataBits1>7</DataBits1><ParityBits1>ODD</ParityBits1><StopBits1>2</StopBits1><HandShake1>CTS</HandShake1>" &
            "<SvrProt1>UDP</SvrProt1><SvrPortNo1>2000</SvrPortNo1><Svr1>localhost</Svr1><Ssid1>ap1</Ssid1><Pass1>pw1</Pass1>" &
            "<Width>700</Width><Height>600</Height><PortName>COM3</PortName><BaudRate>115200</BaudRate><DataBits>7</DataBits>" &
            "<ParityBit>EVEN</ParityBit><StopBits>2</StopBits><HandShake>RTS</HandShake></SettingsClass>"
        ' The XML is written to settings.cfg before the form is built, so the form must load it at
        ' startup and fill both the connection combos and the second set of fields.
        Using s As New Session(xml)
            Dim f As Form1 = s.Form
            Assert.Equal({700, 600}, {f.Width, f.Height})
            Assert.Equal({"COM3", "115200", "7", "EVEN", "2", "RTS"},
                         {f.cmbPortNames.Text, f.CmbBauad.Text, f.CmbData.Text, f.CmbParity.Text, f.CmbStop.Text, f.CmbFlow.Text})
            Assert.Equal({"9600", "7", "ODD", "2", "CTS", "ap1", "pw1", "localhost", "2000", "UDP"},
                         {f.CmbWr2Bauad1.Text, f.CmbWr2Data1.Text, f.CmbWr2Parity1.Text, f.CmbWr2Stop1.Text, f.CmbWr2Flow1.Text,
                          f.txtSSID1.Text, f.txtPasswd1.Text, f.txtSvr1.Text, f.txtPortNo1.Text, f.cmbSvrProt1.Text})
        End Using
    End Sub

End Class
