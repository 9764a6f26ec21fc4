Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports TSViewer
Imports TSViewer.Tests.Hilfe

''' <summary>
''' Tests of the system panels: the hidden-files switch in the registry, the hardware list, CPU and
''' traffic readings with their units and colours, and starting the task manager.
''' </summary>
Public Class SystemTests

    Private Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"

    <Fact>
    Public Sub Hidden_Files_Schalter_kippt_den_Wert_in_der_Registry()
        ' Removing the value makes the start find none, which shows as OFF. In the toggles below,
        ' 1 shows as ON and 2 as OFF.
        Registry.CurrentUser.CreateSubKey(Explorer).DeleteValue("Hidden", False)
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Assert.True(f.Timer2_refresch_daten.Enabled)
               Assert.Equal("OFF", f.lb_System_Hidden_schalter.Text)
               Aufruf(f, "lb_System_Hidden_schalter_Click")
               Assert.Equal(2, Registry.CurrentUser.OpenSubKey(Explorer).GetValue("Hidden"))
               Aufruf(f, "lb_System_Hidden_schalter_Click")
               Assert.Equal("ON", f.lb_System_Hidden_schalter.Text)
               Assert.Equal(1, Registry.CurrentUser.OpenSubKey(Explorer).GetValue("Hidden"))
               Aufruf(f, "lb_System_Hidden_schalter_Click")
               Assert.Equal("OFF", f.lb_System_Hidden_schalter.Text)
               Assert.Equal(2, Registry.CurrentUser.OpenSubKey(Explorer).GetValue("Hidden"))
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Hardware_Liste_zeigt_den_Prozessor_und_die_Bildschirme_jede_Sekunde_neu()
        ' The processor name is taken from the first "model name" line of /proc/cpuinfo, after the
        ' colon, with spaces trimmed.
        Dim prozessor As String = File.ReadAllLines("/proc/cpuinfo").First(Function(z) z.StartsWith("model name")).Split(":"c)(1).Trim
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Dim anzahl As Integer = f.ListBox_hardware.Items.Count
               Aufruf(f, "Timer2_Tick")
               ' A tick must rebuild the list, not add to it. The count stays the same, and the
               ' processor line appears exactly once.
               Assert.Equal(anzahl, f.ListBox_hardware.Items.Count)
               Assert.Equal(1, f.ListBox_hardware.Items.Cast(Of String).Count(Function(z) z = prozessor))
               Assert.Contains(f.ListBox_hardware.Items.Cast(Of String), Function(z) z.StartsWith("Anz BS: 1"))
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub CPU_und_Verkehr_zeigen_was_die_Zaehler_messen()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten("[Systeminfo]" & vbLf & "Systeminfo_Netzwerk=lo" & vbLf)
               ' This first call records the starting counters. The second call, after the load,
               ' measures against them.
               Aufruf(f, "NET_anzeigen")
               Dim ende As DateTime = Now.AddSeconds(1.5)
               ' This thread only spins until the deadline, to raise the CPU reading.
               Dim last As New Threading.Thread(Sub()
                                                   Do While Now < ende
                                                   Loop
                                               End Sub)
               last.Start()
               Dim server As New TcpListener(IPAddress.Loopback, 0)
               server.Start()
               Using sender As New TcpClient("127.0.0.1", CType(server.LocalEndpoint, IPEndPoint).Port), empfaenger As TcpClient = server.AcceptTcpClient()
                   ' The array holds 1,048,576 bytes. Twenty round trips send 20 × 1,048,576 =
                   ' 20,971,520 bytes through the loopback adapter chosen in the INI.
                   Dim daten(1048575) As Byte
                   For i As Integer = 1 To 20
                       sender.GetStream().Write(daten, 0, daten.Length)
                       Dim gelesen As Integer = 0
                       Do While gelesen < daten.Length
                           ' Read may return fewer bytes than asked for, so reading repeats until
                           ' the whole block has arrived. The content is not checked.
                           gelesen += empfaenger.GetStream().Read(daten, 0, daten.Length - gelesen)
                       Loop
                   Next
               End Using
               server.Stop()
               ' Waiting for the deadline makes the measured span at least 1.5 s.
               Do While Now < ende
                   Threading.Thread.Sleep(50)
               Loop
               Aufruf(f, "NET_anzeigen")
               Aufruf(f, "Systeminfo")
               ' The label shows the average of the previous and the current reading, not the
               ' latest reading alone.
               Dim mittel As ULong = CULng((Variablen.traffic_down_wert(0) + Variablen.traffic_down_wert(1)) / 2)
               Assert.True(Variablen.traffic_down_wert(1) > 10000000UL)
               Assert.Equal(Aufruf(f, "FormatBytes", mittel, "/s"), f.lb_NET_down.Text)
               Assert.StartsWith("Down: " & Format(mittel, "#,###,##0") & " B/s", f.ToolTip1.GetToolTip(f.lb_NET_down))
               ' The CPU label's second word, without its "%", must exceed 20.
               Assert.True(CInt(f.lb_System_CPU.Text.Split(" "c)(1).TrimEnd("%"c)) > 20, f.lb_System_CPU.Text)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Verkehr_Einheiten_Mittelwert_und_rote_Anzeige_ueber_dem_Maximum()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten("[Systeminfo]" & vbLf & "Systeminfo_Netzwerk=lo" & vbLf & "[Traffic]" & vbLf & "maxDownloadAnzeige=1" & vbLf)
               ' Values of 1024 and more move to the next unit and are rounded: 1536 is 1.5 KB and
               ' shows as "2 KB/s". Megabytes are shown as megabits, so 3,145,728 bytes (3 MB)
               ' give 3 × 8 = "24 Mbits/s". 2^31 gives "2 GB/s" and 2^41 gives "2 TB/s".
               Assert.Equal("512 B/s", Aufruf(f, "FormatBytes", 512UL, "/s"))
               Assert.Equal("2 KB/s", Aufruf(f, "FormatBytes", 1536UL, "/s"))
               Assert.Equal("24 Mbits/s", Aufruf(f, "FormatBytes", 3145728UL, "/s"))
               Assert.Equal("2 GB/s", Aufruf(f, "FormatBytes", 2147483648UL, "/s"))
               Assert.Equal("2 TB/s", Aufruf(f, "FormatBytes", 2199023255552UL, "/s"))
               ' NET_anzeigen moves the current reading into index 0 before taking a new one. The
               ' preset 8,000,000 is therefore expected there.
               Variablen.traffic_sekunden = 2
               Variablen.traffic_down_wert(1) = 8000000UL
               Aufruf(f, "NET_anzeigen")
               Assert.Equal(8000000UL, Variablen.traffic_down_wert(0))
               Assert.Equal(Aufruf(f, "FormatBytes", CULng((8000000UL + Variablen.traffic_down_wert(1)) / 2), "/s"), f.lb_NET_down.Text)
               ' The INI set maxDownloadAnzeige=1, and this reading is above it, so the label is
               ' red. After the limit is raised to 1000, the same call shows yellow.
               Assert.Equal(Color.Red, f.lb_NET_down.ForeColor)
               Variablen.traffic_max_download_anzeige = 1000
               Aufruf(f, "NET_anzeigen")
               Assert.Equal(Color.Yellow, f.lb_NET_down.ForeColor)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Task_Manager_startet_und_die_Leiste_laeuft_weiter()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' Starting the task manager must not block or hide the sidebar.
               Aufruf(f, "pb_tm_Click", Nothing, Links())
               Application.DoEvents()
               Assert.True(f.Visible)
               Schliessen()
           End Sub)
    End Sub

End Class
