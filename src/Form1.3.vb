' Handles the form's events: it enables controls by application mode, sends serial, Wi-Fi and
' server settings from the UI to wr2 and saves them in appSettings, and runs a small TCP server.
' Button84 opens a TcpListener and starts ServerThread, which accepts clients and gives each one a
' reader thread (ComThread) and a writer thread (ComWriteThread). ComThread collects LF-terminated
' UTF-8 messages and shows them in TextBox5 through Invoke. ComWriteThread sends whatever Button85
' or Enter in TextBox3 puts into the shared SendMsg field. The shared LoopFlag keeps all these
' loops running, and Button86 clears it and stops the listener.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MODE_INI and MODE_CLOSE enable the same controls: the open and select buttons and the serial
    ''' combos. They disable the port buttons and TabControl1, and MODE_OPEN reverses every one of
    ''' these. Only MODE_INI sets Button84 and Button86, and any other mode value changes nothing.
    ''' </summary>
    Private Sub EnableControl(ByVal setMode As APP_MODE)
        ' アプリケーションモードに比例してボタン属性を変更
        Select Case setMode
            Case APP_MODE.MODE_INI
                Button1.Enabled = True      'OPENボタン
                Button2.Enabled = False     'CLOSEボタン
                Button3.Enabled = True      'Selectボタン
                Button4.Enabled = False     'Writeボタン
                Button23.Enabled = False    'Readボタン
                Button35.Enabled = False    'RdLine
                Button81.Enabled = False
                Button5.Enabled = False     '読み取り停止

                cmbPortNames.Enabled = True
                CmbBauad.Enabled = True
                CmbData.Enabled = True
                CmbFlow.Enabled = True
                CmbStop.Enabled = True
                CmbParity.Enabled = True
                TabControl1.Enabled = False
                Button84.Enabled = True     'REC_START
                Button86.Enabled = False    'REC_STOP

            Case APP_MODE.MODE_OPEN
                Button1.Enabled = False
                Button2.Enabled = True
                Button3.Enabled = False
                Button4.Enabled = True
                Button23.Enabled = True
                Button35.Enabled = True
                Button81.Enabled = True
                Button5.Enabled = True
                cmbPortNames.Enabled = False
                CmbBauad.Enabled = False
                CmbData.Enabled = False
                CmbFlow.Enabled = False
                CmbStop.Enabled = False
                CmbParity.Enabled = False
                TabControl1.Enabled = True
            Case APP_MODE.MODE_CLOSE
                Button1.Enabled = True
                Button2.Enabled = False
                Button3.Enabled = True
                Button4.Enabled = False
                Button23.Enabled = False
                Button35.Enabled = False
                Button81.Enabled = False
                Button5.Enabled = False
                cmbPortNames.Enabled = True
                CmbBauad.Enabled = True
                CmbData.Enabled = True
                CmbFlow.Enabled = True
                CmbStop.Enabled = True
                CmbParity.Enabled = True
                TabControl1.Enabled = False

        End Select
    End Sub

    Private Sub Button76_Click(sender As System.Object, e As System.EventArgs) Handles Button76.Click
        ' Convert.ToInt32 throws on non-numeric baud text, so nothing is sent or saved in that
        ' case.
        Dim tmp_Boudrate As Integer = Convert.ToInt32(CmbWr2Bauad1.Text)
        Dim tmp_data As WROOM02.DATA_BITS
        Dim tmp_stop As WROOM02.STOP_BITS
        Dim tmp_parity As WROOM02.PARITY_BIT
        Dim tmp_flow As WROOM02.FLOW_MODE

        ' Each Select turns combo text into an enum value, and unknown text falls back to 8 data
        ' bits, 1 stop bit, no parity and no flow control. For example, a data text of "9" becomes
        ' BIT8.
        Select Case CmbWr2Data1.Text
            Case "7"
                tmp_data = WROOM02.DATA_BITS.BIT7
            Case "8"
                tmp_data = WROOM02.DATA_BITS.BIT8
            Case Else
                tmp_data = WROOM02.DATA_BITS.BIT8
        End Select

        Select Case CmbWr2Stop1.Text
            Case "1"
                tmp_stop = WROOM02.STOP_BITS.BIT1
            Case "1.5"
                tmp_stop = WROOM02.STOP_BITS.BIT1_5
            Case "2"
                tmp_stop = WROOM02.STOP_BITS.BIT2
            Case Else
                tmp_stop = WROOM02.STOP_BITS.BIT1
        End Select

        Select Case CmbWr2Parity1.Text
            Case "NONE"
                tmp_parity = WROOM02.PARITY_BIT.NONE
            Case "ODD"
                tmp_parity = WROOM02.PARITY_BIT.ODD
            Case "EVEN"
                tmp_parity = WROOM02.PARITY_BIT.EVEN
            Case Else
                tmp_parity = WROOM02.PARITY_BIT.NONE
        End Select

        Select Case CmbWr2Flow1.Text
            Case "NOFLOW"
                tmp_flow = WROOM02.FLOW_MODE.NOFLOW
            Case "RTS"
                tmp_flow = WROOM02.FLOW_MODE.RTS
            Case "CTS"
                tmp_flow = WROOM02.FLOW_MODE.CTS
            Case "RTSCTS"
                tmp_flow = WROOM02.FLOW_MODE.RTSCTS
            Case Else
                tmp_flow = WROOM02.FLOW_MODE.NOFLOW
        End Select

        wr2.SetEEPSerialConf(tmp_Boudrate, tmp_data, tmp_stop, tmp_parity, tmp_flow)
        ' 設定内容の保存
        appSettings.BauRate1 = CmbWr2Bauad1.Text
        appSettings.DataBits1 = CmbWr2Data1.Text
        appSettings.StopBits1 = CmbWr2Stop1.Text
        appSettings.ParityBits1 = CmbWr2Parity1.Text
        appSettings.HandShake1 = CmbWr2Flow1.Text

    End Sub

    Private Sub Button77_Click(sender As System.Object, e As System.EventArgs) Handles Button77.Click

        wr2.SetCWMODE(WROOM02.CWMODE.Station)
    End Sub

    Private Sub Button80_Click(sender As System.Object, e As System.EventArgs) Handles Button80.Click

        wr2.SendReset()
    End Sub

    Private Sub Button82_Click(sender As System.Object, e As System.EventArgs) Handles Button82.Click
        ' Passes only NOT_START, with no server, port or protocol arguments.
        wr2.SetSaveTransLink(WROOM02.PW_MODE.NOT_START)
    End Sub

    Private Sub Button79_Click(sender As System.Object, e As System.EventArgs) Handles Button79.Click
        Dim tmpProt As WROOM02.PROTOCOL_MODE
        ' Any protocol text other than "TCP" or "UDP" is treated as TCP.
        If cmbSvrProt1.Text = "TCP" Then
            tmpProt = WROOM02.PROTOCOL_MODE.TCP
        Else
            If cmbSvrProt1.Text = "UDP" Then
                tmpProt = WROOM02.PROTOCOL_MODE.UDP
            Else
                tmpProt = WROOM02.PROTOCOL_MODE.TCP
            End If
        End If
        ' CInt throws on non-numeric port text before anything is sent or saved.
        wr2.SetSaveTransLink(WROOM02.PW_MODE.PWON_START, txtSvr1.Text, CInt(txtPortNo1.Text), tmpProt)
        appSettings.Svr1 = txtSvr1.Text
        appSettings.SvrPortNo1 = txtPortNo1.Text
        appSettings.SvrProt1 = cmbSvrProt1.Text

    End Sub

    Private Sub Button78_Click(sender As System.Object, e As System.EventArgs) Handles Button78.Click


        wr2.SetEEPCWJAPMODE(txtSSID1.Text, txtPasswd1.Text)
        ' The SSID and password are stored in appSettings exactly as typed, after wr2 has been
        ' given them.
        appSettings.Ssid1 = txtSSID1.Text
        appSettings.Pass1 = txtPasswd1.Text
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        ' Only the Enter key sends the ping, and other keys pass through unchanged.
        If e.KeyCode = Keys.Enter Then
            wr2.SendPing(TextBox2.Text)
        End If
    End Sub

    Private Sub Button83_Click(sender As System.Object, e As System.EventArgs) Handles Button83.Click

        wr2.GetCIFSR()
    End Sub

    Private Sub Button84_Click(sender As System.Object, e As System.EventArgs) Handles Button84.Click
        Dim portNo As Integer = Convert.ToInt32(TextBox4.Text)
        ' 指定ポートで待ち受ける
        listener = New TcpListener(IPAddress.Any, portNo)
        listener.Start()

        ' クライアントからの接続を待つスレッドを開始
        Dim thread As Thread = New Thread(New ThreadStart(AddressOf ServerThread))
        ' LoopFlag is set before the thread starts so that ServerThread's first While check sees
        ' True and does not exit at once.
        LoopFlag = True
        thread.Start()

        Button84.Enabled = False
        ' Button85 (send) is usable only while the server is running.
        Button85.Enabled = True
        Button86.Enabled = True

        TextBox4.Enabled = False
    End Sub

    Private Sub Button86_Click(sender As System.Object, e As System.EventArgs) Handles Button86.Click
        ' Stopping the listener makes a blocked AcceptTcpClient throw SocketException, which ends
        ' ServerThread. Client threads see the cleared LoopFlag at their next loop check.
        LoopFlag = False
        listener.Stop()

        TextBox4.Enabled = True
        Button84.Enabled = True
        Button85.Enabled = False
        Button86.Enabled = False

    End Sub


    ''' <summary>
    ''' Runs on its own thread for each client. It reports the remote endpoint, then reads messages
    ''' until a timeout, an IO error or a remote close, and ends by closing the stream and the
    ''' client.
    ''' </summary>
    Private Sub ComThread(ByVal client As TcpClient)
        '導入文
        'NetworkStreamを取得
        Dim ns As NetworkStream = client.GetStream()

        'クライアントはどこかを確認
        Dim msg As String = String.Format("クライアント({0}:{1})と接続しました。",
            CType(client.Client.RemoteEndPoint, IPEndPoint).Address,
            CType(client.Client.RemoteEndPoint, IPEndPoint).Port)

        If 0 < msg.Length Then
            msg = msg & vbCrLf
            Dim del As DisplayTextDelegate
            del = New DisplayTextDelegate(AddressOf DisplayText)
            ' Invoke runs DisplayText on the UI thread that owns TextBox5 and blocks until it
            ' finishes.
            Invoke(del, New Object() {TextBox5, msg})
        End If

        '読み取り、書き込みタイムアウトを設定 単位ms ある程度必要
        'デフォルトはInfiniteで、タイムアウトしない
        'タイムアウトは10秒にする
        ns.ReadTimeout = 10000

        ' Set by a read timeout or IOException, or by a zero-byte read. It ends the outer loop
        ' after the current message is handled.
        Dim disconnected As Boolean = False
        '受信したデータを蓄積するためのMemoryStream
        '通信を行う
        Do      'メイン通信ループ
            Dim enc As Encoding = Encoding.UTF8
            Dim ms As New MemoryStream()
            ' With a 256-byte buffer, longer messages arrive over several reads and are joined in
            ' ms.
            Dim resBytes As Byte() = New Byte(255) {}
            Dim resSize As Integer = 0
            Dim resStr As String = ""
            '切断されるか、受信が終わるまで受け取る
            Do
                ' The inner loop reads until no data is waiting and the last byte read is LF (10).
                ' For example, "abc\n" in one read ends it, while "ab" followed by "c\n" takes two
                ' passes. Only LF is trimmed, so "abc\r\n" leaves "abc\r".
                Try
                    'データの一部を受信する
                    resSize = ns.Read(resBytes, 0, resBytes.Length)
                Catch ioe As IO.IOException
                    ' タイムアウトなど
                    disconnected = True
                    Console.WriteLine("時間切れとなりました。")
                    Exit Do
                End Try
                ' A zero-byte read means the remote side closed the connection.
                If resSize = 0 Then       '受信したデータがない場合切断
                    disconnected = True
                    Console.WriteLine("クライアントが切断しました。")
                    Exit Do
                End If
                '受信したデータを蓄積 返信したデータがたまるプロセス
                ms.Write(resBytes, 0, resSize)
                '受信したデータが残っているか調べる
                resStr = enc.GetString(ms.GetBuffer(), 0, CInt(ms.Length))
                '文字列の終端にある改行を取り除く
                resStr = resStr.TrimEnd(ControlChars.Lf)
            Loop While ns.DataAvailable OrElse resBytes(resSize - 1) <> CByte(10)
            ' A new MemoryStream is made for each message, so earlier messages are not shown
            ' again.
            ms.Close()
            '受信したデータが切断を示すためのものか調べる
            If LoopFlag = False Then
                ' When the server is stopping, the text just read is dropped and not displayed.
                Exit Do
            End If
            ' A message that is empty after trimming, such as a bare LF, is not shown. Partial
            ' text read before a timeout is still shown once.
            If 0 < resStr.Length Then
                resStr = resStr & vbCrLf
                Dim del As DisplayTextDelegate
                del = New DisplayTextDelegate(AddressOf DisplayText)
                Invoke(del, New Object() {TextBox5, resStr})
            End If
        Loop While Not disconnected
        '閉じる
        ns.Close()
        ' Closing the client here also ends the writer thread, through client.Connected or a write
        ' exception.
        client.Close()
    End Sub

    ' Write
    Private Sub ComWriteThread(client As TcpClient)
        'NetworkStreamを取得
        Dim ns As NetworkStream = client.GetStream()
        ' Shares the TcpClient with ComThread and sends queued text until LoopFlag is cleared or
        ' the connection drops.
        Dim enc As Encoding = Encoding.UTF8

        '書き込みタイムアウトを設定 単位ms ある程度必要
        'デフォルトはInfiniteで、タイムアウトしない
        'タイムアウトは10秒にする
        '送信する文字列と終了文字を追加
        ns.WriteTimeout = 10000

        ' SendMsg is shared by the writers of all connected clients. The first writer that takes it
        ' sends it; taking and clearing are one step, so text queued meanwhile is not lost.
        Do
            Dim msg As String = Interlocked.Exchange(Of String)(SendMsg, "")
            If msg.Length > 0 Then
                ' LF is appended so the peer can split messages the same way ComThread does.
                Dim sendBytes As Byte() = enc.GetBytes(msg & ControlChars.Lf)
                Try
                    ' ObjectDisposedException occurs when ComThread has already closed the stream
                    ' or client.
                    ns.Write(sendBytes, 0, sendBytes.Length)
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException
                    ' 切断された
                    Exit Do
                End Try
            End If
        Loop While LoopFlag AndAlso client.Connected

        '閉じる
        ns.Close()
    End Sub 'ComWriteThread

    ''' <summary>
    ''' Accepts clients in a loop while LoopFlag is True, and leaves the loop when the listener is
    ''' stopped or fails.
    ''' </summary>
    Private Sub ServerThread()
        Do While LoopFlag = True
            Dim client As TcpClient = Nothing        '終了ボタンの中で閉じるため、ここでは閉じてはならない
            Try
                'クライアントからの接続を受け入れる
                'ブロックする
                client = listener.AcceptTcpClient()
            Catch ex As InvalidOperationException
                '"Listen"メソッドが呼ばれていない場合
                Console.WriteLine("InvaliedOperationException 発生")
                ' Thrown when the listener has not been started.
                Exit Do
            Catch ex As SocketException
                '何らかのエラーが発生した場合
                Console.WriteLine("SocketException 発生")
                ' Raised when Button86 stops the listener during a blocking accept, and also on
                ' other socket errors.
                Exit Do
            End Try
            '読み書き用のスレッドを作る
            Dim thread1 As New Thread(AddressOf ComThread)
            Dim thread2 As New Thread(AddressOf ComWriteThread)
            ' Both threads get the same TcpClient. Only ComThread closes it, and that stops
            ' ComWriteThread.
            thread1.Start(client)
            thread2.Start(client)
        Loop
    End Sub 'ServerThread
    '書き込み
    Private Sub Button85_Click(sender As System.Object, e As System.EventArgs) Handles Button85.Click

        ' Queues the text for the first writer thread that takes it, so with several clients only
        ' one of them receives it. Text not yet sent is overwritten.
        SendMsg = TextBox3.Text

    End Sub

    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter queues the text the same way as Button85.
            SendMsg = TextBox3.Text
        End If
    End Sub

    Private Sub Button87_Click(sender As System.Object, e As System.EventArgs) Handles Button87.Click
        ' Clears only TextBox1. TextBox5, which shows received text, is not cleared.
        TextBox1.Text = ""
    End Sub

    Private Sub Button88_Click(sender As System.Object, e As System.EventArgs) Handles Button88.Click
        TextBox3.Text = ""
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is disposed only on an explicit Dispose, and the Finally makes sure the
            ' base form is always disposed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
