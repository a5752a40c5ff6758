' Implements a main window that opens a serial port, sends commands through a WROOM02 object and
' shows what comes back. Form1_Load restores appSettings from an XML file into the controls, then
' clicks Button3 to scan COM1 to COM30 for ports that open. Button1_Click opens the chosen port
' and, only once Open succeeds, assigns wr2; in this file that is the only assignment, so the
' forwarding button handlers depend on a port having been opened there first.
' SerialPort1_DataReceived runs on a serial worker thread, cuts received text into timestamped
' entries and posts them through BeginInvoke to DisplayText on the UI thread. appSettings is
' shared state: Load fills it, Resize and Button1_Click change it, and Form1_Closed writes it back
' to disk.
Imports System.Threading
Imports System.IO

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' An upper bound of 256 in Visual Basic is inclusive, so this array holds 257 bytes.
    ''' </summary>
    Private recvByte(256) As Byte
    ''' <summary>
    ''' Holds received text that has not yet been split into entries. DataReceived appends to it,
    ''' cuts pieces off the front and empties it at the end of each event.
    ''' </summary>
    Private DataStr As String = ""
    ''' <summary>
    ''' Stays True while Load applies the stored size. Setting Me.Width raises Resize, which would
    ''' otherwise copy the current Height into appSettings.Height before the next line reads the
    ''' stored value.
    ''' </summary>
    Private bootFlag As Boolean = True
    Private SendMsg As String = ""
    ''' <summary>
    ''' The connection state handed to EnableControl: MODE_INI after load, MODE_OPEN after a
    ''' successful open and MODE_CLOSE after close.
    ''' </summary>
    Private mode As APP_MODE = APP_MODE.MODE_INI
    ''' <summary>
    ''' A fresh instance exists from the start, so Resize and Button1_Click can write to it even
    ''' when no settings file exists. Load replaces it when the file is present.
    ''' </summary>
    Private appSettings As SettingsClass = New SettingsClass()
    ''' <summary>
    ''' A relative path, so both loading and saving resolve it against the current working
    ''' directory.
    ''' </summary>
    Private fileName As String = "settings.cfg"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = FormString & " " & VerString
        ' Showing the form here makes it visible while the rest of Load runs, including the port
        ' scan at the end.
        Me.Show()

        Dim xmlSerial As System.Xml.Serialization.XmlSerializer
        xmlSerial = New System.Xml.Serialization.XmlSerializer(GetType(SettingsClass))
        If File.Exists(fileName) Then
            ' UTF-8 without a byte order mark, the same encoding UpdateSettings writes with.
            Dim reader As New StreamReader(fileName, New System.Text.UTF8Encoding(False))
            appSettings = xmlSerial.Deserialize(reader)
            reader.Close()
            ' Both values must be positive. A file saved with a zero size keeps the designer size,
            ' and And evaluates both sides.
            If appSettings.Width > 0 And appSettings.Height > 0 Then
                Me.Width = appSettings.Width
                Me.Height = appSettings.Height
            End If
            ' Each stored string is copied into its control only when it is non-empty, so an empty
            ' value leaves the control's default text in place.
            If appSettings.PortName.Length > 0 Then cmbPortNames.Text = appSettings.PortName
            If appSettings.BaudRate.Length > 0 Then CmbBauad.Text = appSettings.BaudRate
            If appSettings.DataBits.Length > 0 Then CmbData.Text = appSettings.DataBits
            If appSettings.ParityBit.Length > 0 Then CmbParity.Text = appSettings.ParityBit
            If appSettings.StopBits.Length > 0 Then CmbStop.Text = appSettings.StopBits
            If appSettings.HandShake.Length > 0 Then CmbFlow.Text = appSettings.HandShake
            If appSettings.BauRate1.Length > 0 Then CmbWr2Bauad1.Text = appSettings.BauRate1
            If appSettings.DataBits1.Length > 0 Then CmbWr2Data1.Text = appSettings.DataBits1
            If appSettings.ParityBits1.Length > 0 Then CmbWr2Parity1.Text = appSettings.ParityBits1
            If appSettings.StopBits1.Length > 0 Then CmbWr2Stop1.Text = appSettings.StopBits1
            If appSettings.HandShake1.Length > 0 Then CmbWr2Flow1.Text = appSettings.HandShake1
            If appSettings.Ssid1.Length > 0 Then txtSSID1.Text = appSettings.Ssid1
            If appSettings.Pass1.Length > 0 Then txtPasswd1.Text = appSettings.Pass1
            If appSettings.Svr1.Length > 0 Then txtSvr1.Text = appSettings.Svr1
            If appSettings.SvrPortNo1.Length > 0 Then txtPortNo1.Text = appSettings.SvrPortNo1
            If appSettings.SvrProt1.Length > 0 Then cmbSvrProt1.Text = appSettings.SvrProt1
        End If
        ' From here on, Form1_Resize records size changes into appSettings.
        bootFlag = False

        mode = APP_MODE.MODE_INI
        EnableControl(mode)

        ' Runs the port scan as if the button had been clicked, so the port list is filled on
        ' startup and its first entry is selected when any port opens.
        Button3.PerformClick()

    End Sub

    ' 設定をデイスクリップスして保持する
    Public Sub UpdateSettings()
        ' Writes the whole of appSettings as XML to fileName. The False argument replaces the file
        ' instead of appending, and the encoding has no byte order mark, matching the reader in
        ' Load.
        Dim xmlSerial As System.Xml.Serialization.XmlSerializer
        xmlSerial = New System.Xml.Serialization.XmlSerializer(GetType(SettingsClass))
        Dim writer As New StreamWriter(fileName,
        False,
        New System.Text.UTF8Encoding(False)
        )
        xmlSerial.Serialize(writer, appSettings)
        writer.Close()

    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Changes made before bootFlag is cleared are ignored, so the restore in Load cannot
        ' overwrite the stored size with intermediate values.
        If bootFlag = False Then
            appSettings.Width = Me.Width
            appSettings.Height = Me.Height
        End If
    End Sub

    Private Sub Form1_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' LoopFlag is cleared before the settings are saved. The saved file then holds the last
        ' window size and the port settings from the most recent successful Button1 check.
        LoopFlag = False

        UpdateSettings()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim portName As String

        ' SelectedItem is Nothing when the user typed a name instead of picking one. In Visual
        ' Basic, a string compared to Nothing with = is also True for an empty string, so either
        ' case falls back to Text.
        portName = cmbPortNames.SelectedItem
        If portName = Nothing Then
            portName = cmbPortNames.Text
        End If
        ' Only names starting with "COM" are accepted; for example "COM3" passes. Anything else,
        ' including a blank name, shows a message and returns before the port is touched.
        If portName.StartsWith("COM") Then
            ' The selected item's string is converted implicitly to the integer property, so
            ' "115200" becomes 115200.
            SerialPort1.BaudRate = CmbBauad.SelectedItem.ToString
            SerialPort1.DataBits = getDataBits()
            SerialPort1.StopBits = getStopBits()
            SerialPort1.Parity = getParityBit()
            SerialPort1.Handshake = getHandShake()
            SerialPort1.PortName = portName

            ' The settings keep the combo box texts rather than the converted values, so Load can
            ' put them back as they were. They reach the disk only when the form closes.
            appSettings.PortName = cmbPortNames.Text
            appSettings.BaudRate = CmbBauad.Text
            appSettings.DataBits = CmbData.Text
            appSettings.ParityBit = CmbParity.Text
            appSettings.StopBits = CmbStop.Text
            appSettings.HandShake = CmbFlow.Text
        Else
            MessageBox.Show("ポートが選択されていません。")
            Exit Sub
        End If

        SerialPort1.ReadTimeout = 1000
        ' With a threshold of 1, DataReceived is raised as soon as any byte is waiting.
        SerialPort1.ReceivedBytesThreshold = 1
        ' These are cleared before every open.
        recvStr = ""
        recvPos = 0
        inPos = 0

        Try
            SerialPort1.Open()
        Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            MessageBox.Show(SerialPort1.PortName & "は、使用できませんでした。")
            Exit Sub
        End Try

        ' wr2 is built around SerialPort1 only after the port has opened.
        wr2 = New WROOM02(SerialPort1)
        mode = APP_MODE.MODE_OPEN
        EnableControl(mode)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clicking when the port is already closed does nothing, and mode stays as it was.
        If SerialPort1.IsOpen() Then
            SerialPort1.Close()
            mode = APP_MODE.MODE_CLOSE
            EnableControl(mode)
        End If
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim copyStr As String
        Dim lineStr As String
        Dim endpos As Integer
        Dim endPosSub As Integer
        Dim endPosLF As Integer

        ' Entries are prepended to copyStr, so the newest received entry ends up at the top of the
        ' text passed to DisplayText.
        copyStr = ""

        Do
            ' The upper bound is BytesToRead - 1, so the array holds exactly BytesToRead bytes.
            ' When nothing is pending, the bound is -1, the array is empty and Read copies
            ' nothing.
            Dim CurBytes(SerialPort1.BytesToRead - 1) As Byte
            SerialPort1.Read(CurBytes, 0, CurBytes.GetLength(0))
            ' The bytes are decoded with code page 932 before being appended to any leftover text.
            DataStr = DataStr & System.Text.Encoding.GetEncoding(932).GetString(CurBytes)

            ' The earlier of "+++" and LF decides which piece is cut next. With "OK\r\n+++", LF at
            ' 3 comes before "+++" at 4, so "OK" is taken first and "+++" on the next pass. With
            ' "+++AT\r\n", "+++" at 0 comes before LF at 5, so "+++" is taken first and "AT\r\n"
            ' stays in the buffer. Text before "+++" is taken first as an entry of its own, so
            ' "AB+++" gives "AB" and then "+++".
            endPosSub = DataStr.IndexOf("+++")
            endPosLF = DataStr.IndexOf(vbLf)
            If (endPosSub >= 0) And (endPosLF >= 0) Then
                If endPosSub < endPosLF Then
                    endpos = endPosSub
                    ' Without this step, a "+++" at index 0 would give Substring(0, 0): an empty
                    ' entry and an unchanged DataStr, so the same marker would be found on every
                    ' pass and the loop would never end.
                    If endpos = 0 Then endpos = 3
                    lineStr = DataStr.Substring(0, endpos)
                    ' Replace removes every CR and LF anywhere in the piece, not only at its end.
                    lineStr = lineStr.Replace(vbCr, "")
                    lineStr = lineStr.Replace(vbLf, "")
                    ' Each entry becomes one line: timestamp, "受信:", two tabs, the text and CRLF.
                    copyStr = Now.ToString & "受信:" & vbTab & vbTab & lineStr & vbCrLf & copyStr
                    ' This branch cuts at endpos and keeps what follows; the LF branches cut at
                    ' endpos + 1 so the LF itself is consumed.
                    DataStr = DataStr.Substring(endpos)
                Else
                    endpos = endPosLF
                    ' Tracing "OK\r\nX": LF is at 3, so the piece is "OK\r\n", which prints as
                    ' "OK", and DataStr keeps "X".
                    lineStr = DataStr.Substring(0, endpos + 1)
                    lineStr = lineStr.Replace(vbCr, "")
                    lineStr = lineStr.Replace(vbLf, "")
                    copyStr = Now.ToString & "受信:" & vbTab & vbTab & lineStr & vbCrLf & copyStr
                    DataStr = DataStr.Substring(endpos + 1)
                End If
            ElseIf endPosSub >= 0 Then
                endpos = endPosSub
                If endpos = 0 Then endpos = 3
                lineStr = DataStr.Substring(0, endpos)
                lineStr = lineStr.Replace(vbCr, "")
                lineStr = lineStr.Replace(vbLf, "")
                copyStr = Now.ToString & "受信:" & vbTab & vbTab & lineStr & vbCrLf & copyStr
                DataStr = DataStr.Substring(endpos)
            ElseIf endPosLF >= 0 Then
                endpos = endPosLF
                lineStr = DataStr.Substring(0, endpos + 1)
                lineStr = lineStr.Replace(vbCr, "")
                lineStr = lineStr.Replace(vbLf, "")
                copyStr = Now.ToString & "受信:" & vbTab & vbTab & lineStr & vbCrLf & copyStr
                DataStr = DataStr.Substring(endpos + 1)
            End If

            ' The loop ends only after a pass that found neither marker and, after a 50 ms wait,
            ' still has no bytes pending. Bytes that arrive during the wait are read on the next
            ' pass. A pass that cut a piece loops straight back to look for the next one.
            If endPosSub = -1 And endPosLF = -1 Then
                Thread.Sleep(50)
                If SerialPort1.BytesToRead = 0 Then
                    Exit Do
                End If
            End If

        Loop

        '残りのデータを処理する

        DataStr.Replace(vbCrLf, "")
        ' Text left without an LF or "+++", for example "AB", is shown as an entry of its own
        ' instead of waiting for the rest of its line.
        If DataStr.Length > 0 Then
            copyStr = Now.ToString & "受信:" & vbTab & vbTab & DataStr & vbCrLf & copyStr
        End If
        ' Because the buffer is emptied here, no partial line carries over into the next
        ' DataReceived event.
        DataStr = ""

        ' Nothing is posted to the UI thread when no text was received.
        If copyStr.Length > 0 Then
            ' デリゲート用のメソッドを呼び出し
            Dim dd As New DisplayTextDelegate(AddressOf DisplayText)

            ' BeginInvoke queues the text update on the UI thread without waiting for it, so Close
            ' on the UI thread, which waits for this worker thread, cannot deadlock.
            Me.BeginInvoke(dd, lblStatus, copyStr)
        End If


    End Sub

    ''' <summary>デリゲート用のメソッド</summary>
    Private Sub DisplayText(ByVal lbl As Object, ByVal strDisp As String)
        ' Runs on the UI thread and prepends the new text to the control's current text. Any
        ' control that is not a TextBox is left unchanged. lbl is typed Object, so Text is reached
        ' through late binding.
        If TypeOf lbl Is TextBox Then
            lbl.Text = strDisp + lbl.Text
        End If
    End Sub

    ''' <summary>ポート数を調べる</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Probes COM1 to COM30 by trying to open each one. Every name that opens is added to
        ' cmbPortNames.
        Dim comName As String

        cmbPortNames.Items.Clear()
        lblStatus.Text = "COM1-COM30ポートの検索を開始します。" & vbCrLf

        ' A fixed framing is set for probing; BaudRate is left as it is.
        SerialPort1.DataBits = 8
        SerialPort1.StopBits = IO.Ports.StopBits.One
        SerialPort1.Parity = IO.Ports.Parity.None
        For cnt = 1 To 30
            comName = "COM" & cnt.ToString
            Try
                SerialPort1.PortName = comName
                SerialPort1.Open()
                ' Status lines are prepended, so the latest result appears first. DoEvents lets
                ' the window repaint during the loop.
                lblStatus.Text = comName & "は,使用可能です。" & vbCrLf & lblStatus.Text
                Application.DoEvents()
                cmbPortNames.Items.Add(comName)
            Catch ex As System.IO.IOException
            Catch ex As System.Exception
            Finally
                ' Every exception is swallowed, so a port that fails to open is skipped silently.
                ' Finally closes any port that did open, leaving it free for Button1_Click.
                If SerialPort1.IsOpen() Then
                    SerialPort1.Close()
                End If
            End Try
        Next
        ' When no port opened, the list stays empty and the button states are left unchanged.
        If cmbPortNames.Items.Count > 0 Then
            cmbPortNames.SelectedIndex = 0
            Button1.Enabled = True
            Button2.Enabled = False
        End If
        lblStatus.Text = "ポート検索終了。" & vbCrLf & lblStatus.Text
    End Sub

    ''' <summary>
    ''' Shared by Button4 and Button33.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click, Button33.Click
        wr2.ChangeAT()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        wr2.SendCmd(TextBox1.Text)
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Pressing Enter in TextBox1 sends its text through Button5's handler.
        If e.KeyCode = Keys.Enter Then
            Button5.PerformClick()
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click, Button35.Click
        wr2.SendReset()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click, Button81.Click
        wr2.SendGetVer()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        wr2.SendFcReset()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        wr2.ChangeEchoMode(WROOM02.ECHO_MODE.ECHO_ON)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        wr2.ChangeEchoMode(WROOM02.ECHO_MODE.ECHO_OFF)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Button11 passes 10 and Button12 passes 600 to the same call.
        wr2.ChangeDSleepMode(10)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        wr2.ChangeDSleepMode(600)
    End Sub

    Private Function getBaudRate() As Integer
        ' Convert.ToInt32 of a Nothing item returns 0.
        Return Convert.ToInt32(CmbBauad.SelectedItem)
    End Function

    Private Function getDataBits() As Integer
        Return Convert.ToInt32(CmbData.SelectedItem)
    End Function

    Private Function getParityBit() As IO.Ports.Parity
        Dim s As String
        Dim parityVal As IO.Ports.Parity

        ' As in Button1_Click, an empty or missing selection falls back to the typed text.
        s = CmbParity.SelectedItem
        If s = Nothing Then
            s = CmbParity.Text
        End If

        ' The match is exact and case-sensitive, so "odd" or any other text gives Parity.None.
        If s.Equals("NONE") Then
            parityVal = IO.Ports.Parity.None
        ElseIf s.Equals("ODD") Then
            parityVal = IO.Ports.Parity.Odd
        ElseIf s.Equals("EVEN") Then
            parityVal = IO.Ports.Parity.Even
        Else
            parityVal = IO.Ports.Parity.None
        End If
        Return parityVal
    End Function

    Private Function getStopBits() As IO.Ports.StopBits
        Dim s As String
        Dim stopVal As IO.Ports.StopBits

        ' The same selection-then-text fallback as getParityBit.
        s = CmbStop.SelectedItem
        If s = Nothing Then
            s = CmbStop.Text
        End If

        ' Any text other than "1", "1.5" or "2" gives StopBits.One; a serial port does not accept
        ' StopBits.None.
        If s.Equals("1") Then
            stopVal = IO.Ports.StopBits.One
        ElseIf s.Equals("1.5") Then
            stopVal = IO.Ports.StopBits.OnePointFive
        ElseIf s.Equals("2") Then
            stopVal = IO.Ports.StopBits.Two
        Else
            stopVal = IO.Ports.StopBits.One
        End If
        Return stopVal
    End Function

    Private Function getHandShake() As IO.Ports.Handshake
        Dim s As String
        Dim flowVal As IO.Ports.Handshake

        s = CmbFlow.SelectedItem
        If s = Nothing Then
            s = CmbFlow.Text
        End If

        ' "RTS" and "RTSCTS" both give Handshake.RequestToSend; any other text gives None.
        If s.Equals("NOFLOW") Then
            flowVal = IO.Ports.Handshake.None
        ElseIf s.Equals("RTS") Then
            flowVal = IO.Ports.Handshake.RequestToSend
        ElseIf s.Equals("RTSCTS") Then
            flowVal = IO.Ports.Handshake.RequestToSend
        Else
            flowVal = IO.Ports.Handshake.None
        End If
        Return flowVal
    End Function

    Private Function getWr2BaudRate() As Integer
        ' The getWr2 functions read the CmbWr2 combo boxes, not the CmbWr2…1 boxes that Load
        ' restores.
        Return Convert.ToInt32(CmbWr2Bauad.SelectedItem)
    End Function

    Private Function getWr2DataBits() As Integer
        Return Convert.ToInt32(CmbWr2Data.SelectedItem)
    End Function

    Private Function getWr2ParityBit() As System.IO.Ports.Parity
        Dim s As String
        Dim parityVal As IO.Ports.Parity

        s = CmbWr2Parity.SelectedItem
        If s = Nothing Then
            s = CmbWr2Parity.Text
        End If

        ' Exact, case-sensitive match; anything else gives Parity.None.
        If s.Equals("NONE") Then
            parityVal = IO.Ports.Parity.None
        ElseIf s.Equals("ODD") Then
            parityVal = IO.Ports.Parity.Odd
        ElseIf s.Equals("EVEN") Then
            parityVal = IO.Ports.Parity.Even
        Else
            parityVal = IO.Ports.Parity.None
        End If
        Return parityVal
    End Function

    Private Function getWr2StopBits() As IO.Ports.StopBits
        Dim s As String
        Dim stopVal As IO.Ports.StopBits

        s = CmbWr2Stop.SelectedItem
        If s = Nothing Then
            s = CmbWr2Stop.Text
        End If

        If s.Equals("1") Then
            stopVal = IO.Ports.StopBits.One
        ElseIf s.Equals("1.5") Then
            stopVal = IO.Ports.StopBits.Two
        ElseIf s.Equals("2") Then
            stopVal = IO.Ports.StopBits.OnePointFive
        Else
            stopVal = IO.Ports.StopBits.One
        End If
        Return stopVal
    End Function

    Private Function getWr2HandShake() As IO.Ports.Handshake
        Dim s As String
        Dim flowVal As IO.Ports.Handshake

        s = CmbWr2Flow.SelectedItem
        If s = Nothing Then
            s = CmbWr2Flow.Text
        End If

        If s.Equals("NOFLOW") Then
            flowVal = IO.Ports.Handshake.None
        ElseIf s.Equals("RTS") Then
            flowVal = IO.Ports.Handshake.XOnXOff
        ElseIf s.Equals("RTSCTS") Then
            flowVal = IO.Ports.Handshake.RequestToSendXOnXOff
        Else
            flowVal = IO.Ports.Handshake.None
        End If
        Return flowVal
    End Function

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        wr2.GetSeriCUR()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        wr2.GetSeriDEF()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs)
        ' Passes System.IO.Ports values from the getWr2 functions, while Button15_Click_1 passes
        ' WROOM02 enums to a call of the same name.
        wr2.SetSerialConf(getWr2BaudRate, getWr2DataBits, getWr2StopBits, getWr2ParityBit, getWr2HandShake)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs)
        wr2.SetEEPSerialConf(getWr2BaudRate, getWr2DataBits, getWr2StopBits, getWr2ParityBit, getWr2HandShake)
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        wr2.SetCWMODE(WROOM02.CWMODE.Station)
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        wr2.SetCWMODE(WROOM02.CWMODE.SoftAP)
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        wr2.SetCWMODE(WROOM02.CWMODE.SoftAP_Station)
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        wr2.SendPing(TextBox2.Text)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        wr2.GetListAP()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        wr2.GetCIFSR()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        wr2.SendAT()
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        wr2.GetSysRam()
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        wr2.GetSysADC()
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        wr2.GetCWJAPMODE()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        wr2.GetEEPCWJAPMODE()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' Runs the same command as Button23 by clicking it.
        Button23.PerformClick()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        wr2.SetCWJAPMODE(txtSSID.Text, txtPasswd.Text)
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        wr2.SetEEPCWJAPMODE(txtSSID.Text, txtPasswd.Text)
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Switches to PASSTHROUGH mode first, then calls SetCIPSend.
        wr2.SetCIPMode(WROOM02.CIP_MODE.PASSTHROUGH)
        wr2.SetCIPSend()
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        wr2.SetCIPMode(WROOM02.CIP_MODE.NORMAL)
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        wr2.GetCIPMode()
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
    End Sub


    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' Only the exact texts "TCP" and "UDP" send anything; any other protocol text does
        ' nothing. The port is passed as the raw text of txtSvPort.
        If cmbProt.Text = "TCP" Then
            wr2.SetSaveTransLink(WROOM02.PW_MODE.PWON_START, txtSvName.Text, txtSvPort.Text, WROOM02.PROTOCOL_MODE.TCP, 0)
        ElseIf cmbProt.Text = "UDP" Then
            wr2.SetSaveTransLink(WROOM02.PW_MODE.PWON_START, txtSvName.Text, txtSvPort.Text, WROOM02.PROTOCOL_MODE.UDP, 0)
        End If
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        ' The three text box values are passed through unchanged.
        wr2.SetIoConfig(txtPinNo.Text, txtPinMode.Text, txtPinPull.Text)
    End Sub
    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        wr2.GetIoConfig(txtReqPin.Text)
    End Sub
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click, Button44.Click, Button47.Click, Button50.Click, Button53.Click, Button56.Click
        ' Six buttons share this handler and differ only in their Tag, which is passed on with the
        ' value 1. The Button40 group makes the same call with 0.
        Dim btn As Button = TryCast(sender, Button)
        wr2.SetIOWrite(btn.Tag, 1)
    End Sub
    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click, Button67.Click, Button66.Click, Button65.Click, Button64.Click, Button63.Click
        Dim btn As Button = TryCast(sender, Button)
        ' Six buttons share this handler and set their Tag's direction to output; the Button62
        ' group sets input.
        wr2.SetIODir(btn.Tag, WROOM02.DIR_VALUE.DIR_OUTPUT)
    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click, Button70.Click, Button71.Click, Button72.Click, Button73.Click, Button74.Click
        Dim btn As Button = TryCast(sender, Button)
        ' Each of these six buttons passes its Tag with the fixed value 3 and pull-up disabled.
        wr2.SetIoConfig(btn.Tag, 3, WROOM02.IO_PULLUP.DISPULLUP)
    End Sub
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click, Button42.Click, Button45.Click, Button48.Click, Button51.Click, Button54.Click
        Dim btn As Button = TryCast(sender, Button)
        ' Reads the target named by the clicked button's Tag.
        wr2.GetIORead(btn.Tag)
    End Sub
    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click, Button61.Click, Button60.Click, Button59.Click, Button58.Click, Button57.Click
        Dim btn As Button = TryCast(sender, Button)
        wr2.SetIODir(btn.Tag, WROOM02.DIR_VALUE.DIR_INPUT)

    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click, Button43.Click, Button46.Click, Button49.Click, Button52.Click, Button55.Click
        Dim btn As Button = TryCast(sender, Button)
        wr2.SetIOWrite(btn.Tag, 0)
    End Sub

    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click
        Dim baud As Integer
        Dim data As WROOM02.DATA_BITS
        Dim stop_bit As WROOM02.STOP_BITS
        Dim parity As WROOM02.PARITY_BIT
        Dim flow As WROOM02.FLOW_MODE

        ' Convert.ToInt32 of the combo text, so "115200" gives 115200. Non-numeric text, including
        ' an empty box, throws a FormatException.
        baud = Convert.ToInt32(CmbWr2Bauad.Text)

        ' Each combo text is matched exactly. Unknown text falls back to BIT8, BIT1, NONE and
        ' NOFLOW, and "CTS" has its own value here.
        Select Case CmbWr2Data.Text
            Case "7"
                data = WROOM02.DATA_BITS.BIT7
            Case "8"
                data = WROOM02.DATA_BITS.BIT8
            Case Else
                data = WROOM02.DATA_BITS.BIT8
        End Select

        Select Case CmbWr2Stop.Text
            Case "1"
                stop_bit = WROOM02.STOP_BITS.BIT1
            Case "1.5"
                stop_bit = WROOM02.STOP_BITS.BIT1_5
            Case "2"
                stop_bit = WROOM02.STOP_BITS.BIT2
            Case Else
                stop_bit = WROOM02.STOP_BITS.BIT1
        End Select

        Select Case CmbWr2Parity.Text
            Case "NONE"
                parity = WROOM02.PARITY_BIT.NONE
            Case "ODD"
                parity = WROOM02.PARITY_BIT.ODD
            Case "EVEN"
                parity = WROOM02.PARITY_BIT.EVEN
            Case Else
                parity = WROOM02.PARITY_BIT.NONE
        End Select

        Select Case CmbWr2Flow.Text
            Case "NOFLOW"
                flow = WROOM02.FLOW_MODE.NOFLOW
            Case "RTS"
                flow = WROOM02.FLOW_MODE.RTS
            Case "CTS"
                flow = WROOM02.FLOW_MODE.CTS
            Case "RTSCTS"
                flow = WROOM02.FLOW_MODE.RTSCTS
            Case Else
                flow = WROOM02.FLOW_MODE.NOFLOW
        End Select

        wr2.SetEEPSerialConf(baud, data, stop_bit, parity, flow)
    End Sub


    Private Sub Button15_Click_1(sender As Object, e As EventArgs) Handles Button15.Click
        Dim baud As Integer
        Dim data As WROOM02.DATA_BITS
        Dim stop_bit As WROOM02.STOP_BITS
        Dim parity As WROOM02.PARITY_BIT
        Dim flow As WROOM02.FLOW_MODE

        ' The same text-to-enum conversion as Button16_Click_1, with the same defaults.
        baud = Convert.ToInt32(CmbWr2Bauad.Text)

        Select Case CmbWr2Data.Text
            Case "7"
                data = WROOM02.DATA_BITS.BIT7
            Case "8"
                data = WROOM02.DATA_BITS.BIT8
            Case Else
                data = WROOM02.DATA_BITS.BIT8
        End Select

        Select Case CmbWr2Stop.Text
            Case "1"
                stop_bit = WROOM02.STOP_BITS.BIT1
            Case "1.5"
                stop_bit = WROOM02.STOP_BITS.BIT1_5
            Case "2"
                stop_bit = WROOM02.STOP_BITS.BIT2
            Case Else
                stop_bit = WROOM02.STOP_BITS.BIT1
        End Select

        Select Case CmbWr2Parity.Text
            Case "NONE"
                parity = WROOM02.PARITY_BIT.NONE
            Case "ODD"
                parity = WROOM02.PARITY_BIT.ODD
            Case "EVEN"
                parity = WROOM02.PARITY_BIT.EVEN
            Case Else
                parity = WROOM02.PARITY_BIT.NONE
        End Select

        Select Case CmbWr2Flow.Text
            Case "NOFLOW"
                flow = WROOM02.FLOW_MODE.NOFLOW
            Case "RTS"
                flow = WROOM02.FLOW_MODE.RTS
            Case "CTS"
                flow = WROOM02.FLOW_MODE.CTS
            Case "RTSCTS"
                flow = WROOM02.FLOW_MODE.RTSCTS
            Case Else
                flow = WROOM02.FLOW_MODE.NOFLOW
        End Select

        ' The only difference from Button16_Click_1 is this call, SetSerialConf.
        wr2.SetSerialConf(baud, data, stop_bit, parity, flow)
    End Sub

    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        ' Passes only NOT_START, whereas Button36 passes PWON_START together with a server, port
        ' and protocol.
        wr2.SetSaveTransLink(WROOM02.PW_MODE.NOT_START)
    End Sub
    Private Sub Button81_Click(sender As Object, e As EventArgs) Handles Button81.Click

    End Sub

End Class
