Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbBauad = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPortNames = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.CmbData = New System.Windows.Forms.ComboBox()
        Me.CmbStop = New System.Windows.Forms.ComboBox()
        Me.CmbParity = New System.Windows.Forms.ComboBox()
        Me.CmbFlow = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.txtSvr1 = New System.Windows.Forms.TextBox()
        Me.txtPortNo1 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmbSvrProt1 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtPasswd1 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtSSID1 = New System.Windows.Forms.TextBox()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CmbWr2Flow1 = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Parity1 = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Stop1 = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Data1 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CmbWr2Bauad1 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.txtSvName = New System.Windows.Forms.TextBox()
        Me.txtSvPort = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbProt = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPasswd = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSSID = New System.Windows.Forms.TextBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CmbWr2Flow = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Parity = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Stop = New System.Windows.Forms.ComboBox()
        Me.CmbWr2Data = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbWr2Bauad = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtReqPin = New System.Windows.Forms.TextBox()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtPinPull = New System.Windows.Forms.TextBox()
        Me.txtPinMode = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPinNo = New System.Windows.Forms.TextBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "通信速度"
        'CmbBauad
        Me.CmbBauad.FormattingEnabled = True
        Me.CmbBauad.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "74880", "115200"})
        Me.CmbBauad.Location = New System.Drawing.Point(18, 50)
        Me.CmbBauad.Name = "CmbBauad"
        Me.CmbBauad.Size = New System.Drawing.Size(90, 20)
        Me.CmbBauad.TabIndex = 69
        Me.CmbBauad.Text = "19200"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 12)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "通信ポートの受信ログ"
        'lblStatus
        Me.lblStatus.Location = New System.Drawing.Point(15, 127)
        Me.lblStatus.Multiline = True
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblStatus.Size = New System.Drawing.Size(426, 112)
        Me.lblStatus.TabIndex = 67
        'Button3
        Me.Button3.Location = New System.Drawing.Point(195, 7)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 23)
        Me.Button3.TabIndex = 66
        Me.Button3.Text = "COMポート検索"
        Me.Button3.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "通信ポート"
        'cmbPortNames
        Me.cmbPortNames.FormattingEnabled = True
        Me.cmbPortNames.Location = New System.Drawing.Point(75, 9)
        Me.cmbPortNames.Name = "cmbPortNames"
        Me.cmbPortNames.Size = New System.Drawing.Size(114, 20)
        Me.cmbPortNames.TabIndex = 64
        Me.cmbPortNames.Text = "COM1"
        'Button2
        Me.Button2.Location = New System.Drawing.Point(371, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 63
        Me.Button2.Text = "通信停止"
        Me.Button2.UseVisualStyleBackColor = True
        'Button1
        Me.Button1.Location = New System.Drawing.Point(297, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 62
        Me.Button1.Text = "通信開始"
        Me.Button1.UseVisualStyleBackColor = True
        'CmbData
        Me.CmbData.FormattingEnabled = True
        Me.CmbData.Items.AddRange(New Object() {"7", "8"})
        Me.CmbData.Location = New System.Drawing.Point(117, 50)
        Me.CmbData.Name = "CmbData"
        Me.CmbData.Size = New System.Drawing.Size(59, 20)
        Me.CmbData.TabIndex = 71
        Me.CmbData.Text = "8"
        'CmbStop
        Me.CmbStop.FormattingEnabled = True
        Me.CmbStop.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.CmbStop.Location = New System.Drawing.Point(182, 50)
        Me.CmbStop.Name = "CmbStop"
        Me.CmbStop.Size = New System.Drawing.Size(62, 20)
        Me.CmbStop.TabIndex = 72
        Me.CmbStop.Text = "1"
        'CmbParity
        Me.CmbParity.FormattingEnabled = True
        Me.CmbParity.Items.AddRange(New Object() {"NONE", "ODD", "EVEN"})
        Me.CmbParity.Location = New System.Drawing.Point(254, 50)
        Me.CmbParity.Name = "CmbParity"
        Me.CmbParity.Size = New System.Drawing.Size(81, 20)
        Me.CmbParity.TabIndex = 72
        Me.CmbParity.Text = "NONE"
        'CmbFlow
        Me.CmbFlow.FormattingEnabled = True
        Me.CmbFlow.Items.AddRange(New Object() {"NOFLOW", "RTS", "CTS", "RTSCTS"})
        Me.CmbFlow.Location = New System.Drawing.Point(339, 50)
        Me.CmbFlow.Name = "CmbFlow"
        Me.CmbFlow.Size = New System.Drawing.Size(95, 20)
        Me.CmbFlow.TabIndex = 72
        Me.CmbFlow.Text = "NOFLOW"
        'Button4
        Me.Button4.Location = New System.Drawing.Point(123, 244)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 23)
        Me.Button4.TabIndex = 73
        Me.Button4.Text = "ATモード(+++)"
        Me.Button4.UseVisualStyleBackColor = True
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(16, 90)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(299, 19)
        Me.TextBox1.TabIndex = 74
        'Button5
        Me.Button5.Location = New System.Drawing.Point(312, 90)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 19)
        Me.Button5.TabIndex = 75
        Me.Button5.Text = "送信"
        Me.Button5.UseVisualStyleBackColor = True
        'Button6
        Me.Button6.Location = New System.Drawing.Point(303, 46)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 23)
        Me.Button6.TabIndex = 76
        Me.Button6.Text = "RESET"
        Me.Button6.UseVisualStyleBackColor = True
        'Button7
        Me.Button7.Location = New System.Drawing.Point(26, 46)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(99, 23)
        Me.Button7.TabIndex = 77
        Me.Button7.Text = "バージョン取得"
        Me.Button7.UseVisualStyleBackColor = True
        'Button8
        Me.Button8.Location = New System.Drawing.Point(439, 46)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(119, 23)
        Me.Button8.TabIndex = 78
        Me.Button8.Text = "工場出荷時に戻す"
        Me.Button8.UseVisualStyleBackColor = True
        'Button9
        Me.Button9.Location = New System.Drawing.Point(303, 17)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(96, 23)
        Me.Button9.TabIndex = 79
        Me.Button9.Text = "エコーあり"
        Me.Button9.UseVisualStyleBackColor = True
        'Button10
        Me.Button10.Location = New System.Drawing.Point(405, 17)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(96, 23)
        Me.Button10.TabIndex = 80
        Me.Button10.Text = "エコー無し"
        Me.Button10.UseVisualStyleBackColor = True
        'Button11
        Me.Button11.Location = New System.Drawing.Point(303, 106)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(96, 25)
        Me.Button11.TabIndex = 81
        Me.Button11.Text = "10msSleep"
        Me.Button11.UseVisualStyleBackColor = True
        'Button12
        Me.Button12.Location = New System.Drawing.Point(406, 106)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(95, 25)
        Me.Button12.TabIndex = 82
        Me.Button12.Text = "600msSleep"
        Me.Button12.UseVisualStyleBackColor = True
        'Button13
        Me.Button13.Location = New System.Drawing.Point(498, 40)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(145, 25)
        Me.Button13.TabIndex = 89
        Me.Button13.Text = "現在のUART設定確認"
        Me.Button13.UseVisualStyleBackColor = True
        'Button14
        Me.Button14.Location = New System.Drawing.Point(498, 75)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(145, 25)
        Me.Button14.TabIndex = 89
        Me.Button14.Text = "EEPROMUART設定確認"
        Me.Button14.UseVisualStyleBackColor = True
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(85, 77)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(165, 19)
        Me.TextBox2.TabIndex = 95
        Me.TextBox2.Text = "192.168.0.16"
        'Button20
        Me.Button20.Location = New System.Drawing.Point(257, 77)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(73, 19)
        Me.Button20.TabIndex = 96
        Me.Button20.Text = "Ping送信"
        Me.Button20.UseVisualStyleBackColor = True
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 12)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "ping宛先"
        'Button21
        Me.Button21.Location = New System.Drawing.Point(432, 26)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(86, 25)
        Me.Button21.TabIndex = 98
        Me.Button21.Text = "AP一覧取得"
        Me.Button21.UseVisualStyleBackColor = True
        'Button22
        Me.Button22.Location = New System.Drawing.Point(524, 26)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(84, 25)
        Me.Button22.TabIndex = 99
        Me.Button22.Text = "IP確認"
        Me.Button22.UseVisualStyleBackColor = True
        'Button23
        Me.Button23.Location = New System.Drawing.Point(20, 244)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(99, 23)
        Me.Button23.TabIndex = 100
        Me.Button23.Text = "AT_テスト"
        Me.Button23.UseVisualStyleBackColor = True
        'Button25
        Me.Button25.Location = New System.Drawing.Point(303, 77)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(96, 23)
        Me.Button25.TabIndex = 101
        Me.Button25.Text = "SysRAM"
        Me.Button25.UseVisualStyleBackColor = True
        'Button26
        Me.Button26.Location = New System.Drawing.Point(406, 75)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(95, 23)
        Me.Button26.TabIndex = 101
        Me.Button26.Text = "SysADC"
        Me.Button26.UseVisualStyleBackColor = True
        'Button27
        Me.Button27.Location = New System.Drawing.Point(257, 26)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(78, 25)
        Me.Button27.TabIndex = 101
        Me.Button27.Text = "現在のAP"
        Me.Button27.UseVisualStyleBackColor = True
        'Button28
        Me.Button28.Location = New System.Drawing.Point(341, 26)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(85, 25)
        Me.Button28.TabIndex = 102
        Me.Button28.Text = "ROMのAP"
        Me.Button28.UseVisualStyleBackColor = True
        'TabControl1
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(11, 276)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(737, 402)
        Me.TabControl1.TabIndex = 103
        'TabPage5
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.Label61)
        Me.TabPage5.Controls.Add(Me.Button83)
        Me.TabPage5.Controls.Add(Me.Button82)
        Me.TabPage5.Controls.Add(Me.Button80)
        Me.TabPage5.Controls.Add(Me.Button79)
        Me.TabPage5.Controls.Add(Me.txtSvr1)
        Me.TabPage5.Controls.Add(Me.txtPortNo1)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.cmbSvrProt1)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Button78)
        Me.TabPage5.Controls.Add(Me.Label52)
        Me.TabPage5.Controls.Add(Me.txtPasswd1)
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.txtSSID1)
        Me.TabPage5.Controls.Add(Me.Button77)
        Me.TabPage5.Controls.Add(Me.Button76)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Controls.Add(Me.CmbWr2Flow1)
        Me.TabPage5.Controls.Add(Me.CmbWr2Parity1)
        Me.TabPage5.Controls.Add(Me.CmbWr2Stop1)
        Me.TabPage5.Controls.Add(Me.CmbWr2Data1)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.CmbWr2Bauad1)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(729, 376)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "パススルー設定"
        Me.TabPage5.UseVisualStyleBackColor = True
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(29, 235)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(168, 12)
        Me.Label62.TabIndex = 142
        Me.Label62.Text = "電源ＯＮで接続先サーバーの設定"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(29, 147)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(146, 12)
        Me.Label61.TabIndex = 141
        Me.Label61.Text = "電源ＯＮで接続先ＡＰの設定"
        'Button83
        Me.Button83.Location = New System.Drawing.Point(253, 207)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(129, 25)
        Me.Button83.TabIndex = 130
        Me.Button83.Text = "IPアドレス確認"
        Me.Button83.UseVisualStyleBackColor = True
        'Button82
        Me.Button82.Location = New System.Drawing.Point(253, 285)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(129, 24)
        Me.Button82.TabIndex = 129
        Me.Button82.Text = "接続設定を解除"
        Me.Button82.UseVisualStyleBackColor = True
        'Button80
        Me.Button80.Location = New System.Drawing.Point(253, 315)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(129, 19)
        Me.Button80.TabIndex = 128
        Me.Button80.Text = "WROOM02再起動"
        Me.Button80.UseVisualStyleBackColor = True
        'Button79
        Me.Button79.Location = New System.Drawing.Point(253, 262)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(129, 20)
        Me.Button79.TabIndex = 127
        Me.Button79.Text = "接続設定を保存"
        Me.Button79.UseVisualStyleBackColor = True
        'txtSvr1
        Me.txtSvr1.Location = New System.Drawing.Point(20, 272)
        Me.txtSvr1.Name = "txtSvr1"
        Me.txtSvr1.Size = New System.Drawing.Size(223, 19)
        Me.txtSvr1.TabIndex = 126
        Me.txtSvr1.Text = "192.168.0.16"
        'txtPortNo1
        Me.txtPortNo1.Location = New System.Drawing.Point(20, 313)
        Me.txtPortNo1.Name = "txtPortNo1"
        Me.txtPortNo1.Size = New System.Drawing.Size(114, 19)
        Me.txtPortNo1.TabIndex = 125
        Me.txtPortNo1.Text = "1002"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(138, 298)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(99, 12)
        Me.Label54.TabIndex = 124
        Me.Label54.Text = "サーバーのプロトコル"
        'cmbSvrProt1
        Me.cmbSvrProt1.FormattingEnabled = True
        Me.cmbSvrProt1.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cmbSvrProt1.Location = New System.Drawing.Point(140, 313)
        Me.cmbSvrProt1.Name = "cmbSvrProt1"
        Me.cmbSvrProt1.Size = New System.Drawing.Size(103, 20)
        Me.cmbSvrProt1.TabIndex = 121
        Me.cmbSvrProt1.Text = "TCP"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(21, 298)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(107, 12)
        Me.Label55.TabIndex = 123
        Me.Label55.Text = "サーバーのポート番号"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(21, 257)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(142, 12)
        Me.Label56.TabIndex = 122
        Me.Label56.Text = "サーバーのＩＰアドレス(FQDN)"
        'Button78
        Me.Button78.Location = New System.Drawing.Point(253, 170)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(129, 34)
        Me.Button78.TabIndex = 120
        Me.Button78.Text = "ＲＯＭ変更（ＡＰ設定）"
        Me.Button78.UseVisualStyleBackColor = True
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(24, 200)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(91, 12)
        Me.Label52.TabIndex = 119
        Me.Label52.Text = "設定PASSWORD"
        'txtPasswd1
        Me.txtPasswd1.Location = New System.Drawing.Point(21, 213)
        Me.txtPasswd1.Name = "txtPasswd1"
        Me.txtPasswd1.Size = New System.Drawing.Size(222, 19)
        Me.txtPasswd1.TabIndex = 118
        Me.txtPasswd1.Text = "PASSWORD"
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(23, 163)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 12)
        Me.Label53.TabIndex = 117
        Me.Label53.Text = "設定SSID"
        'txtSSID1
        Me.txtSSID1.Location = New System.Drawing.Point(21, 178)
        Me.txtSSID1.Name = "txtSSID1"
        Me.txtSSID1.Size = New System.Drawing.Size(222, 19)
        Me.txtSSID1.TabIndex = 116
        Me.txtSSID1.Text = "HUMAX"
        'Button77
        Me.Button77.Location = New System.Drawing.Point(46, 119)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(117, 25)
        Me.Button77.TabIndex = 115
        Me.Button77.Text = "stationモードに変更"
        Me.Button77.UseVisualStyleBackColor = True
        'Button76
        Me.Button76.Location = New System.Drawing.Point(19, 70)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(140, 25)
        Me.Button76.TabIndex = 114
        Me.Button76.Text = "ROM変更（シリアル設定）"
        Me.Button76.UseVisualStyleBackColor = True
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(319, 29)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 12)
        Me.Label42.TabIndex = 113
        Me.Label42.Text = "フロー"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(245, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 12)
        Me.Label43.TabIndex = 112
        Me.Label43.Text = "パリティビット"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(167, 29)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(73, 12)
        Me.Label44.TabIndex = 111
        Me.Label44.Text = "ストップビット長"
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(97, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 12)
        Me.Label45.TabIndex = 110
        Me.Label45.Text = "データ長"
        'CmbWr2Flow1
        Me.CmbWr2Flow1.FormattingEnabled = True
        Me.CmbWr2Flow1.Items.AddRange(New Object() {"NOFLOW", "RTS", "CTS", "RTSCTS"})
        Me.CmbWr2Flow1.Location = New System.Drawing.Point(321, 44)
        Me.CmbWr2Flow1.Name = "CmbWr2Flow1"
        Me.CmbWr2Flow1.Size = New System.Drawing.Size(78, 20)
        Me.CmbWr2Flow1.TabIndex = 107
        Me.CmbWr2Flow1.Text = "NOFLOW"
        'CmbWr2Parity1
        Me.CmbWr2Parity1.FormattingEnabled = True
        Me.CmbWr2Parity1.Items.AddRange(New Object() {"NONE", "ODD", "EVEN"})
        Me.CmbWr2Parity1.Location = New System.Drawing.Point(247, 44)
        Me.CmbWr2Parity1.Name = "CmbWr2Parity1"
        Me.CmbWr2Parity1.Size = New System.Drawing.Size(66, 20)
        Me.CmbWr2Parity1.TabIndex = 108
        Me.CmbWr2Parity1.Text = "NONE"
        'CmbWr2Stop1
        Me.CmbWr2Stop1.FormattingEnabled = True
        Me.CmbWr2Stop1.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.CmbWr2Stop1.Location = New System.Drawing.Point(169, 44)
        Me.CmbWr2Stop1.Name = "CmbWr2Stop1"
        Me.CmbWr2Stop1.Size = New System.Drawing.Size(68, 20)
        Me.CmbWr2Stop1.TabIndex = 109
        Me.CmbWr2Stop1.Text = "1"
        'CmbWr2Data1
        Me.CmbWr2Data1.FormattingEnabled = True
        Me.CmbWr2Data1.Items.AddRange(New Object() {"7", "8"})
        Me.CmbWr2Data1.Location = New System.Drawing.Point(99, 44)
        Me.CmbWr2Data1.Name = "CmbWr2Data1"
        Me.CmbWr2Data1.Size = New System.Drawing.Size(64, 20)
        Me.CmbWr2Data1.TabIndex = 106
        Me.CmbWr2Data1.Text = "8"
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(19, 31)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 12)
        Me.Label46.TabIndex = 105
        Me.Label46.Text = "通信速度"
        'CmbWr2Bauad1
        Me.CmbWr2Bauad1.FormattingEnabled = True
        Me.CmbWr2Bauad1.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "74880", "115200"})
        Me.CmbWr2Bauad1.Location = New System.Drawing.Point(21, 44)
        Me.CmbWr2Bauad1.Name = "CmbWr2Bauad1"
        Me.CmbWr2Bauad1.Size = New System.Drawing.Size(70, 20)
        Me.CmbWr2Bauad1.TabIndex = 104
        Me.CmbWr2Bauad1.Text = "19200"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(49, 345)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(243, 12)
        Me.Label40.TabIndex = 5
        Me.Label40.Text = "ＷＲＯＯＭ０２の配線を変更し、マイコンと接続する"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(18, 345)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(25, 12)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "（３）"
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(166, 76)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(291, 12)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "※設定変更後、通信を停止し通信設定を修正してください。"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(48, 104)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(167, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "ＷＲＯＯＭ０２のＷｉｆｉの設定を行う"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(17, 104)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(25, 12)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "（２）"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(48, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(319, 12)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "マイコンのシリアル通信に合わせてＷＲＯＯＭ０２の通信設定を変更"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(17, 10)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(25, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "（１）"
        'TabPage2
        Me.TabPage2.Controls.Add(Me.Button75)
        Me.TabPage2.Controls.Add(Me.Button36)
        Me.TabPage2.Controls.Add(Me.txtSvName)
        Me.TabPage2.Controls.Add(Me.txtSvPort)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.cmbProt)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Button34)
        Me.TabPage2.Controls.Add(Me.Button24)
        Me.TabPage2.Controls.Add(Me.Button19)
        Me.TabPage2.Controls.Add(Me.Button18)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtPasswd)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.txtSSID)
        Me.TabPage2.Controls.Add(Me.Button30)
        Me.TabPage2.Controls.Add(Me.Button31)
        Me.TabPage2.Controls.Add(Me.Button28)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Button32)
        Me.TabPage2.Controls.Add(Me.Button20)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.Button27)
        Me.TabPage2.Controls.Add(Me.Button21)
        Me.TabPage2.Controls.Add(Me.Button22)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(729, 376)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Wifi通信設定"
        Me.TabPage2.UseVisualStyleBackColor = True
        'Button75
        Me.Button75.Location = New System.Drawing.Point(477, 315)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(116, 29)
        Me.Button75.TabIndex = 118
        Me.Button75.Text = "接続設定を解除"
        Me.Button75.UseVisualStyleBackColor = True
        'Button36
        Me.Button36.Location = New System.Drawing.Point(477, 280)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(116, 29)
        Me.Button36.TabIndex = 117
        Me.Button36.Text = "接続設定を保存"
        Me.Button36.UseVisualStyleBackColor = True
        'txtSvName
        Me.txtSvName.Location = New System.Drawing.Point(15, 285)
        Me.txtSvName.Name = "txtSvName"
        Me.txtSvName.Size = New System.Drawing.Size(211, 19)
        Me.txtSvName.TabIndex = 116
        Me.txtSvName.Text = "192.168.0.16"
        'txtSvPort
        Me.txtSvPort.Location = New System.Drawing.Point(232, 284)
        Me.txtSvPort.Name = "txtSvPort"
        Me.txtSvPort.Size = New System.Drawing.Size(114, 19)
        Me.txtSvPort.TabIndex = 115
        Me.txtSvPort.Text = "1002"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(350, 270)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(99, 12)
        Me.Label20.TabIndex = 114
        Me.Label20.Text = "サーバーのプロトコル"
        'cmbProt
        Me.cmbProt.FormattingEnabled = True
        Me.cmbProt.Items.AddRange(New Object() {"TCP", "UDP"})
        Me.cmbProt.Location = New System.Drawing.Point(352, 284)
        Me.cmbProt.Name = "cmbProt"
        Me.cmbProt.Size = New System.Drawing.Size(103, 20)
        Me.cmbProt.TabIndex = 106
        Me.cmbProt.Text = "TCP"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(237, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 12)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = "サーバーのポート番号"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 270)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 12)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "サーバーのＩＰアドレス(FQDN)"
        'Button34
        Me.Button34.Location = New System.Drawing.Point(477, 236)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(103, 28)
        Me.Button34.TabIndex = 111
        Me.Button34.Text = "パススルー解除"
        Me.Button34.UseVisualStyleBackColor = True
        'Button24
        Me.Button24.Location = New System.Drawing.Point(477, 172)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(116, 28)
        Me.Button24.TabIndex = 110
        Me.Button24.Text = "パススルー設定確認"
        Me.Button24.UseVisualStyleBackColor = True
        'Button19
        Me.Button19.Location = New System.Drawing.Point(477, 202)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(103, 28)
        Me.Button19.TabIndex = 109
        Me.Button19.Text = "パススルーに変更"
        Me.Button19.UseVisualStyleBackColor = True
        'Button18
        Me.Button18.Location = New System.Drawing.Point(477, 139)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(103, 28)
        Me.Button18.TabIndex = 108
        Me.Button18.Text = "ＡＰのＲＯＭ変更"
        Me.Button18.UseVisualStyleBackColor = True
        'Button17
        Me.Button17.Location = New System.Drawing.Point(477, 113)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(103, 28)
        Me.Button17.TabIndex = 107
        Me.Button17.Text = "現在ＡＰの変更"
        Me.Button17.UseVisualStyleBackColor = True
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(266, 140)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 12)
        Me.Label17.TabIndex = 106
        Me.Label17.Text = "設定PASSWORD"
        'txtPasswd
        Me.txtPasswd.Location = New System.Drawing.Point(268, 155)
        Me.txtPasswd.Name = "txtPasswd"
        Me.txtPasswd.Size = New System.Drawing.Size(187, 19)
        Me.txtPasswd.TabIndex = 105
        Me.txtPasswd.Text = "PASSWORD"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 12)
        Me.Label16.TabIndex = 104
        Me.Label16.Text = "設定SSID"
        'txtSSID
        Me.txtSSID.Location = New System.Drawing.Point(19, 155)
        Me.txtSSID.Name = "txtSSID"
        Me.txtSSID.Size = New System.Drawing.Size(205, 19)
        Me.txtSSID.TabIndex = 103
        Me.txtSSID.Text = "HUMAX"
        'Button30
        Me.Button30.Location = New System.Drawing.Point(157, 26)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(94, 25)
        Me.Button30.TabIndex = 97
        Me.Button30.Text = "station+softAP"
        Me.Button30.UseVisualStyleBackColor = True
        'Button31
        Me.Button31.Location = New System.Drawing.Point(87, 26)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(64, 25)
        Me.Button31.TabIndex = 96
        Me.Button31.Text = "softAP"
        Me.Button31.UseVisualStyleBackColor = True
        'Button32
        Me.Button32.Location = New System.Drawing.Point(7, 26)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(74, 25)
        Me.Button32.TabIndex = 95
        Me.Button32.Text = "station"
        Me.Button32.UseVisualStyleBackColor = True
        'TabPage3
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Button16)
        Me.TabPage3.Controls.Add(Me.Button15)
        Me.TabPage3.Controls.Add(Me.CmbWr2Flow)
        Me.TabPage3.Controls.Add(Me.CmbWr2Parity)
        Me.TabPage3.Controls.Add(Me.CmbWr2Stop)
        Me.TabPage3.Controls.Add(Me.CmbWr2Data)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.CmbWr2Bauad)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(729, 376)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ＵＳＢ通信設定"
        Me.TabPage3.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(376, 234)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 12)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "フロー"
        Me.Label11.Visible = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(284, 234)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 12)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "パリティビット"
        Me.Label12.Visible = False
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(195, 234)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 12)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "ストップビット長"
        Me.Label13.Visible = False
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(125, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 12)
        Me.Label14.TabIndex = 105
        Me.Label14.Text = "データ長"
        Me.Label14.Visible = False
        'Label25
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(378, 255)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 25)
        Me.Label25.TabIndex = 104
        Me.Label25.Visible = False
        'Label24
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(286, 255)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 25)
        Me.Label24.TabIndex = 104
        Me.Label24.Visible = False
        'Label23
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(193, 255)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(58, 25)
        Me.Label23.TabIndex = 104
        Me.Label23.Visible = False
        'Label22
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(125, 255)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 25)
        Me.Label22.TabIndex = 104
        Me.Label22.Visible = False
        'Label21
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(29, 255)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 25)
        Me.Label21.TabIndex = 104
        Me.Label21.Visible = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(29, 236)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 104
        Me.Label15.Text = "通信速度"
        Me.Label15.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(370, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 12)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "フロー"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(278, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 12)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "パリティビット"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(189, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 12)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "ストップビット長"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(119, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 12)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "データ長"
        'Button16
        Me.Button16.Location = New System.Drawing.Point(23, 75)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(138, 25)
        Me.Button16.TabIndex = 99
        Me.Button16.Text = "ROM設定変更"
        Me.Button16.UseVisualStyleBackColor = True
        'Button15
        Me.Button15.Location = New System.Drawing.Point(348, 75)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(102, 25)
        Me.Button15.TabIndex = 98
        Me.Button15.Text = "現在設定変更"
        Me.Button15.UseVisualStyleBackColor = True
        'CmbWr2Flow
        Me.CmbWr2Flow.FormattingEnabled = True
        Me.CmbWr2Flow.Items.AddRange(New Object() {"NOFLOW", "RTS", "CTS", "RTSCTS"})
        Me.CmbWr2Flow.Location = New System.Drawing.Point(372, 40)
        Me.CmbWr2Flow.Name = "CmbWr2Flow"
        Me.CmbWr2Flow.Size = New System.Drawing.Size(78, 20)
        Me.CmbWr2Flow.TabIndex = 95
        Me.CmbWr2Flow.Text = "NOFLOW"
        'CmbWr2Parity
        Me.CmbWr2Parity.FormattingEnabled = True
        Me.CmbWr2Parity.Items.AddRange(New Object() {"NONE", "ODD", "EVEN"})
        Me.CmbWr2Parity.Location = New System.Drawing.Point(280, 40)
        Me.CmbWr2Parity.Name = "CmbWr2Parity"
        Me.CmbWr2Parity.Size = New System.Drawing.Size(66, 20)
        Me.CmbWr2Parity.TabIndex = 96
        Me.CmbWr2Parity.Text = "NONE"
        'CmbWr2Stop
        Me.CmbWr2Stop.FormattingEnabled = True
        Me.CmbWr2Stop.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.CmbWr2Stop.Location = New System.Drawing.Point(191, 40)
        Me.CmbWr2Stop.Name = "CmbWr2Stop"
        Me.CmbWr2Stop.Size = New System.Drawing.Size(54, 20)
        Me.CmbWr2Stop.TabIndex = 97
        Me.CmbWr2Stop.Text = "1"
        'CmbWr2Data
        Me.CmbWr2Data.FormattingEnabled = True
        Me.CmbWr2Data.Items.AddRange(New Object() {"7", "8"})
        Me.CmbWr2Data.Location = New System.Drawing.Point(121, 40)
        Me.CmbWr2Data.Name = "CmbWr2Data"
        Me.CmbWr2Data.Size = New System.Drawing.Size(52, 20)
        Me.CmbWr2Data.TabIndex = 94
        Me.CmbWr2Data.Text = "8"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "通信速度"
        'CmbWr2Bauad
        Me.CmbWr2Bauad.FormattingEnabled = True
        Me.CmbWr2Bauad.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "74880", "115200"})
        Me.CmbWr2Bauad.Location = New System.Drawing.Point(25, 40)
        Me.CmbWr2Bauad.Name = "CmbWr2Bauad"
        Me.CmbWr2Bauad.Size = New System.Drawing.Size(90, 20)
        Me.CmbWr2Bauad.TabIndex = 92
        Me.CmbWr2Bauad.Text = "19200"
        'TabPage1
        Me.TabPage1.Controls.Add(Me.Button33)
        Me.TabPage1.Controls.Add(Me.Button29)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button26)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.Button25)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(729, 376)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "システム設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        'Button33
        Me.Button33.Location = New System.Drawing.Point(131, 17)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(99, 23)
        Me.Button33.TabIndex = 102
        Me.Button33.Text = "ATモード(+++)"
        Me.Button33.UseVisualStyleBackColor = True
        'Button29
        Me.Button29.Location = New System.Drawing.Point(26, 17)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(99, 23)
        Me.Button29.TabIndex = 101
        Me.Button29.Text = "AT_テスト"
        Me.Button29.UseVisualStyleBackColor = True
        'TabPage4
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.Button74)
        Me.TabPage4.Controls.Add(Me.Button73)
        Me.TabPage4.Controls.Add(Me.Button72)
        Me.TabPage4.Controls.Add(Me.Button71)
        Me.TabPage4.Controls.Add(Me.Button70)
        Me.TabPage4.Controls.Add(Me.Button69)
        Me.TabPage4.Controls.Add(Me.Button63)
        Me.TabPage4.Controls.Add(Me.Button64)
        Me.TabPage4.Controls.Add(Me.Button65)
        Me.TabPage4.Controls.Add(Me.Button66)
        Me.TabPage4.Controls.Add(Me.Button67)
        Me.TabPage4.Controls.Add(Me.Button68)
        Me.TabPage4.Controls.Add(Me.Button57)
        Me.TabPage4.Controls.Add(Me.Button58)
        Me.TabPage4.Controls.Add(Me.Button59)
        Me.TabPage4.Controls.Add(Me.Button60)
        Me.TabPage4.Controls.Add(Me.Button61)
        Me.TabPage4.Controls.Add(Me.Button62)
        Me.TabPage4.Controls.Add(Me.Button54)
        Me.TabPage4.Controls.Add(Me.Button55)
        Me.TabPage4.Controls.Add(Me.Button56)
        Me.TabPage4.Controls.Add(Me.Button51)
        Me.TabPage4.Controls.Add(Me.Button52)
        Me.TabPage4.Controls.Add(Me.Button53)
        Me.TabPage4.Controls.Add(Me.Button48)
        Me.TabPage4.Controls.Add(Me.Button49)
        Me.TabPage4.Controls.Add(Me.Button50)
        Me.TabPage4.Controls.Add(Me.Button45)
        Me.TabPage4.Controls.Add(Me.Button46)
        Me.TabPage4.Controls.Add(Me.Button47)
        Me.TabPage4.Controls.Add(Me.Button42)
        Me.TabPage4.Controls.Add(Me.Button43)
        Me.TabPage4.Controls.Add(Me.Button44)
        Me.TabPage4.Controls.Add(Me.Button41)
        Me.TabPage4.Controls.Add(Me.Button40)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.txtReqPin)
        Me.TabPage4.Controls.Add(Me.Button39)
        Me.TabPage4.Controls.Add(Me.Button38)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.txtPinPull)
        Me.TabPage4.Controls.Add(Me.txtPinMode)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.txtPinNo)
        Me.TabPage4.Controls.Add(Me.Button37)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(729, 376)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ＩＯコントロール"
        Me.TabPage4.UseVisualStyleBackColor = True
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(436, 134)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label35.Size = New System.Drawing.Size(28, 12)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "IO15"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(366, 134)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 12)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "IO14"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(289, 134)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(28, 12)
        Me.Label33.TabIndex = 46
        Me.Label33.Text = "IO13"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(214, 134)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(28, 12)
        Me.Label32.TabIndex = 45
        Me.Label32.Text = "IO12"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(137, 134)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 12)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "IO5"
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(54, 134)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 12)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "IO4"
        'Button74
        Me.Button74.Location = New System.Drawing.Point(423, 149)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(73, 22)
        Me.Button74.TabIndex = 42
        Me.Button74.Tag = "15"
        Me.Button74.Text = "IOモード"
        Me.Button74.UseVisualStyleBackColor = True
        'Button73
        Me.Button73.Location = New System.Drawing.Point(344, 149)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(73, 22)
        Me.Button73.TabIndex = 41
        Me.Button73.Tag = "14"
        Me.Button73.Text = "IOモード"
        Me.Button73.UseVisualStyleBackColor = True
        'Button72
        Me.Button72.Location = New System.Drawing.Point(265, 149)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(73, 22)
        Me.Button72.TabIndex = 40
        Me.Button72.Tag = "13"
        Me.Button72.Text = "IOモード"
        Me.Button72.UseVisualStyleBackColor = True
        'Button71
        Me.Button71.Location = New System.Drawing.Point(186, 149)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(73, 22)
        Me.Button71.TabIndex = 39
        Me.Button71.Tag = "12"
        Me.Button71.Text = "IOモード"
        Me.Button71.UseVisualStyleBackColor = True
        'Button70
        Me.Button70.Location = New System.Drawing.Point(110, 149)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(73, 22)
        Me.Button70.TabIndex = 38
        Me.Button70.Tag = "5"
        Me.Button70.Text = "IOモード"
        Me.Button70.UseVisualStyleBackColor = True
        'Button69
        Me.Button69.Location = New System.Drawing.Point(27, 149)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(73, 22)
        Me.Button69.TabIndex = 37
        Me.Button69.Tag = "4"
        Me.Button69.Text = "IOモード"
        Me.Button69.UseVisualStyleBackColor = True
        'Button63
        Me.Button63.Location = New System.Drawing.Point(423, 177)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(73, 22)
        Me.Button63.TabIndex = 36
        Me.Button63.Tag = "15"
        Me.Button63.Text = "ＩＯ１５出力"
        Me.Button63.UseVisualStyleBackColor = True
        'Button64
        Me.Button64.Location = New System.Drawing.Point(344, 177)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(73, 22)
        Me.Button64.TabIndex = 35
        Me.Button64.Tag = "14"
        Me.Button64.Text = "ＩＯ１４出力"
        Me.Button64.UseVisualStyleBackColor = True
        'Button65
        Me.Button65.Location = New System.Drawing.Point(265, 177)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(73, 22)
        Me.Button65.TabIndex = 34
        Me.Button65.Tag = "13"
        Me.Button65.Text = "ＩＯ１３出力"
        Me.Button65.UseVisualStyleBackColor = True
        'Button66
        Me.Button66.Location = New System.Drawing.Point(186, 177)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(73, 22)
        Me.Button66.TabIndex = 33
        Me.Button66.Tag = "12"
        Me.Button66.Text = "ＩＯ１２出力"
        Me.Button66.UseVisualStyleBackColor = True
        'Button67
        Me.Button67.Location = New System.Drawing.Point(107, 177)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(73, 22)
        Me.Button67.TabIndex = 32
        Me.Button67.Tag = "5"
        Me.Button67.Text = "ＩＯ５出力"
        Me.Button67.UseVisualStyleBackColor = True
        'Button68
        Me.Button68.Location = New System.Drawing.Point(28, 177)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(73, 22)
        Me.Button68.TabIndex = 31
        Me.Button68.Tag = "4"
        Me.Button68.Text = "ＩＯ４出力"
        Me.Button68.UseVisualStyleBackColor = True
        'Button57
        Me.Button57.Location = New System.Drawing.Point(423, 258)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(73, 22)
        Me.Button57.TabIndex = 30
        Me.Button57.Tag = "15"
        Me.Button57.Text = "ＩＯ１５入力"
        Me.Button57.UseVisualStyleBackColor = True
        'Button58
        Me.Button58.Location = New System.Drawing.Point(344, 258)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(73, 22)
        Me.Button58.TabIndex = 29
        Me.Button58.Tag = "14"
        Me.Button58.Text = "ＩＯ１４入力"
        Me.Button58.UseVisualStyleBackColor = True
        'Button59
        Me.Button59.Location = New System.Drawing.Point(265, 258)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(73, 22)
        Me.Button59.TabIndex = 28
        Me.Button59.Tag = "13"
        Me.Button59.Text = "ＩＯ１３入力"
        Me.Button59.UseVisualStyleBackColor = True
        'Button60
        Me.Button60.Location = New System.Drawing.Point(186, 258)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(73, 22)
        Me.Button60.TabIndex = 27
        Me.Button60.Tag = "12"
        Me.Button60.Text = "ＩＯ１２入力"
        Me.Button60.UseVisualStyleBackColor = True
        'Button61
        Me.Button61.Location = New System.Drawing.Point(107, 258)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(73, 22)
        Me.Button61.TabIndex = 26
        Me.Button61.Tag = "5"
        Me.Button61.Text = "ＩＯ５入力"
        Me.Button61.UseVisualStyleBackColor = True
        'Button62
        Me.Button62.Location = New System.Drawing.Point(28, 258)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(73, 22)
        Me.Button62.TabIndex = 25
        Me.Button62.Tag = "4"
        Me.Button62.Text = "ＩＯ４入力"
        Me.Button62.UseVisualStyleBackColor = True
        'Button54
        Me.Button54.Location = New System.Drawing.Point(423, 286)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(73, 22)
        Me.Button54.TabIndex = 24
        Me.Button54.Tag = "15"
        Me.Button54.Text = "入力"
        Me.Button54.UseVisualStyleBackColor = True
        'Button55
        Me.Button55.Location = New System.Drawing.Point(423, 233)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(73, 22)
        Me.Button55.TabIndex = 23
        Me.Button55.Tag = "15"
        Me.Button55.Text = "出力ＯＦＦ"
        Me.Button55.UseVisualStyleBackColor = True
        'Button56
        Me.Button56.Location = New System.Drawing.Point(423, 205)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(73, 22)
        Me.Button56.TabIndex = 22
        Me.Button56.Tag = "15"
        Me.Button56.Text = "出力ＯＮ"
        Me.Button56.UseVisualStyleBackColor = True
        'Button51
        Me.Button51.Location = New System.Drawing.Point(344, 286)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(73, 22)
        Me.Button51.TabIndex = 21
        Me.Button51.Tag = "14"
        Me.Button51.Text = "入力"
        Me.Button51.UseVisualStyleBackColor = True
        'Button52
        Me.Button52.Location = New System.Drawing.Point(344, 233)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(73, 22)
        Me.Button52.TabIndex = 20
        Me.Button52.Tag = "14"
        Me.Button52.Text = "出力ＯＦＦ"
        Me.Button52.UseVisualStyleBackColor = True
        'Button53
        Me.Button53.Location = New System.Drawing.Point(344, 205)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(73, 22)
        Me.Button53.TabIndex = 19
        Me.Button53.Tag = "14"
        Me.Button53.Text = "出力ＯＮ"
        Me.Button53.UseVisualStyleBackColor = True
        'Button48
        Me.Button48.Location = New System.Drawing.Point(265, 286)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(73, 22)
        Me.Button48.TabIndex = 18
        Me.Button48.Tag = "13"
        Me.Button48.Text = "入力"
        Me.Button48.UseVisualStyleBackColor = True
        'Button49
        Me.Button49.Location = New System.Drawing.Point(265, 233)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(73, 22)
        Me.Button49.TabIndex = 17
        Me.Button49.Tag = "13"
        Me.Button49.Text = "出力ＯＦＦ"
        Me.Button49.UseVisualStyleBackColor = True
        'Button50
        Me.Button50.Location = New System.Drawing.Point(265, 205)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(73, 22)
        Me.Button50.TabIndex = 16
        Me.Button50.Tag = "13"
        Me.Button50.Text = "出力ＯＮ"
        Me.Button50.UseVisualStyleBackColor = True
        'Button45
        Me.Button45.Location = New System.Drawing.Point(186, 286)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(73, 22)
        Me.Button45.TabIndex = 15
        Me.Button45.Tag = "12"
        Me.Button45.Text = "入力"
        Me.Button45.UseVisualStyleBackColor = True
        'Button46
        Me.Button46.Location = New System.Drawing.Point(186, 233)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(73, 22)
        Me.Button46.TabIndex = 14
        Me.Button46.Tag = "12"
        Me.Button46.Text = "出力ＯＦＦ"
        Me.Button46.UseVisualStyleBackColor = True
        'Button47
        Me.Button47.Location = New System.Drawing.Point(186, 205)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(73, 22)
        Me.Button47.TabIndex = 13
        Me.Button47.Tag = "12"
        Me.Button47.Text = "出力ＯＮ"
        Me.Button47.UseVisualStyleBackColor = True
        'Button42
        Me.Button42.Location = New System.Drawing.Point(107, 286)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(73, 22)
        Me.Button42.TabIndex = 12
        Me.Button42.Tag = "5"
        Me.Button42.Text = "入力"
        Me.Button42.UseVisualStyleBackColor = True
        'Button43
        Me.Button43.Location = New System.Drawing.Point(107, 233)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(73, 22)
        Me.Button43.TabIndex = 11
        Me.Button43.Tag = "5"
        Me.Button43.Text = "出力ＯＦＦ"
        Me.Button43.UseVisualStyleBackColor = True
        'Button44
        Me.Button44.Location = New System.Drawing.Point(107, 205)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(73, 22)
        Me.Button44.TabIndex = 10
        Me.Button44.Tag = "5"
        Me.Button44.Text = "出力ＯＮ"
        Me.Button44.UseVisualStyleBackColor = True
        'Button41
        Me.Button41.Location = New System.Drawing.Point(28, 286)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(73, 22)
        Me.Button41.TabIndex = 9
        Me.Button41.Tag = "4"
        Me.Button41.Text = "入力"
        Me.Button41.UseVisualStyleBackColor = True
        'Button40
        Me.Button40.Location = New System.Drawing.Point(28, 233)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(73, 22)
        Me.Button40.TabIndex = 8
        Me.Button40.Tag = "4"
        Me.Button40.Text = "出力ＯＦＦ"
        Me.Button40.UseVisualStyleBackColor = True
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(29, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 12)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "問合せピン番号"
        'txtReqPin
        Me.txtReqPin.Location = New System.Drawing.Point(31, 75)
        Me.txtReqPin.Name = "txtReqPin"
        Me.txtReqPin.Size = New System.Drawing.Size(59, 19)
        Me.txtReqPin.TabIndex = 6
        'Button39
        Me.Button39.Location = New System.Drawing.Point(28, 205)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(73, 22)
        Me.Button39.TabIndex = 5
        Me.Button39.Tag = "4"
        Me.Button39.Text = "出力ＯＮ"
        Me.Button39.UseVisualStyleBackColor = True
        'Button38
        Me.Button38.Location = New System.Drawing.Point(255, 60)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(117, 22)
        Me.Button38.TabIndex = 5
        Me.Button38.Text = "IOモードの問合せ"
        Me.Button38.UseVisualStyleBackColor = True
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(175, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(49, 12)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "プルアップ"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(106, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(33, 12)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "モード"
        'txtPinPull
        Me.txtPinPull.Location = New System.Drawing.Point(177, 32)
        Me.txtPinPull.Name = "txtPinPull"
        Me.txtPinPull.Size = New System.Drawing.Size(59, 19)
        Me.txtPinPull.TabIndex = 3
        'txtPinMode
        Me.txtPinMode.Location = New System.Drawing.Point(108, 32)
        Me.txtPinMode.Name = "txtPinMode"
        Me.txtPinMode.Size = New System.Drawing.Size(59, 19)
        Me.txtPinMode.TabIndex = 3
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(29, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "変更ピン番号"
        'txtPinNo
        Me.txtPinNo.Location = New System.Drawing.Point(31, 32)
        Me.txtPinNo.Name = "txtPinNo"
        Me.txtPinNo.Size = New System.Drawing.Size(59, 19)
        Me.txtPinNo.TabIndex = 1
        'Button37
        Me.Button37.Location = New System.Drawing.Point(255, 32)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(117, 22)
        Me.Button37.TabIndex = 0
        Me.Button37.Text = "IOのセッティング"
        Me.Button37.UseVisualStyleBackColor = True
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(470, 9)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(107, 12)
        Me.Label58.TabIndex = 137
        Me.Label58.Text = "サーバーのポート番号"
        'TextBox4
        Me.TextBox4.Location = New System.Drawing.Point(601, 7)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(126, 19)
        Me.TextBox4.TabIndex = 136
        Me.TextBox4.Text = "1002"
        'Button86
        Me.Button86.Enabled = False
        Me.Button86.Location = New System.Drawing.Point(601, 35)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(126, 23)
        Me.Button86.TabIndex = 135
        Me.Button86.Text = "ＴＣＰサーバー停止"
        Me.Button86.UseVisualStyleBackColor = True
        'Label57
        Me.Label57.BackColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(452, 2)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(10, 294)
        Me.Label57.TabIndex = 134
        'Button85
        Me.Button85.Enabled = False
        Me.Button85.Location = New System.Drawing.Point(656, 61)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(71, 23)
        Me.Button85.TabIndex = 133
        Me.Button85.Text = "データ送信"
        Me.Button85.UseVisualStyleBackColor = True
        'TextBox3
        Me.TextBox3.Location = New System.Drawing.Point(472, 76)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(161, 19)
        Me.TextBox3.TabIndex = 132
        'Button84
        Me.Button84.Location = New System.Drawing.Point(472, 35)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(127, 23)
        Me.Button84.TabIndex = 131
        Me.Button84.Text = "ＴＣＰサーバー起動"
        Me.Button84.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 12)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "通信ポートへの送信データ"
        'Button35
        Me.Button35.Location = New System.Drawing.Point(228, 244)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(107, 23)
        Me.Button35.TabIndex = 105
        Me.Button35.Text = "WROOM02再起動"
        Me.Button35.UseVisualStyleBackColor = True
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(117, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(45, 12)
        Me.Label48.TabIndex = 111
        Me.Label48.Text = "データ長"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(181, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(73, 12)
        Me.Label49.TabIndex = 112
        Me.Label49.Text = "ストップビット長"
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(254, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(61, 12)
        Me.Label50.TabIndex = 113
        Me.Label50.Text = "パリティビット"
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(340, 35)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 12)
        Me.Label51.TabIndex = 114
        Me.Label51.Text = "フロー"
        'Button81
        Me.Button81.Location = New System.Drawing.Point(342, 244)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(99, 23)
        Me.Button81.TabIndex = 115
        Me.Button81.Text = "バージョン取得"
        Me.Button81.UseVisualStyleBackColor = True
        'TextBox5
        Me.TextBox5.Location = New System.Drawing.Point(468, 132)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(276, 160)
        Me.TextBox5.TabIndex = 138
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(470, 61)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(125, 12)
        Me.Label59.TabIndex = 139
        Me.Label59.Text = "サーバーからの送信データ"
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(470, 112)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(107, 12)
        Me.Label60.TabIndex = 140
        Me.Label60.Text = "サーバーの受信データ"
        'Button87
        Me.Button87.Location = New System.Drawing.Point(381, 90)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(60, 19)
        Me.Button87.TabIndex = 116
        Me.Button87.Text = "クリア"
        Me.Button87.UseVisualStyleBackColor = True
        'Button88
        Me.Button88.Location = New System.Drawing.Point(656, 86)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(71, 23)
        Me.Button88.TabIndex = 143
        Me.Button88.Text = "クリア"
        Me.Button88.UseVisualStyleBackColor = True
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 685)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Button88)
        Me.Controls.Add(Me.Button87)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Button81)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Button85)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button86)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button84)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CmbFlow)
        Me.Controls.Add(Me.CmbParity)
        Me.Controls.Add(Me.CmbStop)
        Me.Controls.Add(Me.CmbData)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbBauad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPortNames)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "ＡＴコマンドツールVer0.01"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
