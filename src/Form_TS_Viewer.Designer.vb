Partial Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_TS_Viewer))
        Dim ColorPack1 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack2 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient1 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient2 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack3 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack4 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient3 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient4 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack5 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack6 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient5 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient6 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack7 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack8 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient7 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient8 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack9 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack10 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient9 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient10 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack11 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack12 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient11 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient12 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack13 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack14 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient13 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient14 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack15 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack16 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient15 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient16 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack17 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack18 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient17 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorLinearGradient18 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Me.PictureBox_Server = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip_tsviewer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox_einstellungen = New System.Windows.Forms.PictureBox()
        Me.PictureBox_close = New System.Windows.Forms.PictureBox()
        Me.Timer1_ts_refresh = New System.Windows.Forms.Timer(Me.components)
        Me.Label_TS = New System.Windows.Forms.Label()
        Me.Timer2_refresch_daten = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip_NotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AnzeigeResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label_Zeit = New System.Windows.Forms.Label()
        Me.ContextMenuStrip_uhr = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox_uhr = New System.Windows.Forms.PictureBox()
        Me.lb_System_CPU = New System.Windows.Forms.Label()
        Me.PCCPU1_Total = New System.Diagnostics.PerformanceCounter()
        Me.PictureBox_CPU1 = New System.Windows.Forms.PictureBox()
        Me.lb_System_MEM_aktuell = New System.Windows.Forms.Label()
        Me.lb_CPU_L1 = New System.Windows.Forms.Label()
        Me.lb_CPU_L2 = New System.Windows.Forms.Label()
        Me.Label_no_con1 = New System.Windows.Forms.Label()
        Me.Label_no_con2 = New System.Windows.Forms.Label()
        Me.Label_no_con3 = New System.Windows.Forms.Label()
        Me.pb_System_CPU_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_CPU_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_MEM_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_MEM_back = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Radio = New System.Windows.Forms.PictureBox()
        Me.pb_Radio_Speaker_off = New System.Windows.Forms.PictureBox()
        Me.pb_Radio_on = New System.Windows.Forms.PictureBox()
        Me.lb_Radiosender = New System.Windows.Forms.Label()
        Me.lb_System_MEM_Gesamt = New System.Windows.Forms.Label()
        Me.pb_CPU5_back = New System.Windows.Forms.PictureBox()
        Me.PCCPU1 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU2 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU3 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU4 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU5 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU6 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU7 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU8 = New System.Diagnostics.PerformanceCounter()
        Me.lb_CPU_L3 = New System.Windows.Forms.Label()
        Me.lb_CPU_L4 = New System.Windows.Forms.Label()
        Me.lb_CPU_L5 = New System.Windows.Forms.Label()
        Me.lb_CPU_L6 = New System.Windows.Forms.Label()
        Me.pb_CPU1_Mitte1 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte2 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte3 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte4 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte5 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte6 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_ende = New System.Windows.Forms.PictureBox()
        Me.pb_EQ_on = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Equalizer = New System.Windows.Forms.PictureBox()
        Me.GTrackBar_5 = New gTrackBar.gTrackBar()
        Me.GTrackBar_3 = New gTrackBar.gTrackBar()
        Me.GTrackBar_1 = New gTrackBar.gTrackBar()
        Me.GTrackBar_BAL = New gTrackBar.gTrackBar()
        Me.GTrackBar_VOL = New gTrackBar.gTrackBar()
        Me.pb_Equalizer_on = New System.Windows.Forms.PictureBox()
        Me.lb_NET_up = New System.Windows.Forms.Label()
        Me.lb_NET_down = New System.Windows.Forms.Label()
        Me.PC_NET_up = New System.Diagnostics.PerformanceCounter()
        Me.PC_NET_down = New System.Diagnostics.PerformanceCounter()
        Me.PictureBox_Traffic = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.lb_form = New System.Windows.Forms.ListBox()
        Me.pb_alarm = New System.Windows.Forms.PictureBox()
        Me.Timer4_stop_mp3 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox_Server_connect = New System.Windows.Forms.PictureBox()
        Me.pb_System_L1_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_L1_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L2_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L3_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L4_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L5_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L6_back = New System.Windows.Forms.PictureBox()
        Me.pb_System_L2_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_L3_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_L4_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_L5_front = New System.Windows.Forms.PictureBox()
        Me.pb_System_L6_front = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_Mitte7 = New System.Windows.Forms.PictureBox()
        Me.lb_System_Hidden_aktuell = New System.Windows.Forms.Label()
        Me.lb_System_Hidden_schalter = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GTrackBar_2 = New gTrackBar.gTrackBar()
        Me.GTrackBar_4 = New gTrackBar.gTrackBar()
        Me.pb_starter1 = New System.Windows.Forms.PictureBox()
        Me.pb_starter2 = New System.Windows.Forms.PictureBox()
        Me.pb_starter3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_starter = New System.Windows.Forms.PictureBox()
        Me.pb_starter6 = New System.Windows.Forms.PictureBox()
        Me.pb_starter5 = New System.Windows.Forms.PictureBox()
        Me.pb_starter4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_starter2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_stoppuhr = New System.Windows.Forms.PictureBox()
        Me.lb_stoppuhr = New System.Windows.Forms.Label()
        Me.pb_su_start = New System.Windows.Forms.PictureBox()
        Me.pb_su_stop = New System.Windows.Forms.PictureBox()
        Me.Timer6_stoppuhr = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7_Tastaturabfrage = New System.Windows.Forms.Timer(Me.components)
        Me.Label_no_con_ams = New System.Windows.Forms.Label()
        Me.PictureBox_AMS = New System.Windows.Forms.PictureBox()
        Me.pb_tm = New System.Windows.Forms.PictureBox()
        Me.PictureBox_Info = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_gpu1 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_gpu2 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_gpu3 = New System.Windows.Forms.PictureBox()
        Me.lb_CPU_L_gpu1 = New System.Windows.Forms.Label()
        Me.lb_CPU_L_gpu2 = New System.Windows.Forms.Label()
        Me.lb_CPU_L_gpu3 = New System.Windows.Forms.Label()
        Me.pb_CPU1_gpu4 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_gpu5 = New System.Windows.Forms.PictureBox()
        Me.pb_CPU1_gpu6 = New System.Windows.Forms.PictureBox()
        Me.lb_CPU_L_gpu4 = New System.Windows.Forms.Label()
        Me.lb_CPU_L_gpu5 = New System.Windows.Forms.Label()
        Me.lb_CPU_L_gpu6 = New System.Windows.Forms.Label()
        Me.PictureBox_Hardware = New System.Windows.Forms.PictureBox()
        Me.ListBox_hardware = New System.Windows.Forms.ListBox()
        Me.PCCPU9 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU10 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU11 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU12 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU13 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU14 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU15 = New System.Diagnostics.PerformanceCounter()
        Me.PCCPU16 = New System.Diagnostics.PerformanceCounter()
        Me.GTrackBar_6 = New gTrackBar.gTrackBar()
        Me.GTrackBar_7 = New gTrackBar.gTrackBar()
        Me.pb_Equalizer_Clear = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Server, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip_tsviewer.SuspendLayout()
        CType(Me.PictureBox_einstellungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip_NotifyIcon.SuspendLayout()
        Me.ContextMenuStrip_uhr.SuspendLayout()
        CType(Me.PictureBox_uhr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU1_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_CPU1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_CPU_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_CPU_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_MEM_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_MEM_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Radio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Radio_Speaker_off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Radio_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU5_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_ende, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_EQ_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Equalizer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Equalizer_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC_NET_up, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC_NET_down, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Traffic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_alarm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Server_connect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L1_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L1_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L2_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L3_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L4_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L5_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L6_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L2_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L3_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L4_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L5_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_System_L6_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_Mitte7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_starter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_starter4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_starter2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_stoppuhr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_su_start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_su_stop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_AMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_tm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_CPU1_gpu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Hardware, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCPU16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Equalizer_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Server
        '
        Me.PictureBox_Server.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.PictureBox_Server.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Server.ContextMenuStrip = Me.ContextMenuStrip_tsviewer
        Me.PictureBox_Server.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox_Server.Location = New System.Drawing.Point(2, 72)
        Me.PictureBox_Server.Name = "PictureBox_Server"
        Me.PictureBox_Server.Size = New System.Drawing.Size(120, 128)
        Me.PictureBox_Server.TabIndex = 0
        Me.PictureBox_Server.TabStop = False
        '
        'ContextMenuStrip_tsviewer
        '
        Me.ContextMenuStrip_tsviewer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip_tsviewer.Name = "ContextMenuStrip_tsviewer"
        Me.ContextMenuStrip_tsviewer.Size = New System.Drawing.Size(139, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem1.Text = "unverändert"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem2.Text = "verkürzt"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripMenuItem3.Text = "gezoomt"
        '
        'PictureBox_einstellungen
        '
        Me.PictureBox_einstellungen.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox_einstellungen.Image = CType(resources.GetObject("PictureBox_einstellungen.Image"), System.Drawing.Image)
        Me.PictureBox_einstellungen.Location = New System.Drawing.Point(86, 2)
        Me.PictureBox_einstellungen.Name = "PictureBox_einstellungen"
        Me.PictureBox_einstellungen.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_einstellungen.TabIndex = 1
        Me.PictureBox_einstellungen.TabStop = False
        '
        'PictureBox_close
        '
        Me.PictureBox_close.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox_close.Image = CType(resources.GetObject("PictureBox_close.Image"), System.Drawing.Image)
        Me.PictureBox_close.Location = New System.Drawing.Point(108, 2)
        Me.PictureBox_close.Name = "PictureBox_close"
        Me.PictureBox_close.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox_close.TabIndex = 2
        Me.PictureBox_close.TabStop = False
        '
        'Timer1_ts_refresh
        '
        Me.Timer1_ts_refresh.Interval = 120000
        '
        'Label_TS
        '
        Me.Label_TS.AutoSize = True
        Me.Label_TS.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.Label_TS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TS.ForeColor = System.Drawing.Color.White
        Me.Label_TS.Location = New System.Drawing.Point(0, 5)
        Me.Label_TS.Name = "Label_TS"
        Me.Label_TS.Size = New System.Drawing.Size(61, 13)
        Me.Label_TS.TabIndex = 7
        Me.Label_TS.Text = "TSViewer"
        '
        'Timer2_refresch_daten
        '
        Me.Timer2_refresch_daten.Interval = 500
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip_NotifyIcon
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "TS-Viewer"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip_NotifyIcon
        '
        Me.ContextMenuStrip_NotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnzeigeResetToolStripMenuItem, Me.NeuAnzeigenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.ContextMenuStrip_NotifyIcon.Name = "ContextMenuStrip_NotifyIcon"
        Me.ContextMenuStrip_NotifyIcon.Size = New System.Drawing.Size(148, 70)
        '
        'AnzeigeResetToolStripMenuItem
        '
        Me.AnzeigeResetToolStripMenuItem.Name = "AnzeigeResetToolStripMenuItem"
        Me.AnzeigeResetToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.AnzeigeResetToolStripMenuItem.Text = "Reset Anzeige"
        '
        'NeuAnzeigenToolStripMenuItem
        '
        Me.NeuAnzeigenToolStripMenuItem.Name = "NeuAnzeigenToolStripMenuItem"
        Me.NeuAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.NeuAnzeigenToolStripMenuItem.Text = "neu anzeigen"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'Label_Zeit
        '
        Me.Label_Zeit.AutoSize = True
        Me.Label_Zeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.Label_Zeit.ContextMenuStrip = Me.ContextMenuStrip_uhr
        Me.Label_Zeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Zeit.ForeColor = System.Drawing.Color.White
        Me.Label_Zeit.Location = New System.Drawing.Point(11, 31)
        Me.Label_Zeit.Name = "Label_Zeit"
        Me.Label_Zeit.Size = New System.Drawing.Size(87, 33)
        Me.Label_Zeit.TabIndex = 15
        Me.Label_Zeit.Text = "24:00"
        Me.Label_Zeit.Visible = False
        '
        'ContextMenuStrip_uhr
        '
        Me.ContextMenuStrip_uhr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.ContextMenuStrip_uhr.Name = "ContextMenuStrip_uhr"
        Me.ContextMenuStrip_uhr.Size = New System.Drawing.Size(166, 70)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem4.Text = "HH:MM"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem5.Text = "HH:MM:SS"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem6.Text = "Stoppuhr ein/aus"
        '
        'PictureBox_uhr
        '
        Me.PictureBox_uhr.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.PictureBox_uhr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_uhr.ContextMenuStrip = Me.ContextMenuStrip_uhr
        Me.PictureBox_uhr.Location = New System.Drawing.Point(3, 21)
        Me.PictureBox_uhr.Name = "PictureBox_uhr"
        Me.PictureBox_uhr.Size = New System.Drawing.Size(120, 50)
        Me.PictureBox_uhr.TabIndex = 21
        Me.PictureBox_uhr.TabStop = False
        Me.PictureBox_uhr.Visible = False
        '
        'lb_System_CPU
        '
        Me.lb_System_CPU.AutoSize = True
        Me.lb_System_CPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_System_CPU.ForeColor = System.Drawing.Color.White
        Me.lb_System_CPU.Location = New System.Drawing.Point(12, 255)
        Me.lb_System_CPU.Name = "lb_System_CPU"
        Me.lb_System_CPU.Size = New System.Drawing.Size(25, 12)
        Me.lb_System_CPU.TabIndex = 25
        Me.lb_System_CPU.Text = "CPU"
        Me.lb_System_CPU.Visible = False
        '
        'PCCPU1_Total
        '
        Me.PCCPU1_Total.CategoryName = "Processor"
        Me.PCCPU1_Total.CounterName = "% Processor Time"
        Me.PCCPU1_Total.InstanceName = "_Total"
        '
        'PictureBox_CPU1
        '
        Me.PictureBox_CPU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.PictureBox_CPU1.Image = CType(resources.GetObject("PictureBox_CPU1.Image"), System.Drawing.Image)
        Me.PictureBox_CPU1.InitialImage = Nothing
        Me.PictureBox_CPU1.Location = New System.Drawing.Point(2, 236)
        Me.PictureBox_CPU1.Name = "PictureBox_CPU1"
        Me.PictureBox_CPU1.Size = New System.Drawing.Size(120, 90)
        Me.PictureBox_CPU1.TabIndex = 33
        Me.PictureBox_CPU1.TabStop = False
        Me.PictureBox_CPU1.Visible = False
        '
        'lb_System_MEM_aktuell
        '
        Me.lb_System_MEM_aktuell.AutoSize = True
        Me.lb_System_MEM_aktuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_System_MEM_aktuell.ForeColor = System.Drawing.Color.White
        Me.lb_System_MEM_aktuell.Location = New System.Drawing.Point(12, 306)
        Me.lb_System_MEM_aktuell.Name = "lb_System_MEM_aktuell"
        Me.lb_System_MEM_aktuell.Size = New System.Drawing.Size(44, 12)
        Me.lb_System_MEM_aktuell.TabIndex = 34
        Me.lb_System_MEM_aktuell.Text = "MEM akt"
        Me.lb_System_MEM_aktuell.Visible = False
        '
        'lb_CPU_L1
        '
        Me.lb_CPU_L1.AutoSize = True
        Me.lb_CPU_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L1.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L1.Location = New System.Drawing.Point(8, 329)
        Me.lb_CPU_L1.Name = "lb_CPU_L1"
        Me.lb_CPU_L1.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L1.TabIndex = 35
        Me.lb_CPU_L1.Text = "CPU_L1"
        Me.lb_CPU_L1.Visible = False
        '
        'lb_CPU_L2
        '
        Me.lb_CPU_L2.AutoSize = True
        Me.lb_CPU_L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L2.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L2.Location = New System.Drawing.Point(8, 349)
        Me.lb_CPU_L2.Name = "lb_CPU_L2"
        Me.lb_CPU_L2.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L2.TabIndex = 36
        Me.lb_CPU_L2.Text = "CPU_L2"
        Me.lb_CPU_L2.Visible = False
        '
        'Label_no_con1
        '
        Me.Label_no_con1.AutoSize = True
        Me.Label_no_con1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_no_con1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_no_con1.Location = New System.Drawing.Point(6, 94)
        Me.Label_no_con1.Name = "Label_no_con1"
        Me.Label_no_con1.Size = New System.Drawing.Size(95, 16)
        Me.Label_no_con1.TabIndex = 39
        Me.Label_no_con1.Text = "No Connection"
        Me.Label_no_con1.Visible = False
        '
        'Label_no_con2
        '
        Me.Label_no_con2.AutoSize = True
        Me.Label_no_con2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_no_con2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_no_con2.Location = New System.Drawing.Point(8, 119)
        Me.Label_no_con2.Name = "Label_no_con2"
        Me.Label_no_con2.Size = New System.Drawing.Size(18, 16)
        Me.Label_no_con2.TabIndex = 40
        Me.Label_no_con2.Text = "to"
        Me.Label_no_con2.Visible = False
        '
        'Label_no_con3
        '
        Me.Label_no_con3.AutoSize = True
        Me.Label_no_con3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_no_con3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_no_con3.Location = New System.Drawing.Point(6, 144)
        Me.Label_no_con3.Name = "Label_no_con3"
        Me.Label_no_con3.Size = New System.Drawing.Size(99, 16)
        Me.Label_no_con3.TabIndex = 41
        Me.Label_no_con3.Text = "monitor-hub.example"
        Me.Label_no_con3.Visible = False
        '
        'pb_System_CPU_front
        '
        Me.pb_System_CPU_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_CPU_front.BackgroundImage = CType(resources.GetObject("pb_System_CPU_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_CPU_front.Location = New System.Drawing.Point(66, 257)
        Me.pb_System_CPU_front.Name = "pb_System_CPU_front"
        Me.pb_System_CPU_front.Size = New System.Drawing.Size(15, 6)
        Me.pb_System_CPU_front.TabIndex = 45
        Me.pb_System_CPU_front.TabStop = False
        Me.pb_System_CPU_front.Visible = False
        '
        'pb_System_CPU_back
        '
        Me.pb_System_CPU_back.BackColor = System.Drawing.Color.White
        Me.pb_System_CPU_back.BackgroundImage = CType(resources.GetObject("pb_System_CPU_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_CPU_back.Location = New System.Drawing.Point(66, 257)
        Me.pb_System_CPU_back.Name = "pb_System_CPU_back"
        Me.pb_System_CPU_back.Size = New System.Drawing.Size(43, 6)
        Me.pb_System_CPU_back.TabIndex = 44
        Me.pb_System_CPU_back.TabStop = False
        Me.pb_System_CPU_back.Visible = False
        '
        'pb_System_MEM_front
        '
        Me.pb_System_MEM_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_MEM_front.BackgroundImage = CType(resources.GetObject("pb_System_MEM_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_MEM_front.Location = New System.Drawing.Point(68, 307)
        Me.pb_System_MEM_front.Name = "pb_System_MEM_front"
        Me.pb_System_MEM_front.Size = New System.Drawing.Size(15, 6)
        Me.pb_System_MEM_front.TabIndex = 47
        Me.pb_System_MEM_front.TabStop = False
        Me.pb_System_MEM_front.Visible = False
        '
        'pb_System_MEM_back
        '
        Me.pb_System_MEM_back.BackColor = System.Drawing.Color.White
        Me.pb_System_MEM_back.BackgroundImage = CType(resources.GetObject("pb_System_MEM_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_MEM_back.Location = New System.Drawing.Point(67, 307)
        Me.pb_System_MEM_back.Name = "pb_System_MEM_back"
        Me.pb_System_MEM_back.Size = New System.Drawing.Size(43, 6)
        Me.pb_System_MEM_back.TabIndex = 46
        Me.pb_System_MEM_back.TabStop = False
        Me.pb_System_MEM_back.Visible = False
        '
        'PictureBox_Radio
        '
        Me.PictureBox_Radio.Image = CType(resources.GetObject("PictureBox_Radio.Image"), System.Drawing.Image)
        Me.PictureBox_Radio.Location = New System.Drawing.Point(8, 690)
        Me.PictureBox_Radio.Name = "PictureBox_Radio"
        Me.PictureBox_Radio.Size = New System.Drawing.Size(120, 70)
        Me.PictureBox_Radio.TabIndex = 49
        Me.PictureBox_Radio.TabStop = False
        Me.PictureBox_Radio.Visible = False
        '
        'pb_Radio_Speaker_off
        '
        Me.pb_Radio_Speaker_off.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_Radio_Speaker_off.Image = CType(resources.GetObject("pb_Radio_Speaker_off.Image"), System.Drawing.Image)
        Me.pb_Radio_Speaker_off.Location = New System.Drawing.Point(101, 728)
        Me.pb_Radio_Speaker_off.Name = "pb_Radio_Speaker_off"
        Me.pb_Radio_Speaker_off.Size = New System.Drawing.Size(20, 20)
        Me.pb_Radio_Speaker_off.TabIndex = 53
        Me.pb_Radio_Speaker_off.TabStop = False
        '
        'pb_Radio_on
        '
        Me.pb_Radio_on.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_Radio_on.Image = CType(resources.GetObject("pb_Radio_on.Image"), System.Drawing.Image)
        Me.pb_Radio_on.Location = New System.Drawing.Point(16, 728)
        Me.pb_Radio_on.Name = "pb_Radio_on"
        Me.pb_Radio_on.Size = New System.Drawing.Size(20, 20)
        Me.pb_Radio_on.TabIndex = 55
        Me.pb_Radio_on.TabStop = False
        '
        'lb_Radiosender
        '
        Me.lb_Radiosender.AutoSize = True
        Me.lb_Radiosender.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.lb_Radiosender.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb_Radiosender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Radiosender.ForeColor = System.Drawing.Color.White
        Me.lb_Radiosender.Location = New System.Drawing.Point(71, 703)
        Me.lb_Radiosender.Name = "lb_Radiosender"
        Me.lb_Radiosender.Size = New System.Drawing.Size(50, 13)
        Me.lb_Radiosender.TabIndex = 56
        Me.lb_Radiosender.Text = "Radio off"
        Me.lb_Radiosender.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_System_MEM_Gesamt
        '
        Me.lb_System_MEM_Gesamt.AutoSize = True
        Me.lb_System_MEM_Gesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_System_MEM_Gesamt.ForeColor = System.Drawing.Color.White
        Me.lb_System_MEM_Gesamt.Location = New System.Drawing.Point(11, 291)
        Me.lb_System_MEM_Gesamt.Name = "lb_System_MEM_Gesamt"
        Me.lb_System_MEM_Gesamt.Size = New System.Drawing.Size(38, 12)
        Me.lb_System_MEM_Gesamt.TabIndex = 62
        Me.lb_System_MEM_Gesamt.Text = "MEM G"
        Me.lb_System_MEM_Gesamt.Visible = False
        '
        'pb_CPU5_back
        '
        Me.pb_CPU5_back.BackColor = System.Drawing.Color.DimGray
        Me.pb_CPU5_back.BackgroundImage = CType(resources.GetObject("pb_CPU5_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU5_back.Location = New System.Drawing.Point(12, 273)
        Me.pb_CPU5_back.Name = "pb_CPU5_back"
        Me.pb_CPU5_back.Size = New System.Drawing.Size(103, 15)
        Me.pb_CPU5_back.TabIndex = 63
        Me.pb_CPU5_back.TabStop = False
        Me.pb_CPU5_back.Visible = False
        '
        'PCCPU1
        '
        Me.PCCPU1.CategoryName = "Processor"
        Me.PCCPU1.CounterName = "% Processor Time"
        Me.PCCPU1.InstanceName = "0"
        '
        'PCCPU2
        '
        Me.PCCPU2.CategoryName = "Processor"
        Me.PCCPU2.CounterName = "% Processor Time"
        Me.PCCPU2.InstanceName = "1"
        '
        'PCCPU3
        '
        Me.PCCPU3.CategoryName = "Processor"
        Me.PCCPU3.CounterName = "% Processor Time"
        Me.PCCPU3.InstanceName = "2"
        '
        'PCCPU4
        '
        Me.PCCPU4.CategoryName = "Processor"
        Me.PCCPU4.CounterName = "% Processor Time"
        Me.PCCPU4.InstanceName = "3"
        '
        'PCCPU5
        '
        Me.PCCPU5.CategoryName = "Processor"
        Me.PCCPU5.CounterName = "% Processor Time"
        Me.PCCPU5.InstanceName = "4"
        '
        'PCCPU6
        '
        Me.PCCPU6.CategoryName = "Processor"
        Me.PCCPU6.CounterName = "% Processor Time"
        Me.PCCPU6.InstanceName = "5"
        '
        'PCCPU7
        '
        Me.PCCPU7.CategoryName = "Processor"
        Me.PCCPU7.CounterName = "% Processor Time"
        Me.PCCPU7.InstanceName = "6"
        '
        'PCCPU8
        '
        Me.PCCPU8.CategoryName = "Processor"
        Me.PCCPU8.CounterName = "% Processor Time"
        Me.PCCPU8.InstanceName = "7"
        '
        'lb_CPU_L3
        '
        Me.lb_CPU_L3.AutoSize = True
        Me.lb_CPU_L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L3.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L3.Location = New System.Drawing.Point(8, 370)
        Me.lb_CPU_L3.Name = "lb_CPU_L3"
        Me.lb_CPU_L3.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L3.TabIndex = 78
        Me.lb_CPU_L3.Text = "CPU_L3"
        Me.lb_CPU_L3.Visible = False
        '
        'lb_CPU_L4
        '
        Me.lb_CPU_L4.AutoSize = True
        Me.lb_CPU_L4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L4.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L4.Location = New System.Drawing.Point(61, 329)
        Me.lb_CPU_L4.Name = "lb_CPU_L4"
        Me.lb_CPU_L4.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L4.TabIndex = 79
        Me.lb_CPU_L4.Text = "CPU_L4"
        Me.lb_CPU_L4.Visible = False
        '
        'lb_CPU_L5
        '
        Me.lb_CPU_L5.AutoSize = True
        Me.lb_CPU_L5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L5.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L5.Location = New System.Drawing.Point(61, 349)
        Me.lb_CPU_L5.Name = "lb_CPU_L5"
        Me.lb_CPU_L5.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L5.TabIndex = 80
        Me.lb_CPU_L5.Text = "CPU_L5"
        Me.lb_CPU_L5.Visible = False
        '
        'lb_CPU_L6
        '
        Me.lb_CPU_L6.AutoSize = True
        Me.lb_CPU_L6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L6.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L6.Location = New System.Drawing.Point(61, 370)
        Me.lb_CPU_L6.Name = "lb_CPU_L6"
        Me.lb_CPU_L6.Size = New System.Drawing.Size(40, 12)
        Me.lb_CPU_L6.TabIndex = 81
        Me.lb_CPU_L6.Text = "CPU_L6"
        Me.lb_CPU_L6.Visible = False
        '
        'pb_CPU1_Mitte1
        '
        Me.pb_CPU1_Mitte1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte1.BackgroundImage = CType(resources.GetObject("pb_CPU1_Mitte1.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_Mitte1.Image = CType(resources.GetObject("pb_CPU1_Mitte1.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte1.InitialImage = Nothing
        Me.pb_CPU1_Mitte1.Location = New System.Drawing.Point(3, 385)
        Me.pb_CPU1_Mitte1.Name = "pb_CPU1_Mitte1"
        Me.pb_CPU1_Mitte1.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte1.TabIndex = 82
        Me.pb_CPU1_Mitte1.TabStop = False
        Me.pb_CPU1_Mitte1.Visible = False
        '
        'pb_CPU1_Mitte2
        '
        Me.pb_CPU1_Mitte2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte2.Image = CType(resources.GetObject("pb_CPU1_Mitte2.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte2.InitialImage = Nothing
        Me.pb_CPU1_Mitte2.Location = New System.Drawing.Point(3, 403)
        Me.pb_CPU1_Mitte2.Name = "pb_CPU1_Mitte2"
        Me.pb_CPU1_Mitte2.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte2.TabIndex = 83
        Me.pb_CPU1_Mitte2.TabStop = False
        Me.pb_CPU1_Mitte2.Visible = False
        '
        'pb_CPU1_Mitte3
        '
        Me.pb_CPU1_Mitte3.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte3.BackgroundImage = CType(resources.GetObject("pb_CPU1_Mitte3.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_Mitte3.Image = CType(resources.GetObject("pb_CPU1_Mitte3.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte3.InitialImage = Nothing
        Me.pb_CPU1_Mitte3.Location = New System.Drawing.Point(3, 421)
        Me.pb_CPU1_Mitte3.Name = "pb_CPU1_Mitte3"
        Me.pb_CPU1_Mitte3.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte3.TabIndex = 84
        Me.pb_CPU1_Mitte3.TabStop = False
        Me.pb_CPU1_Mitte3.Visible = False
        '
        'pb_CPU1_Mitte4
        '
        Me.pb_CPU1_Mitte4.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte4.Image = CType(resources.GetObject("pb_CPU1_Mitte4.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte4.InitialImage = Nothing
        Me.pb_CPU1_Mitte4.Location = New System.Drawing.Point(2, 439)
        Me.pb_CPU1_Mitte4.Name = "pb_CPU1_Mitte4"
        Me.pb_CPU1_Mitte4.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte4.TabIndex = 85
        Me.pb_CPU1_Mitte4.TabStop = False
        Me.pb_CPU1_Mitte4.Visible = False
        '
        'pb_CPU1_Mitte5
        '
        Me.pb_CPU1_Mitte5.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte5.Image = CType(resources.GetObject("pb_CPU1_Mitte5.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte5.InitialImage = Nothing
        Me.pb_CPU1_Mitte5.Location = New System.Drawing.Point(2, 457)
        Me.pb_CPU1_Mitte5.Name = "pb_CPU1_Mitte5"
        Me.pb_CPU1_Mitte5.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte5.TabIndex = 86
        Me.pb_CPU1_Mitte5.TabStop = False
        Me.pb_CPU1_Mitte5.Visible = False
        '
        'pb_CPU1_Mitte6
        '
        Me.pb_CPU1_Mitte6.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte6.BackgroundImage = CType(resources.GetObject("pb_CPU1_Mitte6.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_Mitte6.Image = CType(resources.GetObject("pb_CPU1_Mitte6.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte6.InitialImage = Nothing
        Me.pb_CPU1_Mitte6.Location = New System.Drawing.Point(3, 475)
        Me.pb_CPU1_Mitte6.Name = "pb_CPU1_Mitte6"
        Me.pb_CPU1_Mitte6.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte6.TabIndex = 87
        Me.pb_CPU1_Mitte6.TabStop = False
        Me.pb_CPU1_Mitte6.Visible = False
        '
        'pb_CPU1_ende
        '
        Me.pb_CPU1_ende.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_ende.Image = CType(resources.GetObject("pb_CPU1_ende.Image"), System.Drawing.Image)
        Me.pb_CPU1_ende.InitialImage = Nothing
        Me.pb_CPU1_ende.Location = New System.Drawing.Point(3, 493)
        Me.pb_CPU1_ende.Name = "pb_CPU1_ende"
        Me.pb_CPU1_ende.Size = New System.Drawing.Size(120, 6)
        Me.pb_CPU1_ende.TabIndex = 88
        Me.pb_CPU1_ende.TabStop = False
        Me.pb_CPU1_ende.Visible = False
        '
        'pb_EQ_on
        '
        Me.pb_EQ_on.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_EQ_on.Image = My.Resources.Resources.EQ
        Me.pb_EQ_on.Location = New System.Drawing.Point(72, 728)
        Me.pb_EQ_on.Name = "pb_EQ_on"
        Me.pb_EQ_on.Size = New System.Drawing.Size(20, 20)
        Me.pb_EQ_on.TabIndex = 89
        Me.pb_EQ_on.TabStop = False
        '
        'PictureBox_Equalizer
        '
        Me.PictureBox_Equalizer.Image = CType(resources.GetObject("PictureBox_Equalizer.Image"), System.Drawing.Image)
        Me.PictureBox_Equalizer.Location = New System.Drawing.Point(8, 766)
        Me.PictureBox_Equalizer.Name = "PictureBox_Equalizer"
        Me.PictureBox_Equalizer.Size = New System.Drawing.Size(120, 85)
        Me.PictureBox_Equalizer.TabIndex = 90
        Me.PictureBox_Equalizer.TabStop = False
        Me.PictureBox_Equalizer.Visible = False
        '
        'GTrackBar_5
        '
        Me.GTrackBar_5.AllowDrop = True
        Me.GTrackBar_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack1.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack1.Face = System.Drawing.Color.CornflowerBlue
        ColorPack1.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_5.ColorDown = ColorPack1
        ColorPack2.Border = System.Drawing.Color.DarkBlue
        ColorPack2.Face = System.Drawing.Color.MediumBlue
        ColorPack2.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_5.ColorUp = ColorPack2
        Me.GTrackBar_5.FloatValue = False
        Me.GTrackBar_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_5.Label = Nothing
        Me.GTrackBar_5.Location = New System.Drawing.Point(78, 766)
        Me.GTrackBar_5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_5.MaxValue = 15
        Me.GTrackBar_5.MinValue = -15
        Me.GTrackBar_5.Name = "GTrackBar_5"
        Me.GTrackBar_5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_5.ShowFocus = False
        Me.GTrackBar_5.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient1.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient1.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_5.SliderColorHigh = ColorLinearGradient1
        ColorLinearGradient2.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient2.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_5.SliderColorLow = ColorLinearGradient2
        Me.GTrackBar_5.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_5.SliderWidthHigh = 2.0!
        Me.GTrackBar_5.SliderWidthLow = 2.0!
        Me.GTrackBar_5.TabIndex = 102
        Me.GTrackBar_5.TickThickness = 1.0!
        Me.GTrackBar_5.UpDownAutoWidth = False
        Me.GTrackBar_5.UpDownShow = False
        Me.GTrackBar_5.UpDownWidth = 11
        Me.GTrackBar_5.Value = 0
        Me.GTrackBar_5.ValueAdjusted = 0.0!
        Me.GTrackBar_5.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_5.ValueStrFormat = Nothing
        Me.GTrackBar_5.Visible = False
        '
        'GTrackBar_3
        '
        Me.GTrackBar_3.AllowDrop = True
        Me.GTrackBar_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack3.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack3.Face = System.Drawing.Color.CornflowerBlue
        ColorPack3.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_3.ColorDown = ColorPack3
        ColorPack4.Border = System.Drawing.Color.DarkBlue
        ColorPack4.Face = System.Drawing.Color.MediumBlue
        ColorPack4.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_3.ColorUp = ColorPack4
        Me.GTrackBar_3.FloatValue = False
        Me.GTrackBar_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_3.Label = Nothing
        Me.GTrackBar_3.Location = New System.Drawing.Point(45, 766)
        Me.GTrackBar_3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_3.MaxValue = 15
        Me.GTrackBar_3.MinValue = -15
        Me.GTrackBar_3.Name = "GTrackBar_3"
        Me.GTrackBar_3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_3.ShowFocus = False
        Me.GTrackBar_3.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient3.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient3.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_3.SliderColorHigh = ColorLinearGradient3
        ColorLinearGradient4.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient4.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_3.SliderColorLow = ColorLinearGradient4
        Me.GTrackBar_3.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_3.SliderWidthHigh = 2.0!
        Me.GTrackBar_3.SliderWidthLow = 2.0!
        Me.GTrackBar_3.TabIndex = 103
        Me.GTrackBar_3.TickThickness = 1.0!
        Me.GTrackBar_3.UpDownAutoWidth = False
        Me.GTrackBar_3.UpDownShow = False
        Me.GTrackBar_3.UpDownWidth = 11
        Me.GTrackBar_3.Value = 0
        Me.GTrackBar_3.ValueAdjusted = 0.0!
        Me.GTrackBar_3.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_3.ValueStrFormat = Nothing
        Me.GTrackBar_3.Visible = False
        '
        'GTrackBar_1
        '
        Me.GTrackBar_1.AllowDrop = True
        Me.GTrackBar_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack5.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack5.Face = System.Drawing.Color.CornflowerBlue
        ColorPack5.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_1.ColorDown = ColorPack5
        ColorPack6.Border = System.Drawing.Color.DarkBlue
        ColorPack6.Face = System.Drawing.Color.MediumBlue
        ColorPack6.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_1.ColorUp = ColorPack6
        Me.GTrackBar_1.FloatValue = False
        Me.GTrackBar_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_1.Label = Nothing
        Me.GTrackBar_1.Location = New System.Drawing.Point(13, 766)
        Me.GTrackBar_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_1.MaxValue = 15
        Me.GTrackBar_1.MinValue = -15
        Me.GTrackBar_1.Name = "GTrackBar_1"
        Me.GTrackBar_1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_1.ShowFocus = False
        Me.GTrackBar_1.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient5.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient5.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_1.SliderColorHigh = ColorLinearGradient5
        ColorLinearGradient6.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient6.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_1.SliderColorLow = ColorLinearGradient6
        Me.GTrackBar_1.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_1.SliderWidthHigh = 2.0!
        Me.GTrackBar_1.SliderWidthLow = 2.0!
        Me.GTrackBar_1.TabIndex = 104
        Me.GTrackBar_1.TickThickness = 1.0!
        Me.GTrackBar_1.UpDownAutoWidth = False
        Me.GTrackBar_1.UpDownShow = False
        Me.GTrackBar_1.UpDownWidth = 11
        Me.GTrackBar_1.Value = 0
        Me.GTrackBar_1.ValueAdjusted = 0.0!
        Me.GTrackBar_1.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_1.ValueStrFormat = Nothing
        Me.GTrackBar_1.Visible = False
        '
        'GTrackBar_BAL
        '
        Me.GTrackBar_BAL.AllowDrop = True
        Me.GTrackBar_BAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_BAL.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack7.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack7.Face = System.Drawing.Color.CornflowerBlue
        ColorPack7.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_BAL.ColorDown = ColorPack7
        ColorPack8.Border = System.Drawing.Color.DarkBlue
        ColorPack8.Face = System.Drawing.Color.MediumBlue
        ColorPack8.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_BAL.ColorUp = ColorPack8
        Me.GTrackBar_BAL.FloatValue = False
        Me.GTrackBar_BAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_BAL.Label = ""
        Me.GTrackBar_BAL.Location = New System.Drawing.Point(37, 833)
        Me.GTrackBar_BAL.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_BAL.MaxValue = 100
        Me.GTrackBar_BAL.MinValue = -100
        Me.GTrackBar_BAL.Name = "GTrackBar_BAL"
        Me.GTrackBar_BAL.ShowFocus = False
        Me.GTrackBar_BAL.Size = New System.Drawing.Size(65, 11)
        ColorLinearGradient7.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient7.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_BAL.SliderColorHigh = ColorLinearGradient7
        ColorLinearGradient8.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient8.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_BAL.SliderColorLow = ColorLinearGradient8
        Me.GTrackBar_BAL.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_BAL.SliderWidthHigh = 2.0!
        Me.GTrackBar_BAL.SliderWidthLow = 2.0!
        Me.GTrackBar_BAL.TabIndex = 105
        Me.GTrackBar_BAL.TickThickness = 1.0!
        Me.GTrackBar_BAL.TickType = CType(3, gTrackBar.gTrackBar.eTickType)
        Me.GTrackBar_BAL.UpDownAutoWidth = False
        Me.GTrackBar_BAL.UpDownShow = False
        Me.GTrackBar_BAL.UpDownWidth = 11
        Me.GTrackBar_BAL.Value = 0
        Me.GTrackBar_BAL.ValueAdjusted = 0.0!
        Me.GTrackBar_BAL.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_BAL.ValueStrFormat = Nothing
        Me.GTrackBar_BAL.Visible = False
        '
        'GTrackBar_VOL
        '
        Me.GTrackBar_VOL.AllowDrop = True
        Me.GTrackBar_VOL.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        ColorPack9.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack9.Face = System.Drawing.Color.CornflowerBlue
        ColorPack9.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_VOL.ColorDown = ColorPack9
        ColorPack10.Border = System.Drawing.Color.DarkBlue
        ColorPack10.Face = System.Drawing.Color.MediumBlue
        ColorPack10.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_VOL.ColorUp = ColorPack10
        Me.GTrackBar_VOL.Label = Nothing
        Me.GTrackBar_VOL.Location = New System.Drawing.Point(17, 715)
        Me.GTrackBar_VOL.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_VOL.MaxValue = 100
        Me.GTrackBar_VOL.Name = "GTrackBar_VOL"
        Me.GTrackBar_VOL.ShowFocus = False
        Me.GTrackBar_VOL.Size = New System.Drawing.Size(107, 10)
        ColorLinearGradient9.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient9.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_VOL.SliderColorHigh = ColorLinearGradient9
        ColorLinearGradient10.ColorA = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        ColorLinearGradient10.ColorB = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GTrackBar_VOL.SliderColorLow = ColorLinearGradient10
        Me.GTrackBar_VOL.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_VOL.SliderWidthHigh = 2.0!
        Me.GTrackBar_VOL.SliderWidthLow = 2.0!
        Me.GTrackBar_VOL.TabIndex = 106
        Me.GTrackBar_VOL.TickThickness = 1.0!
        Me.GTrackBar_VOL.UpDownAutoWidth = False
        Me.GTrackBar_VOL.UpDownShow = False
        Me.GTrackBar_VOL.UpDownWidth = 11
        Me.GTrackBar_VOL.Value = 50
        Me.GTrackBar_VOL.ValueAdjusted = 50.0!
        Me.GTrackBar_VOL.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_VOL.ValueStrFormat = Nothing
        Me.GTrackBar_VOL.Visible = False
        '
        'pb_Equalizer_on
        '
        Me.pb_Equalizer_on.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_Equalizer_on.Image = My.Resources.Resources.on_off
        Me.pb_Equalizer_on.Location = New System.Drawing.Point(15, 824)
        Me.pb_Equalizer_on.Name = "pb_Equalizer_on"
        Me.pb_Equalizer_on.Size = New System.Drawing.Size(20, 20)
        Me.pb_Equalizer_on.TabIndex = 107
        Me.pb_Equalizer_on.TabStop = False
        '
        'lb_NET_up
        '
        Me.lb_NET_up.AutoSize = True
        Me.lb_NET_up.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_NET_up.ForeColor = System.Drawing.Color.LawnGreen
        Me.lb_NET_up.Location = New System.Drawing.Point(53, 869)
        Me.lb_NET_up.Name = "lb_NET_up"
        Me.lb_NET_up.Size = New System.Drawing.Size(15, 12)
        Me.lb_NET_up.TabIndex = 110
        Me.lb_NET_up.Text = "up"
        Me.lb_NET_up.Visible = False
        '
        'lb_NET_down
        '
        Me.lb_NET_down.AutoSize = True
        Me.lb_NET_down.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_NET_down.ForeColor = System.Drawing.Color.Yellow
        Me.lb_NET_down.Location = New System.Drawing.Point(40, 881)
        Me.lb_NET_down.Name = "lb_NET_down"
        Me.lb_NET_down.Size = New System.Drawing.Size(28, 12)
        Me.lb_NET_down.TabIndex = 111
        Me.lb_NET_down.Text = "down"
        Me.lb_NET_down.Visible = False
        '
        'PC_NET_up
        '
        Me.PC_NET_up.CategoryName = "Network Interface"
        Me.PC_NET_up.CounterName = "Bytes Sent/sec"
        '
        'PC_NET_down
        '
        Me.PC_NET_down.CategoryName = "Network Interface"
        Me.PC_NET_down.CounterName = "Bytes Received/sec"
        '
        'PictureBox_Traffic
        '
        Me.PictureBox_Traffic.Image = My.Resources.Resources.W1_120x45_Traffic
        Me.PictureBox_Traffic.Location = New System.Drawing.Point(6, 857)
        Me.PictureBox_Traffic.Name = "PictureBox_Traffic"
        Me.PictureBox_Traffic.Size = New System.Drawing.Size(120, 45)
        Me.PictureBox_Traffic.TabIndex = 112
        Me.PictureBox_Traffic.TabStop = False
        Me.PictureBox_Traffic.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(128, 249)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(96, 69)
        Me.ListBox2.TabIndex = 115
        Me.ListBox2.Visible = False
        '
        'lb_form
        '
        Me.lb_form.FormattingEnabled = True
        Me.lb_form.Location = New System.Drawing.Point(128, 76)
        Me.lb_form.Name = "lb_form"
        Me.lb_form.Size = New System.Drawing.Size(66, 43)
        Me.lb_form.TabIndex = 120
        Me.lb_form.Visible = False
        '
        'pb_alarm
        '
        Me.pb_alarm.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_alarm.Image = My.Resources.Resources.alarm1
        Me.pb_alarm.Location = New System.Drawing.Point(2, 21)
        Me.pb_alarm.Name = "pb_alarm"
        Me.pb_alarm.Size = New System.Drawing.Size(20, 20)
        Me.pb_alarm.TabIndex = 122
        Me.pb_alarm.TabStop = False
        '
        'Timer4_stop_mp3
        '
        Me.Timer4_stop_mp3.Interval = 15000
        '
        'PictureBox_Server_connect
        '
        Me.PictureBox_Server_connect.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.PictureBox_Server_connect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Server_connect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox_Server_connect.Image = My.Resources.Resources.connextTS_120_2
        Me.PictureBox_Server_connect.Location = New System.Drawing.Point(2, 206)
        Me.PictureBox_Server_connect.Name = "PictureBox_Server_connect"
        Me.PictureBox_Server_connect.Size = New System.Drawing.Size(120, 24)
        Me.PictureBox_Server_connect.TabIndex = 123
        Me.PictureBox_Server_connect.TabStop = False
        Me.PictureBox_Server_connect.Visible = False
        '
        'pb_System_L1_front
        '
        Me.pb_System_L1_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L1_front.BackgroundImage = CType(resources.GetObject("pb_System_L1_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L1_front.Location = New System.Drawing.Point(71, 385)
        Me.pb_System_L1_front.Name = "pb_System_L1_front"
        Me.pb_System_L1_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L1_front.TabIndex = 125
        Me.pb_System_L1_front.TabStop = False
        Me.pb_System_L1_front.Visible = False
        '
        'pb_System_L1_back
        '
        Me.pb_System_L1_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L1_back.BackgroundImage = CType(resources.GetObject("pb_System_L1_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L1_back.Location = New System.Drawing.Point(71, 385)
        Me.pb_System_L1_back.Name = "pb_System_L1_back"
        Me.pb_System_L1_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L1_back.TabIndex = 124
        Me.pb_System_L1_back.TabStop = False
        Me.pb_System_L1_back.Visible = False
        '
        'pb_System_L2_back
        '
        Me.pb_System_L2_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L2_back.BackgroundImage = CType(resources.GetObject("pb_System_L2_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L2_back.Location = New System.Drawing.Point(71, 405)
        Me.pb_System_L2_back.Name = "pb_System_L2_back"
        Me.pb_System_L2_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L2_back.TabIndex = 126
        Me.pb_System_L2_back.TabStop = False
        Me.pb_System_L2_back.Visible = False
        '
        'pb_System_L3_back
        '
        Me.pb_System_L3_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L3_back.BackgroundImage = CType(resources.GetObject("pb_System_L3_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L3_back.Location = New System.Drawing.Point(72, 423)
        Me.pb_System_L3_back.Name = "pb_System_L3_back"
        Me.pb_System_L3_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L3_back.TabIndex = 127
        Me.pb_System_L3_back.TabStop = False
        Me.pb_System_L3_back.Visible = False
        '
        'pb_System_L4_back
        '
        Me.pb_System_L4_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L4_back.BackgroundImage = CType(resources.GetObject("pb_System_L4_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L4_back.Location = New System.Drawing.Point(72, 439)
        Me.pb_System_L4_back.Name = "pb_System_L4_back"
        Me.pb_System_L4_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L4_back.TabIndex = 128
        Me.pb_System_L4_back.TabStop = False
        Me.pb_System_L4_back.Visible = False
        '
        'pb_System_L5_back
        '
        Me.pb_System_L5_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L5_back.BackgroundImage = CType(resources.GetObject("pb_System_L5_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L5_back.Location = New System.Drawing.Point(71, 459)
        Me.pb_System_L5_back.Name = "pb_System_L5_back"
        Me.pb_System_L5_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L5_back.TabIndex = 129
        Me.pb_System_L5_back.TabStop = False
        Me.pb_System_L5_back.Visible = False
        '
        'pb_System_L6_back
        '
        Me.pb_System_L6_back.BackColor = System.Drawing.Color.White
        Me.pb_System_L6_back.BackgroundImage = CType(resources.GetObject("pb_System_L6_back.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L6_back.Location = New System.Drawing.Point(72, 477)
        Me.pb_System_L6_back.Name = "pb_System_L6_back"
        Me.pb_System_L6_back.Size = New System.Drawing.Size(43, 10)
        Me.pb_System_L6_back.TabIndex = 130
        Me.pb_System_L6_back.TabStop = False
        Me.pb_System_L6_back.Visible = False
        '
        'pb_System_L2_front
        '
        Me.pb_System_L2_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L2_front.BackgroundImage = CType(resources.GetObject("pb_System_L2_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L2_front.Location = New System.Drawing.Point(71, 405)
        Me.pb_System_L2_front.Name = "pb_System_L2_front"
        Me.pb_System_L2_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L2_front.TabIndex = 131
        Me.pb_System_L2_front.TabStop = False
        Me.pb_System_L2_front.Visible = False
        '
        'pb_System_L3_front
        '
        Me.pb_System_L3_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L3_front.BackgroundImage = CType(resources.GetObject("pb_System_L3_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L3_front.Location = New System.Drawing.Point(73, 421)
        Me.pb_System_L3_front.Name = "pb_System_L3_front"
        Me.pb_System_L3_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L3_front.TabIndex = 132
        Me.pb_System_L3_front.TabStop = False
        Me.pb_System_L3_front.Visible = False
        '
        'pb_System_L4_front
        '
        Me.pb_System_L4_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L4_front.BackgroundImage = CType(resources.GetObject("pb_System_L4_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L4_front.Location = New System.Drawing.Point(71, 437)
        Me.pb_System_L4_front.Name = "pb_System_L4_front"
        Me.pb_System_L4_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L4_front.TabIndex = 133
        Me.pb_System_L4_front.TabStop = False
        Me.pb_System_L4_front.Visible = False
        '
        'pb_System_L5_front
        '
        Me.pb_System_L5_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L5_front.BackgroundImage = CType(resources.GetObject("pb_System_L5_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L5_front.Location = New System.Drawing.Point(71, 459)
        Me.pb_System_L5_front.Name = "pb_System_L5_front"
        Me.pb_System_L5_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L5_front.TabIndex = 134
        Me.pb_System_L5_front.TabStop = False
        Me.pb_System_L5_front.Visible = False
        '
        'pb_System_L6_front
        '
        Me.pb_System_L6_front.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.pb_System_L6_front.BackgroundImage = CType(resources.GetObject("pb_System_L6_front.BackgroundImage"), System.Drawing.Image)
        Me.pb_System_L6_front.Location = New System.Drawing.Point(72, 477)
        Me.pb_System_L6_front.Name = "pb_System_L6_front"
        Me.pb_System_L6_front.Size = New System.Drawing.Size(30, 10)
        Me.pb_System_L6_front.TabIndex = 135
        Me.pb_System_L6_front.TabStop = False
        Me.pb_System_L6_front.Visible = False
        '
        'pb_CPU1_Mitte7
        '
        Me.pb_CPU1_Mitte7.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_Mitte7.Image = CType(resources.GetObject("pb_CPU1_Mitte7.Image"), System.Drawing.Image)
        Me.pb_CPU1_Mitte7.InitialImage = Nothing
        Me.pb_CPU1_Mitte7.Location = New System.Drawing.Point(5, 631)
        Me.pb_CPU1_Mitte7.Name = "pb_CPU1_Mitte7"
        Me.pb_CPU1_Mitte7.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_Mitte7.TabIndex = 136
        Me.pb_CPU1_Mitte7.TabStop = False
        Me.pb_CPU1_Mitte7.Visible = False
        '
        'lb_System_Hidden_aktuell
        '
        Me.lb_System_Hidden_aktuell.AutoSize = True
        Me.lb_System_Hidden_aktuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_System_Hidden_aktuell.ForeColor = System.Drawing.Color.White
        Me.lb_System_Hidden_aktuell.Location = New System.Drawing.Point(15, 631)
        Me.lb_System_Hidden_aktuell.Name = "lb_System_Hidden_aktuell"
        Me.lb_System_Hidden_aktuell.Size = New System.Drawing.Size(56, 12)
        Me.lb_System_Hidden_aktuell.TabIndex = 137
        Me.lb_System_Hidden_aktuell.Text = "Hidden Files"
        Me.lb_System_Hidden_aktuell.Visible = False
        '
        'lb_System_Hidden_schalter
        '
        Me.lb_System_Hidden_schalter.AutoSize = True
        Me.lb_System_Hidden_schalter.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_System_Hidden_schalter.ForeColor = System.Drawing.Color.White
        Me.lb_System_Hidden_schalter.Location = New System.Drawing.Point(86, 631)
        Me.lb_System_Hidden_schalter.Name = "lb_System_Hidden_schalter"
        Me.lb_System_Hidden_schalter.Size = New System.Drawing.Size(19, 12)
        Me.lb_System_Hidden_schalter.TabIndex = 138
        Me.lb_System_Hidden_schalter.Text = "ON"
        Me.lb_System_Hidden_schalter.Visible = False
        '
        'GTrackBar_2
        '
        Me.GTrackBar_2.AllowDrop = True
        Me.GTrackBar_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack11.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack11.Face = System.Drawing.Color.CornflowerBlue
        ColorPack11.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_2.ColorDown = ColorPack11
        ColorPack12.Border = System.Drawing.Color.DarkBlue
        ColorPack12.Face = System.Drawing.Color.MediumBlue
        ColorPack12.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_2.ColorUp = ColorPack12
        Me.GTrackBar_2.FloatValue = False
        Me.GTrackBar_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_2.Label = Nothing
        Me.GTrackBar_2.Location = New System.Drawing.Point(29, 766)
        Me.GTrackBar_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_2.MaxValue = 15
        Me.GTrackBar_2.MinValue = -15
        Me.GTrackBar_2.Name = "GTrackBar_2"
        Me.GTrackBar_2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_2.ShowFocus = False
        Me.GTrackBar_2.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient11.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient11.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_2.SliderColorHigh = ColorLinearGradient11
        ColorLinearGradient12.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient12.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_2.SliderColorLow = ColorLinearGradient12
        Me.GTrackBar_2.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_2.SliderWidthHigh = 2.0!
        Me.GTrackBar_2.SliderWidthLow = 2.0!
        Me.GTrackBar_2.TabIndex = 146
        Me.GTrackBar_2.TickThickness = 1.0!
        Me.GTrackBar_2.UpDownAutoWidth = False
        Me.GTrackBar_2.UpDownShow = False
        Me.GTrackBar_2.UpDownWidth = 11
        Me.GTrackBar_2.Value = 0
        Me.GTrackBar_2.ValueAdjusted = 0.0!
        Me.GTrackBar_2.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_2.ValueStrFormat = Nothing
        Me.GTrackBar_2.Visible = False
        '
        'GTrackBar_4
        '
        Me.GTrackBar_4.AllowDrop = True
        Me.GTrackBar_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack13.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack13.Face = System.Drawing.Color.CornflowerBlue
        ColorPack13.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_4.ColorDown = ColorPack13
        ColorPack14.Border = System.Drawing.Color.DarkBlue
        ColorPack14.Face = System.Drawing.Color.MediumBlue
        ColorPack14.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_4.ColorUp = ColorPack14
        Me.GTrackBar_4.FloatValue = False
        Me.GTrackBar_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_4.Label = Nothing
        Me.GTrackBar_4.Location = New System.Drawing.Point(62, 766)
        Me.GTrackBar_4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_4.MaxValue = 15
        Me.GTrackBar_4.MinValue = -15
        Me.GTrackBar_4.Name = "GTrackBar_4"
        Me.GTrackBar_4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_4.ShowFocus = False
        Me.GTrackBar_4.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient13.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient13.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_4.SliderColorHigh = ColorLinearGradient13
        ColorLinearGradient14.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient14.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_4.SliderColorLow = ColorLinearGradient14
        Me.GTrackBar_4.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_4.SliderWidthHigh = 2.0!
        Me.GTrackBar_4.SliderWidthLow = 2.0!
        Me.GTrackBar_4.TabIndex = 147
        Me.GTrackBar_4.TickThickness = 1.0!
        Me.GTrackBar_4.UpDownAutoWidth = False
        Me.GTrackBar_4.UpDownShow = False
        Me.GTrackBar_4.UpDownWidth = 11
        Me.GTrackBar_4.Value = 0
        Me.GTrackBar_4.ValueAdjusted = 0.0!
        Me.GTrackBar_4.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_4.ValueStrFormat = Nothing
        Me.GTrackBar_4.Visible = False
        '
        'pb_starter1
        '
        Me.pb_starter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter1.Location = New System.Drawing.Point(9, 931)
        Me.pb_starter1.Name = "pb_starter1"
        Me.pb_starter1.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter1.TabIndex = 160
        Me.pb_starter1.TabStop = False
        Me.pb_starter1.Visible = False
        '
        'pb_starter2
        '
        Me.pb_starter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter2.Location = New System.Drawing.Point(49, 931)
        Me.pb_starter2.Name = "pb_starter2"
        Me.pb_starter2.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter2.TabIndex = 161
        Me.pb_starter2.TabStop = False
        Me.pb_starter2.Visible = False
        '
        'pb_starter3
        '
        Me.pb_starter3.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter3.Location = New System.Drawing.Point(87, 931)
        Me.pb_starter3.Name = "pb_starter3"
        Me.pb_starter3.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter3.TabIndex = 162
        Me.pb_starter3.TabStop = False
        Me.pb_starter3.Visible = False
        '
        'PictureBox_starter
        '
        Me.PictureBox_starter.Image = My.Resources.Resources.W1_120x50_uhr
        Me.PictureBox_starter.Location = New System.Drawing.Point(5, 922)
        Me.PictureBox_starter.Name = "PictureBox_starter"
        Me.PictureBox_starter.Size = New System.Drawing.Size(120, 50)
        Me.PictureBox_starter.TabIndex = 163
        Me.PictureBox_starter.TabStop = False
        Me.PictureBox_starter.Visible = False
        '
        'pb_starter6
        '
        Me.pb_starter6.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter6.Location = New System.Drawing.Point(87, 978)
        Me.pb_starter6.Name = "pb_starter6"
        Me.pb_starter6.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter6.TabIndex = 166
        Me.pb_starter6.TabStop = False
        Me.pb_starter6.Visible = False
        '
        'pb_starter5
        '
        Me.pb_starter5.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter5.Location = New System.Drawing.Point(49, 978)
        Me.pb_starter5.Name = "pb_starter5"
        Me.pb_starter5.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter5.TabIndex = 165
        Me.pb_starter5.TabStop = False
        Me.pb_starter5.Visible = False
        '
        'pb_starter4
        '
        Me.pb_starter4.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.pb_starter4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pb_starter4.Location = New System.Drawing.Point(9, 978)
        Me.pb_starter4.Name = "pb_starter4"
        Me.pb_starter4.Size = New System.Drawing.Size(32, 32)
        Me.pb_starter4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_starter4.TabIndex = 164
        Me.pb_starter4.TabStop = False
        Me.pb_starter4.Visible = False
        '
        'PictureBox_starter2
        '
        Me.PictureBox_starter2.Image = My.Resources.Resources.W1_120x50_uhr
        Me.PictureBox_starter2.Location = New System.Drawing.Point(5, 969)
        Me.PictureBox_starter2.Name = "PictureBox_starter2"
        Me.PictureBox_starter2.Size = New System.Drawing.Size(120, 50)
        Me.PictureBox_starter2.TabIndex = 167
        Me.PictureBox_starter2.TabStop = False
        Me.PictureBox_starter2.Visible = False
        '
        'PictureBox_stoppuhr
        '
        Me.PictureBox_stoppuhr.BackgroundImage = My.Resources.Resources.W1_120x70_stoppuhr
        Me.PictureBox_stoppuhr.ContextMenuStrip = Me.ContextMenuStrip_uhr
        Me.PictureBox_stoppuhr.Location = New System.Drawing.Point(198, 21)
        Me.PictureBox_stoppuhr.Name = "PictureBox_stoppuhr"
        Me.PictureBox_stoppuhr.Size = New System.Drawing.Size(120, 70)
        Me.PictureBox_stoppuhr.TabIndex = 169
        Me.PictureBox_stoppuhr.TabStop = False
        Me.PictureBox_stoppuhr.Visible = False
        '
        'lb_stoppuhr
        '
        Me.lb_stoppuhr.AutoSize = True
        Me.lb_stoppuhr.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.lb_stoppuhr.ContextMenuStrip = Me.ContextMenuStrip_uhr
        Me.lb_stoppuhr.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!)
        Me.lb_stoppuhr.ForeColor = System.Drawing.Color.DarkOrange
        Me.lb_stoppuhr.Location = New System.Drawing.Point(212, 24)
        Me.lb_stoppuhr.Name = "lb_stoppuhr"
        Me.lb_stoppuhr.Size = New System.Drawing.Size(91, 36)
        Me.lb_stoppuhr.TabIndex = 170
        Me.lb_stoppuhr.Text = "00:00"
        Me.lb_stoppuhr.Visible = False
        '
        'pb_su_start
        '
        Me.pb_su_start.BackColor = System.Drawing.Color.White
        Me.pb_su_start.BackgroundImage = My.Resources.Resources.su_start
        Me.pb_su_start.Location = New System.Drawing.Point(206, 63)
        Me.pb_su_start.Name = "pb_su_start"
        Me.pb_su_start.Size = New System.Drawing.Size(35, 20)
        Me.pb_su_start.TabIndex = 171
        Me.pb_su_start.TabStop = False
        Me.pb_su_start.Visible = False
        '
        'pb_su_stop
        '
        Me.pb_su_stop.BackColor = System.Drawing.Color.White
        Me.pb_su_stop.BackgroundImage = My.Resources.Resources.su_stop
        Me.pb_su_stop.Location = New System.Drawing.Point(268, 63)
        Me.pb_su_stop.Name = "pb_su_stop"
        Me.pb_su_stop.Size = New System.Drawing.Size(35, 20)
        Me.pb_su_stop.TabIndex = 172
        Me.pb_su_stop.TabStop = False
        Me.pb_su_stop.Visible = False
        '
        'Timer7_Tastaturabfrage
        '
        Me.Timer7_Tastaturabfrage.Enabled = True
        '
        'Label_no_con_ams
        '
        Me.Label_no_con_ams.AutoSize = True
        Me.Label_no_con_ams.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_no_con_ams.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_no_con_ams.Location = New System.Drawing.Point(128, 124)
        Me.Label_no_con_ams.Name = "Label_no_con_ams"
        Me.Label_no_con_ams.Size = New System.Drawing.Size(95, 16)
        Me.Label_no_con_ams.TabIndex = 174
        Me.Label_no_con_ams.Text = "No Connection"
        Me.Label_no_con_ams.Visible = False
        '
        'PictureBox_AMS
        '
        Me.PictureBox_AMS.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.PictureBox_AMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_AMS.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox_AMS.Image = My.Resources.Resources.W1_120x50_ark
        Me.PictureBox_AMS.Location = New System.Drawing.Point(126, 124)
        Me.PictureBox_AMS.Name = "PictureBox_AMS"
        Me.PictureBox_AMS.Size = New System.Drawing.Size(113, 35)
        Me.PictureBox_AMS.TabIndex = 173
        Me.PictureBox_AMS.TabStop = False
        Me.PictureBox_AMS.Visible = False
        '
        'pb_tm
        '
        Me.pb_tm.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_tm.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_tm.Image = My.Resources.Resources.tm_off
        Me.pb_tm.Location = New System.Drawing.Point(243, 249)
        Me.pb_tm.Name = "pb_tm"
        Me.pb_tm.Size = New System.Drawing.Size(18, 11)
        Me.pb_tm.TabIndex = 175
        Me.pb_tm.TabStop = False
        Me.pb_tm.Visible = False
        '
        'PictureBox_Info
        '
        Me.PictureBox_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.PictureBox_Info.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Info.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox_Info.Location = New System.Drawing.Point(126, 165)
        Me.PictureBox_Info.Name = "PictureBox_Info"
        Me.PictureBox_Info.Size = New System.Drawing.Size(120, 80)
        Me.PictureBox_Info.TabIndex = 176
        Me.PictureBox_Info.TabStop = False
        Me.PictureBox_Info.Visible = False
        '
        'pb_CPU1_gpu1
        '
        Me.pb_CPU1_gpu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu1.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu1.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu1.Image = CType(resources.GetObject("pb_CPU1_gpu1.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu1.InitialImage = Nothing
        Me.pb_CPU1_gpu1.Location = New System.Drawing.Point(3, 505)
        Me.pb_CPU1_gpu1.Name = "pb_CPU1_gpu1"
        Me.pb_CPU1_gpu1.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu1.TabIndex = 177
        Me.pb_CPU1_gpu1.TabStop = False
        Me.pb_CPU1_gpu1.Visible = False
        '
        'pb_CPU1_gpu2
        '
        Me.pb_CPU1_gpu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu2.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu2.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu2.Image = CType(resources.GetObject("pb_CPU1_gpu2.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu2.InitialImage = Nothing
        Me.pb_CPU1_gpu2.Location = New System.Drawing.Point(3, 523)
        Me.pb_CPU1_gpu2.Name = "pb_CPU1_gpu2"
        Me.pb_CPU1_gpu2.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu2.TabIndex = 178
        Me.pb_CPU1_gpu2.TabStop = False
        Me.pb_CPU1_gpu2.Visible = False
        '
        'pb_CPU1_gpu3
        '
        Me.pb_CPU1_gpu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu3.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu3.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu3.Image = CType(resources.GetObject("pb_CPU1_gpu3.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu3.InitialImage = Nothing
        Me.pb_CPU1_gpu3.Location = New System.Drawing.Point(3, 541)
        Me.pb_CPU1_gpu3.Name = "pb_CPU1_gpu3"
        Me.pb_CPU1_gpu3.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu3.TabIndex = 179
        Me.pb_CPU1_gpu3.TabStop = False
        Me.pb_CPU1_gpu3.Visible = False
        '
        'lb_CPU_L_gpu1
        '
        Me.lb_CPU_L_gpu1.AutoEllipsis = True
        Me.lb_CPU_L_gpu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu1.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu1.Location = New System.Drawing.Point(154, 506)
        Me.lb_CPU_L_gpu1.Name = "lb_CPU_L_gpu1"
        Me.lb_CPU_L_gpu1.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu1.TabIndex = 181
        Me.lb_CPU_L_gpu1.Text = "CPU_L_gpu1"
        Me.lb_CPU_L_gpu1.Visible = False
        '
        'lb_CPU_L_gpu2
        '
        Me.lb_CPU_L_gpu2.AutoEllipsis = True
        Me.lb_CPU_L_gpu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu2.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu2.Location = New System.Drawing.Point(154, 523)
        Me.lb_CPU_L_gpu2.Name = "lb_CPU_L_gpu2"
        Me.lb_CPU_L_gpu2.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu2.TabIndex = 182
        Me.lb_CPU_L_gpu2.Text = "CPU_L_gpu2"
        Me.lb_CPU_L_gpu2.Visible = False
        '
        'lb_CPU_L_gpu3
        '
        Me.lb_CPU_L_gpu3.AutoEllipsis = True
        Me.lb_CPU_L_gpu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu3.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu3.Location = New System.Drawing.Point(154, 541)
        Me.lb_CPU_L_gpu3.Name = "lb_CPU_L_gpu3"
        Me.lb_CPU_L_gpu3.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu3.TabIndex = 183
        Me.lb_CPU_L_gpu3.Text = "CPU_L_gpu3"
        Me.lb_CPU_L_gpu3.Visible = False
        '
        'pb_CPU1_gpu4
        '
        Me.pb_CPU1_gpu4.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu4.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu4.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu4.Image = CType(resources.GetObject("pb_CPU1_gpu4.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu4.InitialImage = Nothing
        Me.pb_CPU1_gpu4.Location = New System.Drawing.Point(2, 559)
        Me.pb_CPU1_gpu4.Name = "pb_CPU1_gpu4"
        Me.pb_CPU1_gpu4.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu4.TabIndex = 184
        Me.pb_CPU1_gpu4.TabStop = False
        Me.pb_CPU1_gpu4.Visible = False
        '
        'pb_CPU1_gpu5
        '
        Me.pb_CPU1_gpu5.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu5.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu5.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu5.Image = CType(resources.GetObject("pb_CPU1_gpu5.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu5.InitialImage = Nothing
        Me.pb_CPU1_gpu5.Location = New System.Drawing.Point(2, 577)
        Me.pb_CPU1_gpu5.Name = "pb_CPU1_gpu5"
        Me.pb_CPU1_gpu5.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu5.TabIndex = 185
        Me.pb_CPU1_gpu5.TabStop = False
        Me.pb_CPU1_gpu5.Visible = False
        '
        'pb_CPU1_gpu6
        '
        Me.pb_CPU1_gpu6.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pb_CPU1_gpu6.BackgroundImage = CType(resources.GetObject("pb_CPU1_gpu6.BackgroundImage"), System.Drawing.Image)
        Me.pb_CPU1_gpu6.Image = CType(resources.GetObject("pb_CPU1_gpu6.Image"), System.Drawing.Image)
        Me.pb_CPU1_gpu6.InitialImage = Nothing
        Me.pb_CPU1_gpu6.Location = New System.Drawing.Point(2, 594)
        Me.pb_CPU1_gpu6.Name = "pb_CPU1_gpu6"
        Me.pb_CPU1_gpu6.Size = New System.Drawing.Size(120, 12)
        Me.pb_CPU1_gpu6.TabIndex = 186
        Me.pb_CPU1_gpu6.TabStop = False
        Me.pb_CPU1_gpu6.Visible = False
        '
        'lb_CPU_L_gpu4
        '
        Me.lb_CPU_L_gpu4.AutoEllipsis = True
        Me.lb_CPU_L_gpu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu4.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu4.Location = New System.Drawing.Point(154, 559)
        Me.lb_CPU_L_gpu4.Name = "lb_CPU_L_gpu4"
        Me.lb_CPU_L_gpu4.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu4.TabIndex = 187
        Me.lb_CPU_L_gpu4.Text = "CPU_L_gpu4"
        Me.lb_CPU_L_gpu4.Visible = False
        '
        'lb_CPU_L_gpu5
        '
        Me.lb_CPU_L_gpu5.AutoEllipsis = True
        Me.lb_CPU_L_gpu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu5.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu5.Location = New System.Drawing.Point(154, 577)
        Me.lb_CPU_L_gpu5.Name = "lb_CPU_L_gpu5"
        Me.lb_CPU_L_gpu5.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu5.TabIndex = 188
        Me.lb_CPU_L_gpu5.Text = "CPU_L_gpu5"
        Me.lb_CPU_L_gpu5.Visible = False
        '
        'lb_CPU_L_gpu6
        '
        Me.lb_CPU_L_gpu6.AutoEllipsis = True
        Me.lb_CPU_L_gpu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_CPU_L_gpu6.ForeColor = System.Drawing.Color.White
        Me.lb_CPU_L_gpu6.Location = New System.Drawing.Point(154, 594)
        Me.lb_CPU_L_gpu6.Name = "lb_CPU_L_gpu6"
        Me.lb_CPU_L_gpu6.Size = New System.Drawing.Size(60, 12)
        Me.lb_CPU_L_gpu6.TabIndex = 189
        Me.lb_CPU_L_gpu6.Text = "CPU_L_gpu6"
        Me.lb_CPU_L_gpu6.Visible = False
        '
        'PictureBox_Hardware
        '
        Me.PictureBox_Hardware.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.PictureBox_Hardware.Image = My.Resources.Resources.W1_120x180_hw
        Me.PictureBox_Hardware.InitialImage = Nothing
        Me.PictureBox_Hardware.Location = New System.Drawing.Point(190, 690)
        Me.PictureBox_Hardware.Name = "PictureBox_Hardware"
        Me.PictureBox_Hardware.Size = New System.Drawing.Size(120, 180)
        Me.PictureBox_Hardware.TabIndex = 190
        Me.PictureBox_Hardware.TabStop = False
        Me.PictureBox_Hardware.Visible = False
        '
        'ListBox_hardware
        '
        Me.ListBox_hardware.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.ListBox_hardware.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox_hardware.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox_hardware.ForeColor = System.Drawing.Color.White
        Me.ListBox_hardware.FormattingEnabled = True
        Me.ListBox_hardware.ItemHeight = 12
        Me.ListBox_hardware.Location = New System.Drawing.Point(190, 890)
        Me.ListBox_hardware.Name = "ListBox_hardware"
        Me.ListBox_hardware.Size = New System.Drawing.Size(113, 156)
        Me.ListBox_hardware.TabIndex = 191
        Me.ListBox_hardware.Visible = False
        '
        'PCCPU9
        '
        Me.PCCPU9.CategoryName = "Processor"
        Me.PCCPU9.CounterName = "% Processor Time"
        Me.PCCPU9.InstanceName = "8"
        '
        'PCCPU10
        '
        Me.PCCPU10.CategoryName = "Processor"
        Me.PCCPU10.CounterName = "% Processor Time"
        Me.PCCPU10.InstanceName = "9"
        '
        'PCCPU11
        '
        Me.PCCPU11.CategoryName = "Processor"
        Me.PCCPU11.CounterName = "% Processor Time"
        Me.PCCPU11.InstanceName = "10"
        '
        'PCCPU12
        '
        Me.PCCPU12.CategoryName = "Processor"
        Me.PCCPU12.CounterName = "% Processor Time"
        Me.PCCPU12.InstanceName = "11"
        '
        'PCCPU13
        '
        Me.PCCPU13.CategoryName = "Processor"
        Me.PCCPU13.CounterName = "% Processor Time"
        Me.PCCPU13.InstanceName = "12"
        '
        'PCCPU14
        '
        Me.PCCPU14.CategoryName = "Processor"
        Me.PCCPU14.CounterName = "% Processor Time"
        Me.PCCPU14.InstanceName = "13"
        '
        'PCCPU15
        '
        Me.PCCPU15.CategoryName = "Processor"
        Me.PCCPU15.CounterName = "% Processor Time"
        Me.PCCPU15.InstanceName = "14"
        '
        'PCCPU16
        '
        Me.PCCPU16.CategoryName = "Processor"
        Me.PCCPU16.CounterName = "% Processor Time"
        Me.PCCPU16.InstanceName = "15"
        '
        'GTrackBar_6
        '
        Me.GTrackBar_6.AllowDrop = True
        Me.GTrackBar_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack15.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack15.Face = System.Drawing.Color.CornflowerBlue
        ColorPack15.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_6.ColorDown = ColorPack15
        ColorPack16.Border = System.Drawing.Color.DarkBlue
        ColorPack16.Face = System.Drawing.Color.MediumBlue
        ColorPack16.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_6.ColorUp = ColorPack16
        Me.GTrackBar_6.FloatValue = False
        Me.GTrackBar_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_6.Label = Nothing
        Me.GTrackBar_6.Location = New System.Drawing.Point(94, 766)
        Me.GTrackBar_6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_6.MaxValue = 15
        Me.GTrackBar_6.MinValue = -15
        Me.GTrackBar_6.Name = "GTrackBar_6"
        Me.GTrackBar_6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_6.ShowFocus = False
        Me.GTrackBar_6.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient15.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient15.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_6.SliderColorHigh = ColorLinearGradient15
        ColorLinearGradient16.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient16.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_6.SliderColorLow = ColorLinearGradient16
        Me.GTrackBar_6.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_6.SliderWidthHigh = 2.0!
        Me.GTrackBar_6.SliderWidthLow = 2.0!
        Me.GTrackBar_6.TabIndex = 192
        Me.GTrackBar_6.TickThickness = 1.0!
        Me.GTrackBar_6.UpDownAutoWidth = False
        Me.GTrackBar_6.UpDownShow = False
        Me.GTrackBar_6.UpDownWidth = 11
        Me.GTrackBar_6.Value = 0
        Me.GTrackBar_6.ValueAdjusted = 0.0!
        Me.GTrackBar_6.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_6.ValueStrFormat = Nothing
        Me.GTrackBar_6.Visible = False
        '
        'GTrackBar_7
        '
        Me.GTrackBar_7.AllowDrop = True
        Me.GTrackBar_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        ColorPack17.Border = System.Drawing.Color.DarkSlateBlue
        ColorPack17.Face = System.Drawing.Color.CornflowerBlue
        ColorPack17.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_7.ColorDown = ColorPack17
        ColorPack18.Border = System.Drawing.Color.DarkBlue
        ColorPack18.Face = System.Drawing.Color.MediumBlue
        ColorPack18.Highlight = System.Drawing.Color.AliceBlue
        Me.GTrackBar_7.ColorUp = ColorPack18
        Me.GTrackBar_7.FloatValue = False
        Me.GTrackBar_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.GTrackBar_7.Label = Nothing
        Me.GTrackBar_7.Location = New System.Drawing.Point(110, 766)
        Me.GTrackBar_7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTrackBar_7.MaxValue = 15
        Me.GTrackBar_7.MinValue = -15
        Me.GTrackBar_7.Name = "GTrackBar_7"
        Me.GTrackBar_7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GTrackBar_7.ShowFocus = False
        Me.GTrackBar_7.Size = New System.Drawing.Size(12, 61)
        ColorLinearGradient17.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient17.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_7.SliderColorHigh = ColorLinearGradient17
        ColorLinearGradient18.ColorA = System.Drawing.Color.Gray
        ColorLinearGradient18.ColorB = System.Drawing.Color.Gray
        Me.GTrackBar_7.SliderColorLow = ColorLinearGradient18
        Me.GTrackBar_7.SliderSize = New System.Drawing.Size(9, 9)
        Me.GTrackBar_7.SliderWidthHigh = 2.0!
        Me.GTrackBar_7.SliderWidthLow = 2.0!
        Me.GTrackBar_7.TabIndex = 193
        Me.GTrackBar_7.TickThickness = 1.0!
        Me.GTrackBar_7.UpDownAutoWidth = False
        Me.GTrackBar_7.UpDownShow = False
        Me.GTrackBar_7.UpDownWidth = 11
        Me.GTrackBar_7.Value = 0
        Me.GTrackBar_7.ValueAdjusted = 0.0!
        Me.GTrackBar_7.ValueDivisor = gTrackBar.gTrackBar.eValueDivisor.e1
        Me.GTrackBar_7.ValueStrFormat = Nothing
        Me.GTrackBar_7.Visible = False
        '
        'pb_Equalizer_Clear
        '
        Me.pb_Equalizer_Clear.Cursor = System.Windows.Forms.Cursors.Default
        Me.pb_Equalizer_Clear.Image = CType(resources.GetObject("pb_Equalizer_Clear.Image"), System.Drawing.Image)
        Me.pb_Equalizer_Clear.Location = New System.Drawing.Point(99, 824)
        Me.pb_Equalizer_Clear.Name = "pb_Equalizer_Clear"
        Me.pb_Equalizer_Clear.Size = New System.Drawing.Size(20, 20)
        Me.pb_Equalizer_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Equalizer_Clear.TabIndex = 194
        Me.pb_Equalizer_Clear.TabStop = False
        '
        'Form_TS_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(330, 1070)
        Me.Controls.Add(Me.pb_Equalizer_Clear)
        Me.Controls.Add(Me.GTrackBar_7)
        Me.Controls.Add(Me.GTrackBar_6)
        Me.Controls.Add(Me.ListBox_hardware)
        Me.Controls.Add(Me.PictureBox_Hardware)
        Me.Controls.Add(Me.lb_CPU_L_gpu6)
        Me.Controls.Add(Me.lb_CPU_L_gpu5)
        Me.Controls.Add(Me.lb_CPU_L_gpu4)
        Me.Controls.Add(Me.pb_CPU1_gpu6)
        Me.Controls.Add(Me.pb_CPU1_gpu5)
        Me.Controls.Add(Me.pb_CPU1_gpu4)
        Me.Controls.Add(Me.lb_CPU_L_gpu3)
        Me.Controls.Add(Me.lb_CPU_L_gpu2)
        Me.Controls.Add(Me.lb_CPU_L_gpu1)
        Me.Controls.Add(Me.pb_CPU1_gpu3)
        Me.Controls.Add(Me.pb_CPU1_gpu2)
        Me.Controls.Add(Me.pb_CPU1_gpu1)
        Me.Controls.Add(Me.PictureBox_Info)
        Me.Controls.Add(Me.pb_tm)
        Me.Controls.Add(Me.Label_no_con_ams)
        Me.Controls.Add(Me.PictureBox_AMS)
        Me.Controls.Add(Me.pb_su_stop)
        Me.Controls.Add(Me.pb_su_start)
        Me.Controls.Add(Me.lb_stoppuhr)
        Me.Controls.Add(Me.PictureBox_stoppuhr)
        Me.Controls.Add(Me.pb_starter6)
        Me.Controls.Add(Me.pb_starter5)
        Me.Controls.Add(Me.pb_starter4)
        Me.Controls.Add(Me.PictureBox_starter2)
        Me.Controls.Add(Me.pb_starter3)
        Me.Controls.Add(Me.pb_starter2)
        Me.Controls.Add(Me.pb_starter1)
        Me.Controls.Add(Me.GTrackBar_4)
        Me.Controls.Add(Me.GTrackBar_2)
        Me.Controls.Add(Me.lb_System_Hidden_schalter)
        Me.Controls.Add(Me.lb_System_Hidden_aktuell)
        Me.Controls.Add(Me.pb_CPU1_Mitte7)
        Me.Controls.Add(Me.pb_System_L6_front)
        Me.Controls.Add(Me.pb_System_L5_front)
        Me.Controls.Add(Me.pb_System_L4_front)
        Me.Controls.Add(Me.pb_System_L3_front)
        Me.Controls.Add(Me.pb_System_L2_front)
        Me.Controls.Add(Me.pb_System_L6_back)
        Me.Controls.Add(Me.pb_System_L5_back)
        Me.Controls.Add(Me.pb_System_L4_back)
        Me.Controls.Add(Me.pb_System_L3_back)
        Me.Controls.Add(Me.pb_System_L2_back)
        Me.Controls.Add(Me.pb_System_L1_front)
        Me.Controls.Add(Me.pb_System_L1_back)
        Me.Controls.Add(Me.PictureBox_Server_connect)
        Me.Controls.Add(Me.pb_alarm)
        Me.Controls.Add(Me.lb_form)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.lb_NET_down)
        Me.Controls.Add(Me.lb_NET_up)
        Me.Controls.Add(Me.PictureBox_Traffic)
        Me.Controls.Add(Me.pb_Equalizer_on)
        Me.Controls.Add(Me.GTrackBar_VOL)
        Me.Controls.Add(Me.GTrackBar_BAL)
        Me.Controls.Add(Me.GTrackBar_1)
        Me.Controls.Add(Me.GTrackBar_3)
        Me.Controls.Add(Me.GTrackBar_5)
        Me.Controls.Add(Me.PictureBox_Equalizer)
        Me.Controls.Add(Me.pb_EQ_on)
        Me.Controls.Add(Me.lb_CPU_L6)
        Me.Controls.Add(Me.lb_CPU_L5)
        Me.Controls.Add(Me.lb_CPU_L4)
        Me.Controls.Add(Me.lb_CPU_L3)
        Me.Controls.Add(Me.lb_CPU_L2)
        Me.Controls.Add(Me.lb_CPU_L1)
        Me.Controls.Add(Me.Label_Zeit)
        Me.Controls.Add(Me.pb_CPU1_ende)
        Me.Controls.Add(Me.pb_CPU1_Mitte6)
        Me.Controls.Add(Me.pb_CPU1_Mitte5)
        Me.Controls.Add(Me.pb_CPU1_Mitte4)
        Me.Controls.Add(Me.pb_CPU1_Mitte3)
        Me.Controls.Add(Me.pb_CPU1_Mitte2)
        Me.Controls.Add(Me.pb_CPU1_Mitte1)
        Me.Controls.Add(Me.pb_CPU5_back)
        Me.Controls.Add(Me.lb_System_MEM_Gesamt)
        Me.Controls.Add(Me.lb_Radiosender)
        Me.Controls.Add(Me.pb_Radio_on)
        Me.Controls.Add(Me.pb_Radio_Speaker_off)
        Me.Controls.Add(Me.pb_System_MEM_front)
        Me.Controls.Add(Me.pb_System_MEM_back)
        Me.Controls.Add(Me.pb_System_CPU_front)
        Me.Controls.Add(Me.pb_System_CPU_back)
        Me.Controls.Add(Me.Label_no_con3)
        Me.Controls.Add(Me.Label_no_con2)
        Me.Controls.Add(Me.Label_no_con1)
        Me.Controls.Add(Me.lb_System_MEM_aktuell)
        Me.Controls.Add(Me.lb_System_CPU)
        Me.Controls.Add(Me.Label_TS)
        Me.Controls.Add(Me.PictureBox_close)
        Me.Controls.Add(Me.PictureBox_einstellungen)
        Me.Controls.Add(Me.PictureBox_Server)
        Me.Controls.Add(Me.PictureBox_CPU1)
        Me.Controls.Add(Me.PictureBox_Radio)
        Me.Controls.Add(Me.PictureBox_uhr)
        Me.Controls.Add(Me.PictureBox_starter)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_TS_Viewer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "TS_Viewer"
        Me.TransparencyKey = System.Drawing.Color.Lime
        CType(Me.PictureBox_Server, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip_tsviewer.ResumeLayout(False)
        CType(Me.PictureBox_einstellungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip_NotifyIcon.ResumeLayout(False)
        Me.ContextMenuStrip_uhr.ResumeLayout(False)
        CType(Me.PictureBox_uhr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU1_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_CPU1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_CPU_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_CPU_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_MEM_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_MEM_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Radio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Radio_Speaker_off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Radio_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU5_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_ende, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_EQ_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Equalizer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Equalizer_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PC_NET_up, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PC_NET_down, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Traffic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_alarm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Server_connect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L1_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L1_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L2_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L3_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L4_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L5_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L6_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L2_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L3_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L4_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L5_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_System_L6_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_Mitte7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_starter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_starter4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_starter2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_stoppuhr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_su_start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_su_stop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_AMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_tm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CPU1_gpu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Hardware, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCCPU16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Equalizer_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
