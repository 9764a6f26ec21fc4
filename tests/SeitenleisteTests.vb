Imports System.IO
Imports TSViewer
Imports TSViewer.Tests.Hilfe

''' <summary>
''' Tests of the sidebar panels and dialogs: stopwatch, alarm dialog, options dialog, column layout,
''' starters and the tray menu with the saved position. Each runs on the forms' thread and starts
''' from the INI text it gives.
''' </summary>
Public Class SeitenleisteTests

    <Fact>
    Public Sub Stoppuhr_startet_stoppt_und_setzt_zurueck()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Aufruf(f, "pb_su_start_Click")
               Assert.True(f.Timer6_stoppuhr.Enabled)
               ' Sleep blocks the forms' thread, so the timer cannot tick by itself. Only the
               ' manual tick below updates the label.
               Threading.Thread.Sleep(1100)
               Aufruf(f, "Timer6_stoppuhr_Tick")
               Assert.Equal("00:01", f.lb_stoppuhr.Text)
               ' The first stop freezes the shown time. A second stop while stopped resets it to
               ' 00:00.
               Aufruf(f, "pb_su_stop_Click")
               Assert.False(f.Timer6_stoppuhr.Enabled)
               Assert.Equal("00:01", f.lb_stoppuhr.Text)
               Aufruf(f, "pb_su_stop_Click")
               Assert.Equal("00:00", f.lb_stoppuhr.Text)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Wecker_Dialog_speichert_die_Zeit_mit_Versatz_ueber_Mitternacht()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Variablen.alarm = False
               ' Clicking the time label with the left button opens the alarm dialog.
               Aufruf(f, "Label_Zeit_Click", Nothing, Links())
               Dim wecker As Form_alarm = Global.TSViewer.My.MyProject.Forms.Form_alarm
               Assert.True(wecker.Visible)
               wecker.cb_stunden.SelectedItem = "23"
               wecker.cb_minuten.SelectedItem = "50"
               ' The alarm time is the chosen time plus the offset: 23:50 + 15 minutes is 23 × 60
               ' + 50 + 15 = 1445 minutes. Subtracting 1440 gives 5, so the alarm is set for 00:05
               ' the next day.
               wecker.cb_inMinuten.SelectedItem = "15"
               ' Choosing a time is expected to tick the alarm check box on its own.
               Assert.True(wecker.CheckBox_alarm.Checked)
               Aufruf(wecker, "Button_OK_Click")
               Assert.True(Variablen.alarm)
               Assert.Equal(0, Variablen.alarm_stunden)
               Assert.Equal(5, Variablen.alarm_minuten)
               ' After a tick, the alarm icon appears, with the wrapped time as its tooltip.
               Aufruf(f, "Timer2_Tick")
               Assert.True(f.pb_alarm.Visible)
               Assert.Equal("00:05", f.ToolTip1.GetToolTip(f.pb_alarm))
               Aufruf(f, "Label_Zeit_Click", Nothing, Links())
               wecker = Global.TSViewer.My.MyProject.Forms.Form_alarm
               ' Reopening the dialog preselects the saved hour. Cancel throws away the change to
               ' 10.
               Assert.Equal("00", wecker.cb_stunden.SelectedItem)
               wecker.cb_stunden.SelectedItem = "10"
               Aufruf(wecker, "Button_abbruch_Click")
               Assert.Equal(0, Variablen.alarm_stunden)
               Variablen.alarm = False
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Optionen_OK_uebernimmt_alle_Felder_und_die_Reihenfolge_Abbrechen_nichts()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Aufruf(f, "PictureBox_einstellungen_Click")
               Dim o As Form_Optionen = Global.TSViewer.My.MyProject.Forms.Form_Optionen
               ' Every field gets a value the program must normalize. " 123456 " is trimmed, and
               ' "c" becomes "C".
               o.TextBox1.Text = " 123456 "
               o.tb_LW1.Text = "c"
               o.cb_netzwerk.SelectedItem = "lo"
               o.TextBox2.Text = "50"
               o.CheckBox_updates.Checked = False
               o.CheckBox_gong.Checked = False
               o.ComboBox_zoom.SelectedIndex = 2
               o.tb_ts3Server.Text = "voice.example"
               o.tb_ts3Nickname.Text = "Tester"
               o.TrackBar1.Value = 80
               ' The list starts as Uhr, Stoppuhr, Teamviewer, System, Traffic, RadioEQ, Starter,
               ' Hardware. Next moves Uhr down one place, and Prev on index 7 moves Hardware up
               ' one, which gives the order asserted below. Index 6 is then Hardware, and
               ' unticking it hides that panel.
               o.CLB_structur2.SelectedIndex = 0
               Aufruf(o, "btnNext_Click")
               o.CLB_structur2.SelectedIndex = 7
               Aufruf(o, "btnPrev_Click")
               o.CLB_structur2.SetItemChecked(6, False)
               Aufruf(o, "Button_OK_Click")
               Assert.Equal("123456", Variablen.ts_nr)
               Assert.Equal("C", Variablen.Laufwerk_text(0))
               Assert.Equal("lo", Variablen.Netzweradapter)
               Assert.Equal(50, Variablen.traffic_max_download_anzeige)
               Assert.False(Variablen.suchen_nach_update)
               Assert.False(Variablen.gong)
               Assert.Equal(2, Variablen.ts_zoom)
               Assert.Equal("voice.example", Variablen.ts_server)
               Assert.Equal("Tester", Variablen.ts_nickname)
               Assert.Equal(80, Variablen.test_volume)
               Assert.Equal({"Stoppuhr", "Uhr", "Teamviewer", "System", "Traffic", "RadioEQ", "Hardware", "Starter"}, Variablen.myLB_struktur.Items.Cast(Of Object).Select(Function(x) x.ToString))
               Assert.False(Variablen.hardware_anzeigen)
               Aufruf(f, "Timer2_Tick")
               ' The new order and visibility appear on the sidebar after the next tick.
               Assert.True(f.PictureBox_stoppuhr.Top < f.PictureBox_uhr.Top)
               Assert.False(f.PictureBox_Hardware.Visible)

               Aufruf(f, "PictureBox_einstellungen_Click")
               o = Global.TSViewer.My.MyProject.Forms.Form_Optionen
               ' Button1 restores the defaults: all 8 entries ticked and Uhr first. Cancel must
               ' drop both that reset and the new number typed in TextBox1.
               Aufruf(o, "Button1_Click")
               Assert.Equal(8, o.CLB_structur2.CheckedItems.Count)
               Assert.Equal("Uhr", o.CLB_structur2.Items(0))
               o.TextBox1.Text = "999"
               Aufruf(o, "Button_Abbrechen_Click")
               Assert.Equal("123456", Variablen.ts_nr)
               Assert.Equal("Stoppuhr", Variablen.myLB_struktur.Items(0))
               Assert.False(Variablen.hardware_anzeigen)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Zu_viele_Felder_fuer_den_Bildschirm_ergeben_eine_zweite_Spalte()
        UI(Sub()
               ' A single column is 120 wide. With the screen height set to 800, TS_anzeigen moves
               ' the later panels into a second column starting at x = 130, and the form widens to
               ' 250. Traffic stays in the first column.
               Dim f As Form_TS_Viewer = Starten("[Systeminfo]" & vbLf & "Systeminfo_Netzwerk=lo" & vbLf)
               Assert.Equal(120, f.Width)
               Variablen.Scr_height = 800
               Aufruf(f, "TS_anzeigen")
               Assert.Equal(250, f.Width)
               Assert.Equal(0, f.PictureBox_uhr.Left)
               Assert.Equal(0, f.PictureBox_Traffic.Left)
               Assert.Equal(130, f.PictureBox_Hardware.Left)
               Assert.Equal(Variablen.aktuelle_height_max, f.Height)
               Aufruf(f, "Timer2_Tick")
               ' The traffic labels must move along with their panel.
               Assert.True(f.PictureBox_Traffic.Bounds.Contains(f.lb_NET_up.Bounds), f.lb_NET_up.Bounds.ToString)
               Assert.True(f.PictureBox_Traffic.Bounds.Contains(f.lb_NET_down.Bounds), f.lb_NET_down.Bounds.ToString)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Starter_aus_der_INI_zeigen_eine_oder_zwei_Reihen_und_starten_ihr_Programm()
        Dim skript As String = Path.Combine(Web, "starter.sh")
        Dim ausgabe As String = Path.Combine(Web, "starter.out")
        ' The script writes its arguments to a file. "$@" joined by echo turns the two arguments
        ' "-a" and "b" back into "-a b".
        File.WriteAllText(skript, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & ausgabe & "'" & vbLf)
        ' The program starts the script directly, so it must be executable.
        Process.Start(New ProcessStartInfo("chmod", "+x " & skript) With {.UseShellExecute = False}).WaitForExit()
        Dim starter As String = "[Starter]" & vbLf & "Starter1_link=" & skript & vbLf & "Starter1_parameter=-a b" & vbLf
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten(starter)
               Assert.True(f.pb_starter1.Visible)
               Assert.False(f.PictureBox_starter2.Visible)
               ' With one starter, one row is shown, and the next panel sits 45 below the starter
               ' panel's top. With Starter5 and a height of 1200, a second row appears and the gap
               ' grows to 85.
               Assert.Equal(f.PictureBox_starter.Top + 45, f.PictureBox_Hardware.Top)
               Aufruf(f, "pb_starter1_Click")
               ' Scr_height is set after the start, so TS_anzeigen lays out the panels again with
               ' it.
               f = Starten(starter & "Starter5_link=" & skript & vbLf)
               Variablen.Scr_height = 1200
               Aufruf(f, "TS_anzeigen")
               Assert.True(f.PictureBox_starter2.Visible)
               Assert.True(f.pb_starter5.Visible)
               Assert.Equal(f.PictureBox_starter.Top + 85, f.PictureBox_Hardware.Top)
               Schliessen()
           End Sub)
        ' The launched script runs on its own. Polling waits up to 100 × 50 ms = 5 s for its
        ' output file.
        For i As Integer = 1 To 100
            If File.Exists(ausgabe) Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Assert.Equal("-a b", File.ReadAllText(ausgabe).Trim)
    End Sub

    <Fact>
    Public Sub Tray_Menue_setzt_die_Leiste_zurueck_und_Beenden_speichert_die_Position()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' The drag moves the form by the pointer's offset from the MouseDown point (10, 5).
               ' Moving to (50, 25) adds (40, 20), so the form goes from (100, 100) to (140, 120).
               Aufruf(f, "Form_TS_Viewer_MouseDown", Nothing, Links())
               Aufruf(f, "Form_TS_Viewer_MouseMove", Nothing, New MouseEventArgs(MouseButtons.Left, 0, 50, 25, 0))
               Assert.Equal(New Point(140, 120), f.Location)
               ' The reset puts the sidebar back at (100, 100).
               Aufruf(f, "AnzeigeResetToolStripMenuItem_Click")
               Assert.Equal(New Point(100, 100), f.DesktopLocation)
               ' The reference point is still (10, 5), so moving to (310, 5) adds (300, 0) and
               ' gives (400, 100). Exiting saves this as TS-Posx and TS-Posy.
               Aufruf(f, "Form_TS_Viewer_MouseMove", Nothing, New MouseEventArgs(MouseButtons.Left, 0, 310, 5, 0))
               Aufruf(f, "BeendenToolStripMenuItem_Click")
               Assert.False(f.Visible)
               Schliessen()
           End Sub)
        Assert.Equal("400", IniWert("Grundeinstellung", "TS-Posx"))
        Assert.Equal("100", IniWert("Grundeinstellung", "TS-Posy"))
    End Sub

End Class
