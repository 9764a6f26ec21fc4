<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Optionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Abbrechen = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.l_Version = New System.Windows.Forms.Label()
        Me.CheckBox_Vordergrund = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tb_LW1 = New System.Windows.Forms.TextBox()
        Me.tb_LW2 = New System.Windows.Forms.TextBox()
        Me.tb_LW3 = New System.Windows.Forms.TextBox()
        Me.tb_LW4 = New System.Windows.Forms.TextBox()
        Me.tb_LW5 = New System.Windows.Forms.TextBox()
        Me.tb_LW6 = New System.Windows.Forms.TextBox()
        Me.cb_netzwerk = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CLB_structur2 = New System.Windows.Forms.CheckedListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox_gong = New System.Windows.Forms.CheckBox()
        Me.CheckBox_akustik = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.bt_gong = New System.Windows.Forms.Button()
        Me.bt_alarm = New System.Windows.Forms.Button()
        Me.bt_ts_change = New System.Windows.Forms.Button()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tb_ts3Server = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tb_ts3Port = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tb_ts3Nickname = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.tb_ts3pw = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_hidden_files = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.bt_post = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBox_ark = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_zoom = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox_updates = New System.Windows.Forms.CheckBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(142, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TS3-Anzeige via TSViewer.com"
        '
        'Button_Abbrechen
        '
        Me.Button_Abbrechen.Location = New System.Drawing.Point(427, 510)
        Me.Button_Abbrechen.Name = "Button_Abbrechen"
        Me.Button_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Button_Abbrechen.TabIndex = 5
        Me.Button_Abbrechen.Text = "Abbrechen"
        Me.Button_Abbrechen.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.Location = New System.Drawing.Point(343, 510)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.TabIndex = 6
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(86, 14)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(119, 20)
        Me.TextBox1.TabIndex = 7
        '
        'l_Version
        '
        Me.l_Version.AutoSize = True
        Me.l_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_Version.Location = New System.Drawing.Point(238, 35)
        Me.l_Version.Name = "l_Version"
        Me.l_Version.Size = New System.Drawing.Size(32, 13)
        Me.l_Version.TabIndex = 11
        Me.l_Version.Text = "V 0.1"
        '
        'CheckBox_Vordergrund
        '
        Me.CheckBox_Vordergrund.AutoSize = True
        Me.CheckBox_Vordergrund.Location = New System.Drawing.Point(37, 79)
        Me.CheckBox_Vordergrund.Name = "CheckBox_Vordergrund"
        Me.CheckBox_Vordergrund.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_Vordergrund.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_Vordergrund.TabIndex = 16
        Me.CheckBox_Vordergrund.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_Vordergrund.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(61, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Programm immer im Vordergrund"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 481)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(228, 52)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Autostart:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1) [Windows] + [R] " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2) Eingabe: shell:startup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3) Verknüpfung " & _
    "in den Ordner kopieren"
        '
        'tb_LW1
        '
        Me.tb_LW1.Location = New System.Drawing.Point(85, 13)
        Me.tb_LW1.MaxLength = 1
        Me.tb_LW1.Name = "tb_LW1"
        Me.tb_LW1.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW1.TabIndex = 37
        '
        'tb_LW2
        '
        Me.tb_LW2.Location = New System.Drawing.Point(108, 13)
        Me.tb_LW2.MaxLength = 1
        Me.tb_LW2.Name = "tb_LW2"
        Me.tb_LW2.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW2.TabIndex = 38
        '
        'tb_LW3
        '
        Me.tb_LW3.Location = New System.Drawing.Point(131, 13)
        Me.tb_LW3.MaxLength = 1
        Me.tb_LW3.Name = "tb_LW3"
        Me.tb_LW3.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW3.TabIndex = 41
        '
        'tb_LW4
        '
        Me.tb_LW4.Location = New System.Drawing.Point(154, 13)
        Me.tb_LW4.MaxLength = 1
        Me.tb_LW4.Name = "tb_LW4"
        Me.tb_LW4.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW4.TabIndex = 42
        '
        'tb_LW5
        '
        Me.tb_LW5.Location = New System.Drawing.Point(177, 13)
        Me.tb_LW5.MaxLength = 1
        Me.tb_LW5.Name = "tb_LW5"
        Me.tb_LW5.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW5.TabIndex = 43
        '
        'tb_LW6
        '
        Me.tb_LW6.Location = New System.Drawing.Point(200, 13)
        Me.tb_LW6.MaxLength = 1
        Me.tb_LW6.Name = "tb_LW6"
        Me.tb_LW6.Size = New System.Drawing.Size(17, 20)
        Me.tb_LW6.TabIndex = 44
        '
        'cb_netzwerk
        '
        Me.cb_netzwerk.FormattingEnabled = True
        Me.cb_netzwerk.Location = New System.Drawing.Point(270, 292)
        Me.cb_netzwerk.Name = "cb_netzwerk"
        Me.cb_netzwerk.Size = New System.Drawing.Size(219, 21)
        Me.cb_netzwerk.TabIndex = 48
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(180, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 23)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "Reset"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CLB_structur2
        '
        Me.CLB_structur2.FormattingEnabled = True
        Me.CLB_structur2.Location = New System.Drawing.Point(269, 75)
        Me.CLB_structur2.Name = "CLB_structur2"
        Me.CLB_structur2.Size = New System.Drawing.Size(166, 109)
        Me.CLB_structur2.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(61, 124)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Gong um 24:00 Uhr"
        '
        'CheckBox_gong
        '
        Me.CheckBox_gong.AutoSize = True
        Me.CheckBox_gong.Location = New System.Drawing.Point(37, 124)
        Me.CheckBox_gong.Name = "CheckBox_gong"
        Me.CheckBox_gong.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_gong.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_gong.TabIndex = 62
        Me.CheckBox_gong.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_gong.UseVisualStyleBackColor = True
        '
        'CheckBox_akustik
        '
        Me.CheckBox_akustik.AutoSize = True
        Me.CheckBox_akustik.Location = New System.Drawing.Point(63, 276)
        Me.CheckBox_akustik.Name = "CheckBox_akustik"
        Me.CheckBox_akustik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_akustik.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_akustik.TabIndex = 70
        Me.CheckBox_akustik.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_akustik.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(63, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 13)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "Akustik bei Wechsel"
        '
        'bt_gong
        '
        Me.bt_gong.Location = New System.Drawing.Point(127, 21)
        Me.bt_gong.Name = "bt_gong"
        Me.bt_gong.Size = New System.Drawing.Size(46, 23)
        Me.bt_gong.TabIndex = 72
        Me.bt_gong.Text = "Gong"
        Me.bt_gong.UseVisualStyleBackColor = True
        '
        'bt_alarm
        '
        Me.bt_alarm.Location = New System.Drawing.Point(72, 21)
        Me.bt_alarm.Name = "bt_alarm"
        Me.bt_alarm.Size = New System.Drawing.Size(51, 23)
        Me.bt_alarm.TabIndex = 73
        Me.bt_alarm.Text = "Alarm"
        Me.bt_alarm.UseVisualStyleBackColor = True
        '
        'bt_ts_change
        '
        Me.bt_ts_change.Location = New System.Drawing.Point(5, 21)
        Me.bt_ts_change.Name = "bt_ts_change"
        Me.bt_ts_change.Size = New System.Drawing.Size(63, 23)
        Me.bt_ts_change.TabIndex = 74
        Me.bt_ts_change.Text = "TSViewer"
        Me.bt_ts_change.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(305, 416)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 30
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(184, 18)
        Me.TrackBar1.TabIndex = 75
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 40
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(274, 419)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "Vol:"
        '
        'tb_ts3Server
        '
        Me.tb_ts3Server.Location = New System.Drawing.Point(70, 24)
        Me.tb_ts3Server.Name = "tb_ts3Server"
        Me.tb_ts3Server.Size = New System.Drawing.Size(103, 20)
        Me.tb_ts3Server.TabIndex = 79
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(26, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 13)
        Me.Label18.TabIndex = 80
        Me.Label18.Text = "Server"
        '
        'tb_ts3Port
        '
        Me.tb_ts3Port.Location = New System.Drawing.Point(179, 24)
        Me.tb_ts3Port.Name = "tb_ts3Port"
        Me.tb_ts3Port.Size = New System.Drawing.Size(38, 20)
        Me.tb_ts3Port.TabIndex = 81
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 13)
        Me.Label19.TabIndex = 82
        Me.Label19.Text = "Nickname"
        '
        'tb_ts3Nickname
        '
        Me.tb_ts3Nickname.Location = New System.Drawing.Point(70, 48)
        Me.tb_ts3Nickname.Name = "tb_ts3Nickname"
        Me.tb_ts3Nickname.Size = New System.Drawing.Size(103, 20)
        Me.tb_ts3Nickname.TabIndex = 83
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(18, 73)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 13)
        Me.Label20.TabIndex = 84
        Me.Label20.Text = "Passwort"
        '
        'tb_ts3pw
        '
        Me.tb_ts3pw.Location = New System.Drawing.Point(70, 71)
        Me.tb_ts3pw.Name = "tb_ts3pw"
        Me.tb_ts3pw.Size = New System.Drawing.Size(103, 20)
        Me.tb_ts3pw.TabIndex = 85
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.tb_ts3Nickname)
        Me.GroupBox1.Controls.Add(Me.tb_ts3pw)
        Me.GroupBox1.Controls.Add(Me.tb_ts3Server)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.tb_ts3Port)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 369)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(227, 99)
        Me.GroupBox1.TabIndex = 86
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connect to TS-Client"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox_hidden_files)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.tb_LW6)
        Me.GroupBox3.Controls.Add(Me.tb_LW1)
        Me.GroupBox3.Controls.Add(Me.tb_LW2)
        Me.GroupBox3.Controls.Add(Me.tb_LW3)
        Me.GroupBox3.Controls.Add(Me.tb_LW4)
        Me.GroupBox3.Controls.Add(Me.tb_LW5)
        Me.GroupBox3.Location = New System.Drawing.Point(258, 203)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(247, 60)
        Me.GroupBox3.TabIndex = 88
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "System"
        '
        'CheckBox_hidden_files
        '
        Me.CheckBox_hidden_files.AutoSize = True
        Me.CheckBox_hidden_files.Location = New System.Drawing.Point(37, 37)
        Me.CheckBox_hidden_files.Name = "CheckBox_hidden_files"
        Me.CheckBox_hidden_files.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_hidden_files.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_hidden_files.TabIndex = 93
        Me.CheckBox_hidden_files.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_hidden_files.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(60, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 13)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "Hidden Files anzeigen"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 89
        Me.Label4.Text = "Laufwerk"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(258, 269)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(247, 94)
        Me.GroupBox4.TabIndex = 90
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Traffic - Lan-Adapter"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(148, 20)
        Me.TextBox2.TabIndex = 98
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 13)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "max. Download Anzeige in Mbit/s:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.bt_post)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.bt_alarm)
        Me.GroupBox5.Controls.Add(Me.bt_gong)
        Me.GroupBox5.Controls.Add(Me.bt_ts_change)
        Me.GroupBox5.Location = New System.Drawing.Point(260, 369)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(245, 99)
        Me.GroupBox5.TabIndex = 91
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Akustik - Test"
        '
        'bt_post
        '
        Me.bt_post.Location = New System.Drawing.Point(178, 21)
        Me.bt_post.Name = "bt_post"
        Me.bt_post.Size = New System.Drawing.Size(46, 23)
        Me.bt_post.TabIndex = 92
        Me.bt_post.Text = "Post"
        Me.bt_post.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(148, 68)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Abbrechen"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(66, 68)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button1)
        Me.GroupBox7.Location = New System.Drawing.Point(258, 57)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(247, 140)
        Me.GroupBox7.TabIndex = 92
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Anordnung/Aktivierung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ID:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.CheckBox_ark)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBox_zoom)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 203)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(227, 160)
        Me.GroupBox2.TabIndex = 87
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TS-Viewer"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(63, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(141, 13)
        Me.Label15.TabIndex = 96
        Me.Label15.Text = "AMS Game-Server anzeigen"
        '
        'CheckBox_ark
        '
        Me.CheckBox_ark.AutoSize = True
        Me.CheckBox_ark.Location = New System.Drawing.Point(38, 96)
        Me.CheckBox_ark.Name = "CheckBox_ark"
        Me.CheckBox_ark.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_ark.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_ark.TabIndex = 95
        Me.CheckBox_ark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_ark.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(36, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "Anzeige:"
        '
        'ComboBox_zoom
        '
        Me.ComboBox_zoom.FormattingEnabled = True
        Me.ComboBox_zoom.Items.AddRange(New Object() {"unverändert", "verkürzt", "gezoomt"})
        Me.ComboBox_zoom.Location = New System.Drawing.Point(86, 39)
        Me.ComboBox_zoom.Name = "ComboBox_zoom"
        Me.ComboBox_zoom.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox_zoom.TabIndex = 97
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(62, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 13)
        Me.Label11.TabIndex = 93
        Me.Label11.Text = "auf Updates prüfen"
        '
        'CheckBox_updates
        '
        Me.CheckBox_updates.AutoSize = True
        Me.CheckBox_updates.Location = New System.Drawing.Point(37, 101)
        Me.CheckBox_updates.Name = "CheckBox_updates"
        Me.CheckBox_updates.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox_updates.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_updates.TabIndex = 94
        Me.CheckBox_updates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox_updates.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Image = My.Resources.Resources.bt_down
        Me.btnNext.Location = New System.Drawing.Point(441, 104)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(44, 24)
        Me.btnNext.TabIndex = 55
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPrev.Image = My.Resources.Resources.bt_up
        Me.btnPrev.Location = New System.Drawing.Point(441, 75)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(43, 23)
        Me.btnPrev.TabIndex = 54
        Me.btnPrev.TabStop = False
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(25, 57)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(227, 140)
        Me.GroupBox8.TabIndex = 95
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Einstellungen Allgemein"
        '
        'Form_Optionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(519, 546)
        Me.Controls.Add(Me.CheckBox_updates)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.CheckBox_akustik)
        Me.Controls.Add(Me.CheckBox_gong)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CLB_structur2)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.cb_netzwerk)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CheckBox_Vordergrund)
        Me.Controls.Add(Me.l_Version)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_Abbrechen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Optionen"
        Me.Text = "TS-Viewer Optionen"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_Abbrechen As Button
    Friend WithEvents Button_OK As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents l_Version As Label
    Friend WithEvents CheckBox_Vordergrund As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents tb_LW1 As TextBox
    Friend WithEvents tb_LW2 As TextBox
    Friend WithEvents tb_LW3 As TextBox
    Friend WithEvents tb_LW4 As TextBox
    Friend WithEvents tb_LW5 As TextBox
    Friend WithEvents tb_LW6 As TextBox
    Friend WithEvents cb_netzwerk As ComboBox
    Friend WithEvents btnPrev As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents CLB_structur2 As CheckedListBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CheckBox_gong As CheckBox
    Friend WithEvents CheckBox_akustik As CheckBox
    Friend WithEvents Label13 As Label
    Friend WithEvents bt_gong As Button
    Friend WithEvents bt_alarm As Button
    Friend WithEvents bt_ts_change As Button
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label14 As Label
    Friend WithEvents tb_ts3Server As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents tb_ts3Port As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents tb_ts3Nickname As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents tb_ts3pw As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CheckBox_hidden_files As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents CheckBox_updates As CheckBox
    Friend WithEvents bt_post As Button
    Friend WithEvents ComboBox_zoom As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents CheckBox_ark As CheckBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label3 As Label
End Class
