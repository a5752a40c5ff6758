' スタブ: Mono の System.IO.Ports.SerialPort の代わり（Windows 以外のビルドだけで使う）。
' Mono の SerialPort では、ReceivedBytesThreshold の設定が NotImplementedException を投げ、
' DataReceived が発生せず、Read(buffer, 0, 0) が 0 を返さずに TimeoutException を投げ、
' 疑似端末を開けない。ここでは Form1 と WROOM02 が使うメンバーだけを持ち、PortName を
' カレントフォルダからのパスとして libc で開く（COM3 は疑似端末へのシンボリックリンク）。
Imports System.ComponentModel
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Private Declare Function c_open Lib "libc" Alias "open" (ByVal path As String, ByVal flags As Integer) As Integer
        Private Declare Function c_read Lib "libc" Alias "read" (ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
        Private Declare Function c_write Lib "libc" Alias "write" (ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
        Private Declare Function c_close Lib "libc" Alias "close" (ByVal fd As Integer) As Integer

        ' O_RDWR Or O_NOCTTY Or O_NONBLOCK
        Private Const OPEN_FLAGS As Integer = &H2 Or &H100 Or &H800

        Private fd As Integer = -1
        Private recvBuf As New List(Of Byte)

        Public Event DataReceived As SerialDataReceivedEventHandler

        ' 回線は raw モードの疑似端末なので、通信設定は保持するだけ
        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One
        Public Property Parity As Parity = Parity.None
        Public Property Handshake As Handshake = Handshake.None
        Public Property ReadTimeout As Integer = -1
        Public Property ReceivedBytesThreshold As Integer = 1

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return fd >= 0
            End Get
        End Property

        Public Sub Open()
            Dim handle As Integer = c_open(PortName, OPEN_FLAGS)
            If handle < 0 Then
                Throw New IOException(PortName & " を開けませんでした。")
            End If
            fd = handle
            ' 受信スレッドはポートが閉じられると、自分でハンドルを閉じて終わる
            Dim reader As New Thread(Sub() ReadLoop(handle))
            reader.IsBackground = True
            reader.Start()
        End Sub

        Public Sub Close()
            ' This only clears the handle, and the reader thread closes the descriptor once it
            ' sees the change; the library's Close shuts the port at once.
            fd = -1
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Close()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub ReadLoop(ByVal handle As Integer)
            Dim args As SerialDataReceivedEventArgs = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs),
                Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, New Object() {SerialData.Chars}, Nothing)
            Do While fd = handle
                If Fill(handle) > 0 Then
                    RaiseEvent DataReceived(Me, args)
                Else
                    Thread.Sleep(10)
                End If
            Loop
            c_close(handle)
        End Sub

        ' 届いているバイトを受信バッファへ取り込む
        Private Function Fill(ByVal handle As Integer) As Integer
            Dim buf(4095) As Byte
            SyncLock recvBuf
                Dim n As Integer = c_read(handle, buf, New IntPtr(buf.Length)).ToInt32()
                If n > 0 Then
                    recvBuf.AddRange(buf.Take(n))
                End If
                Return n
            End SyncLock
        End Function

        Public ReadOnly Property BytesToRead As Integer
            Get
                If IsOpen Then Fill(fd)
                SyncLock recvBuf
                    Return recvBuf.Count
                End SyncLock
            End Get
        End Property

        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            Dim waited As Integer = 0
            Do While count > 0 And BytesToRead = 0
                If ReadTimeout >= 0 And waited >= ReadTimeout Then
                    Throw New TimeoutException()
                End If
                Thread.Sleep(10)
                waited += 10
            Loop
            SyncLock recvBuf
                Dim n As Integer = Math.Min(count, recvBuf.Count)
                recvBuf.CopyTo(0, buffer, offset, n)
                recvBuf.RemoveRange(0, n)
                Return n
            End SyncLock
        End Function

        Public Sub Write(ByVal str As String)
            Dim bytes As Byte() = Global.System.Text.Encoding.ASCII.GetBytes(str)
            ' On a closed port fd is -1, so the write fails silently and its result is ignored;
            ' the library's Write throws InvalidOperationException instead.
            c_write(fd, bytes, New IntPtr(bytes.Length))
        End Sub

    End Class

End Namespace
