''' <summary>
''' ESP-WROOM-02 の AT コマンドを、渡されたシリアルポートへ書き込む。
''' </summary>
Public Class WROOM02

    ' エコーモード
    Public Enum ECHO_MODE
        ECHO_OFF = 0
        ECHO_ON = 1
    End Enum

    ' Wi-Fi モード
    Public Enum CWMODE
        Station = 1
        SoftAP = 2
        SoftAP_Station = 3
    End Enum

    ' 送信モード
    Public Enum CIP_MODE
        NORMAL = 0
        PASSTHROUGH = 1
    End Enum

    ' 電源ONでの接続
    Public Enum PW_MODE
        NOT_START = 0
        PWON_START = 1
    End Enum

    ' プロトコル（名前で送る）
    Public Enum PROTOCOL_MODE
        TCP
        UDP
    End Enum

    ' IO の向き
    Public Enum DIR_VALUE
        DIR_INPUT = 0
        DIR_OUTPUT = 1
    End Enum

    ' プルアップ
    Public Enum IO_PULLUP
        DISPULLUP = 0
    End Enum

    ' シリアル設定
    Public Enum DATA_BITS
        BIT7 = 7
        BIT8 = 8
    End Enum

    Public Enum STOP_BITS
        ''' <summary>
        ''' Stop-bit values are codes, not counts: 1.5 stop bits goes out as 2 and 2 stop bits as 3,
        ''' and SerialConf sends the code unchanged.
        ''' </summary>
        BIT1 = 1
        BIT1_5 = 2
        BIT2 = 3
    End Enum

    Public Enum PARITY_BIT
        NONE = 0
        ODD = 1
        EVEN = 2
    End Enum

    Public Enum FLOW_MODE
        NOFLOW = 0
        RTS = 1
        CTS = 2
        RTSCTS = 3
    End Enum

    ''' <summary>
    ''' Every command method writes through this one port, and nothing in this class reads from it,
    ''' so replies from the module must be collected by whoever else holds the port.
    ''' </summary>
    Private port As IO.Ports.SerialPort

    ''' <summary>
    ''' The port is only stored, not opened, so the caller must open it before the first command is
    ''' sent; this class never closes it either.
    ''' </summary>
    Public Sub New(ByVal serialPort As IO.Ports.SerialPort)
        port = serialPort
    End Sub

    ' コマンドに CR LF を付けて送信
    Private Sub WriteCmd(ByVal cmd As String)
        ' Every command except ChangeAT goes through here, so each one ends with CR LF; SendAT,
        ' for example, writes the four characters A, T, CR, LF.
        port.Write(cmd & vbCrLf)
    End Sub

    ' ATモードへ（改行なし）
    Public Sub ChangeAT()
        ' Written directly rather than through WriteCmd, so that exactly these three characters go
        ' out with no line end after them.
        port.Write("+++")
    End Sub

    Public Sub SendCmd(ByVal cmd As String)
        WriteCmd(cmd)
    End Sub

    Public Sub SendAT()
        WriteCmd("AT")
    End Sub

    Public Sub SendReset()
        WriteCmd("AT+RST")
    End Sub

    Public Sub SendGetVer()
        WriteCmd("AT+GMR")
    End Sub

    Public Sub SendFcReset()
        WriteCmd("AT+RESTORE")
    End Sub

    Public Sub ChangeEchoMode(ByVal mode As ECHO_MODE)
        ' CInt turns the member into its digit, so ECHO_OFF gives ATE0 and ECHO_ON gives ATE1.
        WriteCmd("ATE" & CInt(mode))
    End Sub

    Public Sub ChangeDSleepMode(ByVal time As Integer)
        WriteCmd("AT+GSLP=" & time)
    End Sub

    Public Sub GetSysRam()
        WriteCmd("AT+SYSRAM?")
    End Sub

    Public Sub GetSysADC()
        WriteCmd("AT+SYSADC?")
    End Sub

    ' UART設定の確認
    Public Sub GetSeriCUR()
        WriteCmd("AT+UART_CUR?")
    End Sub

    Public Sub GetSeriDEF()
        WriteCmd("AT+UART_DEF?")
    End Sub

    ' UART設定の変更（現在）
    Public Sub SetSerialConf(ByVal baud As Integer, ByVal data As DATA_BITS, ByVal stop_bit As STOP_BITS, ByVal parity As PARITY_BIT, ByVal flow As FLOW_MODE)
        WriteCmd("AT+UART_CUR=" & SerialConf(baud, data, stop_bit, parity, flow))
    End Sub

    ' UART設定の変更（ROM）
    Public Sub SetEEPSerialConf(ByVal baud As Integer, ByVal data As DATA_BITS, ByVal stop_bit As STOP_BITS, ByVal parity As PARITY_BIT, ByVal flow As FLOW_MODE)
        WriteCmd("AT+UART_DEF=" & SerialConf(baud, data, stop_bit, parity, flow))
    End Sub

    Private Function SerialConf(ByVal baud As Integer, ByVal data As DATA_BITS, ByVal stop_bit As STOP_BITS, ByVal parity As PARITY_BIT, ByVal flow As FLOW_MODE) As String
        ' Builds the five comma-separated fields shared by the CUR and DEF forms; 19200, BIT8,
        ' BIT1, NONE, NOFLOW gives 19200,8,1,0,0, and baud goes out as given with no range check.
        Return baud & "," & CInt(data) & "," & CInt(stop_bit) & "," & CInt(parity) & "," & CInt(flow)
    End Function

    ' Wi-Fi
    Public Sub SetCWMODE(ByVal mode As CWMODE)
        WriteCmd("AT+CWMODE=" & CInt(mode))
    End Sub

    Public Sub GetListAP()
        WriteCmd("AT+CWLAP")
    End Sub

    Public Sub GetCIFSR()
        WriteCmd("AT+CIFSR")
    End Sub

    Public Sub SendPing(ByVal host As String)
        ' The host is wrapped in double quotes exactly as given, so localhost becomes
        ' AT+PING="localhost".
        WriteCmd("AT+PING=""" & host & """")
    End Sub

    Public Sub GetCWJAPMODE()
        WriteCmd("AT+CWJAP_CUR?")
    End Sub

    Public Sub GetEEPCWJAPMODE()
        WriteCmd("AT+CWJAP_DEF?")
    End Sub

    Public Sub SetCWJAPMODE(ByVal ssid As String, ByVal pass As String)
        ' SSID and password are each quoted and joined by a comma: ap and pw give
        ' AT+CWJAP_CUR="ap","pw".
        WriteCmd("AT+CWJAP_CUR=""" & ssid & """,""" & pass & """")
    End Sub

    Public Sub SetEEPCWJAPMODE(ByVal ssid As String, ByVal pass As String)
        WriteCmd("AT+CWJAP_DEF=""" & ssid & """,""" & pass & """")
    End Sub

    ' パススルー
    Public Sub SetCIPMode(ByVal mode As CIP_MODE)
        WriteCmd("AT+CIPMODE=" & CInt(mode))
    End Sub

    Public Sub GetCIPMode()
        WriteCmd("AT+CIPMODE?")
    End Sub

    Public Sub SetCIPSend()
        WriteCmd("AT+CIPSEND")
    End Sub

    ' 電源ONでの接続先の保存と解除
    Public Sub SetSaveTransLink(ByVal mode As PW_MODE, Optional ByVal server As String = "", Optional ByVal portNo As String = "", Optional ByVal protocol As PROTOCOL_MODE = PROTOCOL_MODE.TCP, Optional ByVal keepAlive As Integer = 0)
        ' NOT_START ignores every optional argument and sends only the 0 form; a mode value that
        ' is neither member matches no case and sends nothing.
        Select Case mode
            Case PW_MODE.NOT_START
                WriteCmd("AT+SAVETRANSLINK=0")
            Case PW_MODE.PWON_START
                ' Server and protocol name are quoted but portNo and keepAlive are not, so
                ' localhost, "1002", TCP, 0 give AT+SAVETRANSLINK=1,"localhost",1002,"TCP",0;
                ' portNo is a string and is not checked.
                WriteCmd("AT+SAVETRANSLINK=1,""" & server & """," & portNo & ",""" & protocol.ToString() & """," & keepAlive)
        End Select
    End Sub

    ' IO
    Public Sub SetIoConfig(ByVal pin As String, ByVal mode As String, ByVal pull As String)
        ' The three strings are sent exactly as given with no check, so 4, 3, 1 give
        ' AT+SYSIOSETCFG=4,3,1.
        WriteCmd("AT+SYSIOSETCFG=" & pin & "," & mode & "," & pull)
    End Sub

    Public Sub GetIoConfig(ByVal pin As String)
        WriteCmd("AT+SYSIOGETCFG=" & pin)
    End Sub

    Public Sub SetIODir(ByVal pin As String, ByVal dir As DIR_VALUE)
        ' dir becomes 0 for input or 1 for output, so pin 5 as output gives AT+SYSGPIODIR=5,1.
        WriteCmd("AT+SYSGPIODIR=" & pin & "," & CInt(dir))
    End Sub

    Public Sub SetIOWrite(ByVal pin As String, ByVal level As Integer)
        WriteCmd("AT+SYSGPIOWRITE=" & pin & "," & level)
    End Sub

    Public Sub GetIORead(ByVal pin As String)
        WriteCmd("AT+SYSGPIOREAD=" & pin)
    End Sub

End Class
