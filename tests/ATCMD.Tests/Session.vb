' テスト用: 一時フォルダに COM3 のループバック（socat）を作り、そこをカレントフォルダにして Form1 を動かす
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sessions change the process-wide current directory and reuse the COM3 name, so they cannot
''' overlap; the assembly attribute above runs tests one at a time.
''' </summary>
Public Class Session
    Implements IDisposable

    Public ReadOnly Form As Form1
    Public ReadOnly Folder As String
    Private ReadOnly oldDir As String
    Private ReadOnly socat As Process

    Public Sub New(Optional ByVal settingsXml As String = Nothing)
        Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        If settingsXml IsNot Nothing Then File.WriteAllText(Path.Combine(Folder, "settings.cfg"), settingsXml)
        ' socat creates a raw pseudo terminal with echo off, links it as COM3 in the folder, and
        ' pipes everything written back out, so every sent line returns as received data.
        socat = Process.Start(New ProcessStartInfo("socat", "PTY,link=" & Path.Combine(Folder, "COM3") & ",raw,echo=0 PIPE") With {.UseShellExecute = False})
        ' The link must exist before the form starts, because the form scans ports when it starts.
        WaitFor(Function() File.Exists(Path.Combine(Folder, "COM3")))
        oldDir = Environment.CurrentDirectory
        ' Making the folder current lets the stub open COM3 by its relative name and lets the form
        ' find settings.cfg.
        Environment.CurrentDirectory = Folder
        Form = New Form1()
        Form.Show()
    End Sub

    ' 画面を動かしながら条件を待つ
    Public Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal seconds As Integer = 5) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until cond()
            If DateTime.Now > limit Then Return False
            ' DoEvents lets the UI thread run queued work, such as updates from received data,
            ' while the loop waits.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ' ボタンのタブを開いてクリック
    Public Sub Click(ByVal btn As Button)
        Dim page As TabPage = TryCast(btn.Parent, TabPage)
        ' Button.PerformClick does nothing unless the button can be selected, and a button on a
        ' hidden tab page cannot be, so its page is shown first.
        If page IsNot Nothing Then Form.TabControl1.SelectedTab = page
        btn.PerformClick()
    End Sub

    Public Sub PressEnter(ByVal box As TextBox)
        ' OnKeyDown is protected, so it is called through reflection to act as a real Enter key
        ' press.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' 受信ログの「受信:」の行（新しい順）
    Public Function Entries() As List(Of String)
        Dim mark As String = "受信:" & vbTab & vbTab
        Return Form.lblStatus.Text.Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.Contains(mark)).Select(Function(l) l.Substring(l.IndexOf(mark) + mark.Length)).ToList()
    End Function

    ' 操作してから、新しい行が expected になるまで待ち、先頭の行を返す
    Public Function Reply(ByVal act As Action, ByVal expected As String) As String
        Dim n As Integer = Entries().Count
        act()
        ' Waits up to five seconds for a new entry that equals expected; a plain count check could
        ' pass on an earlier, unrelated line.
        WaitFor(Function() Entries().Count > n AndAlso Entries()(0) = expected)
        ' Returns the newest entry even if it does not match, or an empty string if nothing new
        ' came, so a failed assertion shows what arrived.
        Return If(Entries().Count > n, Entries()(0), "")
    End Function

    Public Function Reply(ByVal btn As Button, ByVal expected As String) As String
        Return Reply(Sub() Click(btn), expected)
    End Function

    Public Sub Connect()
        Form.Button1.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then
            ' If Button86 is enabled, it is pressed first, as Job11 does to stop the test server.
            If Form.Button86.Enabled Then Form.Button86.PerformClick()
            Form.Close()
        End If
        ' The old directory is restored and socat is killed and awaited before the folder is
        ' deleted, since it holds the COM3 link there.
        Environment.CurrentDirectory = oldDir
        socat.Kill()
        socat.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub

End Class
