' Runs the viewer form's periodic refresh and handles its small interactive controls. The Timer2
' tick is the hub. On each tick it can redraw the TS display, update the clock, sample network
' throughput, CPU, memory and disk usage, apply a pending radio station change, and play gong,
' alarm or test sounds, arming Timer4_stop_mp3 with the clip length. Systeminfo fills ListBox2
' with per-core loads before diagramm_core reads them back to paint the core chart, so that order
' must hold. Shared flags such as Netz_Traffic, Radio_change, radio_status and radio_status_mute
' carry state between the tick, the click handlers and set_radio_Status, which redraws the radio
' controls from those flags.
Partial Public Class Form_TS_Viewer
    Inherits Form

#Region "Timer 2"
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2_refresch_daten.Tick

        ' The time is read once so the clock label and the gong and alarm checks all see the same
        ' instant.
        Dim datum_akt As DateTime = Now

        'ts  anzeigen
        If neu_anzeigen = 1 Then
            ' first_start is set before TS_anzeigen runs, and the redraw repeats on every tick for
            ' as long as neu_anzeigen stays 1.
            first_start = True
            TS_anzeigen()
        End If

        If zeit_anzeigen = True Then
            ' A uhr_font of 0 shows hours and minutes only; any other value adds seconds.
            If uhr_font = 0 Then
                Label_Zeit.Text = Format(datum_akt, "HH:mm")
            Else
                Label_Zeit.Text = Format(datum_akt, "HH:mm:ss")
            End If
        End If


        ' Traffic is sampled only while an adapter name is set and Netz_Traffic is -1.
        ' NET_anzeigen sets it to 0 on failure, which stops further sampling from here until
        ' something sets it back to -1.
        If Len(Netzweradapter) > 0 And Netz_Traffic = -1 Then
            NET_anzeigen()
        End If

        If system_anzeigen = True Then
            Systeminfo()
        End If

        If hardware_anzeigen = True Then
            Hardware_laden()
        End If

        ' Radio ändern
        If Radio_change = 1 Then
            ' change_radio clears Radio_change itself, so a request set to 1 is acted on once.
            change_radio(radio_sender_akt)
        End If


        'Gong / Alarm
        If gong = True Then
            If is_mp3 = False Then
                ' The match accepts seconds 0 to 4 of midnight so a late tick still triggers,
                ' while the is_mp3 check above keeps a sound that is already playing from being
                ' restarted within that window.
                If datum_akt.Hour = 0 And datum_akt.Minute = 0 And datum_akt.Second >= 0 And datum_akt.Second < 5 Then
                    ' The return value is used as the clip length in seconds. Anything up to 10 is
                    ' raised to 10, so Timer4's interval is at least 10 s.
                    mp3_dauer_in_sek = mp3_abspielen("gong.mp3")
                    If mp3_dauer_in_sek <= 10 Then
                        mp3_dauer_in_sek = 10
                    End If
                    ' Disabling before setting Interval and then re-enabling restarts the
                    ' countdown from now instead of continuing an earlier one.
                    Timer4_stop_mp3.Enabled = False
                    Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
                    Timer4_stop_mp3.Enabled = True
                End If
            End If
        End If

        If alarm = True Then
            If is_mp3 = False Then
                ' This uses the same five-second window as the gong, at
                ' alarm_stunden:alarm_minuten, and is_alarm is set before the clip starts.
                If datum_akt.Hour = alarm_stunden And datum_akt.Minute = alarm_minuten And datum_akt.Second >= 0 And datum_akt.Second < 5 Then
                    is_alarm = True
                    mp3_dauer_in_sek = mp3_abspielen("alarm.mp3")
                    If mp3_dauer_in_sek <= 10 Then
                        mp3_dauer_in_sek = 10
                    End If
                    Timer4_stop_mp3.Enabled = False
                    Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
                    Timer4_stop_mp3.Enabled = True
                End If
            End If
        End If

        'Sound Test
        If test_mp3 = 1 And is_mp3 = False Then
            ' Test playback keeps a length of 4 or 5 s and uses 3 s otherwise, so a 12 s clip
            ' gives a 3 s timer and a 4 s clip a 4 s timer.
            mp3_dauer_in_sek = mp3_abspielen("gong.mp3")
            If mp3_dauer_in_sek <= 3 Or mp3_dauer_in_sek > 5 Then
                mp3_dauer_in_sek = 3
            End If
            Timer4_stop_mp3.Enabled = False
            Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
            Timer4_stop_mp3.Enabled = True
        End If
        ' A test_mp3 of 2 plays the alarm clip with the same 3 to 5 s clamp.
        If test_mp3 = 2 And is_mp3 = False Then
            mp3_dauer_in_sek = mp3_abspielen("alarm.mp3")
            If mp3_dauer_in_sek <= 3 Or mp3_dauer_in_sek > 5 Then
                mp3_dauer_in_sek = 3
            End If
            Timer4_stop_mp3.Enabled = False
            Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
            Timer4_stop_mp3.Enabled = True
        End If
        ' Values 3 and 4 play the ts_change and post clips, clamped the same way.
        If test_mp3 = 3 And is_mp3 = False Then
            mp3_dauer_in_sek = mp3_abspielen("ts_change.mp3")
            If mp3_dauer_in_sek <= 3 Or mp3_dauer_in_sek > 5 Then
                mp3_dauer_in_sek = 3
            End If
            Timer4_stop_mp3.Enabled = False
            Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
            Timer4_stop_mp3.Enabled = True
        End If
        If test_mp3 = 4 And is_mp3 = False Then
            mp3_dauer_in_sek = mp3_abspielen("post.mp3")
            If mp3_dauer_in_sek <= 3 Or mp3_dauer_in_sek > 5 Then
                mp3_dauer_in_sek = 3
            End If
            Timer4_stop_mp3.Enabled = False
            Timer4_stop_mp3.Interval = mp3_dauer_in_sek * 1000
            Timer4_stop_mp3.Enabled = True
        End If

        'Stop
        If test_mp3 = 0 Then
            ' A test_mp3 of 0 requests a stop, and mp3_stop is called on each tick while the value
            ' stays 0.
            mp3_stop()
        End If

    End Sub
#End Region

#Region "Set Hidden Status"

    Private Sub set_hidden_status()
        ' A status_hidden of 1 shows a green ON; every other value shows a red OFF.
        If status_hidden = 1 Then
            lb_System_Hidden_schalter.Text = "ON"
            lb_System_Hidden_schalter.ForeColor = Color.Green
        Else
            lb_System_Hidden_schalter.Text = "OFF"
            lb_System_Hidden_schalter.ForeColor = Color.Red
        End If
    End Sub

#End Region

#Region "Set Radio Status"

    Private Sub set_radio_Status()

        Dim y As Integer
        Dim x As Integer
        y = lb_Radiosender.Location.Y
        ' x is computed from the old width, and the next assignment adds it back with the new
        ' width. X therefore becomes old X + old width − new width, and breite cancels out. With X
        ' 100, width 80 and a new width of 60, X becomes 120 and the right edge stays at 180.
        x = lb_Radiosender.Location.X + lb_Radiosender.Width + 5 - breite
        lb_Radiosender.Text = radio_senderliste_bezeichnung(radio_sender_akt)

        lb_Radiosender.Location = New Point(x + breite - lb_Radiosender.Width - 5, y)

        ' While muted, radio_volume is 0, so the trackbar shows 0 then.
        GTrackBar_VOL.Value = radio_volume

        ' radio_status 0 shows the play image and anything else the stop image. The hover handlers
        ' below swap in the "2" variants of these same images.
        If radio_status = 0 Then
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_play)
        Else
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_stop)
        End If

        If radio_status_mute = 0 Then ' on
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_on)
        Else
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_off3)
        End If
    End Sub

#End Region

#Region "Hardware laden"

    Private Sub Systeminfo()

        Dim system_cpu As Double
        Dim system_mem_gesamt_byte As Double
        Dim system_mem_gesamt As Double
        Dim system_mem_aktuell As Double
        Dim system_mem_frei As Double
        Dim diagramm_quadrat As Bitmap
        Dim zw_mem_total_byte As Long
        Dim zw_mem_available_byte As Long

        'MEM
        system_mem_gesamt_byte = My.Computer.Info.TotalPhysicalMemory
        ' Dividing the total bytes by 1024 three times gives GiB for the label, so 17,179,869,184
        ' bytes shows as 16.0.
        system_mem_gesamt = system_mem_gesamt_byte / 1024 / 1024 / 1024

        system_mem_frei = My.Computer.Info.AvailablePhysicalMemory
        ' Used memory is total minus available, still in bytes. The MEM label turns it into a
        ' percentage, so 16 GiB total with 4 GiB free gives 75 %.
        system_mem_aktuell = system_mem_gesamt_byte - system_mem_frei

        'CPU Gesamt
        system_cpu = PCCPU1_Total.NextValue()
        ' NextValue reports the load since its previous call, so the readings depend on this
        ' running once per tick.
        lb_System_CPU.Text = "CPU[" & cpu_anzahl.ToString & "]: " & Math.Round(system_cpu, 0).ToString & "%"
        ' The front bar is scaled to the load as a share of the back bar, so a 200 px back bar at
        ' 37.5 % gives 75 px.
        pb_System_CPU_front.Width = Math.Round(pb_System_CPU_back.Width / 100 * system_cpu, 0)

        'CPU Einzeln
        ListBox2.Items.Clear()
        ' Core counts of 1, 2, 4, 8 and 16 read that many counters, and any other count reads all
        ' 16. diagramm_core then uses only the first min(cpu_anzahl, 16) entries.
        If cpu_anzahl = 1 Then
            ListBox2.Items.Add(PCCPU1.NextValue())
        ElseIf cpu_anzahl = 2 Then
            ListBox2.Items.Add(PCCPU1.NextValue())
            ListBox2.Items.Add(PCCPU2.NextValue())
        ElseIf cpu_anzahl = 4 Then
            ListBox2.Items.Add(PCCPU1.NextValue())
            ListBox2.Items.Add(PCCPU2.NextValue())
            ListBox2.Items.Add(PCCPU3.NextValue())
            ListBox2.Items.Add(PCCPU4.NextValue())
        ElseIf cpu_anzahl = 8 Then
            ListBox2.Items.Add(PCCPU1.NextValue())
            ListBox2.Items.Add(PCCPU2.NextValue())
            ListBox2.Items.Add(PCCPU3.NextValue())
            ListBox2.Items.Add(PCCPU4.NextValue())
            ListBox2.Items.Add(PCCPU5.NextValue())
            ListBox2.Items.Add(PCCPU6.NextValue())
            ListBox2.Items.Add(PCCPU7.NextValue())
            ListBox2.Items.Add(PCCPU8.NextValue())
        ElseIf cpu_anzahl = 16 Then
            ListBox2.Items.Add(PCCPU1.NextValue())
            ListBox2.Items.Add(PCCPU2.NextValue())
            ListBox2.Items.Add(PCCPU3.NextValue())
            ListBox2.Items.Add(PCCPU4.NextValue())
            ListBox2.Items.Add(PCCPU5.NextValue())
            ListBox2.Items.Add(PCCPU6.NextValue())
            ListBox2.Items.Add(PCCPU7.NextValue())
            ListBox2.Items.Add(PCCPU8.NextValue())
            ListBox2.Items.Add(PCCPU9.NextValue())
            ListBox2.Items.Add(PCCPU10.NextValue())
            ListBox2.Items.Add(PCCPU11.NextValue())
            ListBox2.Items.Add(PCCPU12.NextValue())
            ListBox2.Items.Add(PCCPU13.NextValue())
            ListBox2.Items.Add(PCCPU14.NextValue())
            ListBox2.Items.Add(PCCPU15.NextValue())
            ListBox2.Items.Add(PCCPU16.NextValue())
        Else
            ListBox2.Items.Add(PCCPU1.NextValue())
            ListBox2.Items.Add(PCCPU2.NextValue())
            ListBox2.Items.Add(PCCPU3.NextValue())
            ListBox2.Items.Add(PCCPU4.NextValue())
            ListBox2.Items.Add(PCCPU5.NextValue())
            ListBox2.Items.Add(PCCPU6.NextValue())
            ListBox2.Items.Add(PCCPU7.NextValue())
            ListBox2.Items.Add(PCCPU8.NextValue())
            ListBox2.Items.Add(PCCPU9.NextValue())
            ListBox2.Items.Add(PCCPU10.NextValue())
            ListBox2.Items.Add(PCCPU11.NextValue())
            ListBox2.Items.Add(PCCPU12.NextValue())
            ListBox2.Items.Add(PCCPU13.NextValue())
            ListBox2.Items.Add(PCCPU14.NextValue())
            ListBox2.Items.Add(PCCPU15.NextValue())
            ListBox2.Items.Add(PCCPU16.NextValue())
        End If

        'Diagramm
        diagramm_quadrat = New Bitmap(pb_CPU5_back.Width, pb_CPU5_back.Height)
        ' The previous chart is disposed only after the new bitmap is assigned, so the control is
        ' not left holding a disposed image. diagramm_quadrat only supplies the size and is
        ' disposed right away.
        Dim altes_diagramm As Image = pb_CPU5_back.BackgroundImage
        ' diagramm_core reads the per-core values just put into ListBox2, so this must follow the
        ' ListBox2 fill above.
        pb_CPU5_back.BackgroundImage = diagramm_core(diagramm_quadrat)
        altes_diagramm.Dispose() : diagramm_quadrat.Dispose()

        'MEM
        lb_System_MEM_Gesamt.Text = "MEM Gesamt:    " & system_mem_gesamt.ToString("#0.0") & " GB"
        lb_System_MEM_aktuell.Text = "MEM: " & Math.Round(system_mem_aktuell * 100 / system_mem_gesamt_byte, 0).ToString & " %"
        ' This applies the same ratio as the label, unrounded, to the back bar's width.
        pb_System_MEM_front.Width = Math.Round(pb_System_MEM_back.Width / 100 * (system_mem_aktuell * 100 / system_mem_gesamt_byte), 0)

        'Disk
        refresh_disk_akt = refresh_disk_akt + 1
        ' Drives are read only when the counter reaches 1, and it resets to 0 once it reaches
        ' refresh_disk. With refresh_disk 10 the drives are read on ticks 1, 11, 21 and so on, and
        ' a refresh_disk of 1 or less gives every second tick.
        If refresh_disk_akt = 1 Then

            ' There are six drive slots. Each label is reset first, so an empty slot keeps the
            ' "nicht vergeben" text and its bar is left unchanged.
            For i = 0 To 5
                myLabelArray_Laufwerke(i).Text = "LW-nicht vergeben"
                laufwerk(i) = -1   'nicht vergeben
                ' laufwerk(i) ends as 0 for an empty letter and -1 otherwise, and only -1 slots
                ' are queried.
                If Len(Laufwerk_text(i)) = 0 Then
                    laufwerk(i) = 0 'leere Box
                End If

                If laufwerk(i) <> 0 Then
                    Try
                        ' Sizes are divided by 10^9 (decimal gigabytes) and stored as whole
                        ' numbers, so the used share comes from rounded values. A drive with 500
                        ' GB total and 125 GB free gives a 75 % bar.
                        zw_mem_total_byte = My.Computer.FileSystem.GetDriveInfo(Laufwerk_text(i) + ":\").TotalSize / 1000000000
                        zw_mem_available_byte = My.Computer.FileSystem.GetDriveInfo(Laufwerk_text(i) + ":\").AvailableFreeSpace / 1000000000
                        myLabelArray_Laufwerke(i).Text = Laufwerk_text(i) & ":  " & Math.Round(zw_mem_available_byte, 0).ToString("#,#") & " GB frei"
                        myPictureBoxArray_L_front(i).Width = Math.Round(myPictureBoxArray_L_back(i).Width / 100 * ((zw_mem_total_byte - zw_mem_available_byte) * 100 / zw_mem_total_byte), 0)

                    Catch ex As Exception
                        ' Any failure reading the drive, such as a letter with no ready drive,
                        ' shows the letter followed by Fehler and leaves the bar as it was.
                        myLabelArray_Laufwerke(i).Text = Laufwerk_text(i) & ": Fehler"
                    End Try
                End If
            Next
        Else
            If refresh_disk_akt >= refresh_disk Then
                refresh_disk_akt = 0
            End If
        End If

    End Sub

#End Region

#Region "NET anzeigen"

    Private Sub NET_anzeigen()

        Dim counterTotal As ULong
        Dim counterReceive As ULong
        Dim i As Integer = 0
        Dim mittelwert As Integer

        ' Netz_Traffic is reset to -1 on entry and set to 0 only in the Catch, so one failed read
        ' stops the tick from calling again.
        Netz_Traffic = -1

        ' Two samples are averaged. traffic_up_wert and traffic_down_wert hold them, and
        ' traffic_sekunden counts how many are filled.
        mittelwert = 2
        Try

            counterTotal = PC_NET_up.NextValue
            counterReceive = PC_NET_down.NextValue

            If mittelwert > 0 Then
                ' Until two samples exist, the new one is appended; after that the window shifts
                ' left and the new sample goes last. Samples 1000 and 3000 average 2000, and a
                ' following 5000 leaves 3000 and 5000, averaging 4000.
                If traffic_sekunden < mittelwert Then
                    traffic_up_wert(traffic_sekunden) = counterTotal
                    traffic_down_wert(traffic_sekunden) = counterReceive
                    traffic_sekunden = traffic_sekunden + 1
                Else
                    For i = 1 To traffic_sekunden - 1
                        traffic_up_wert(i - 1) = traffic_up_wert(i)
                        traffic_down_wert(i - 1) = traffic_down_wert(i)
                    Next
                    traffic_sekunden = mittelwert
                    traffic_up_wert(traffic_sekunden - 1) = counterTotal
                    traffic_down_wert(traffic_sekunden - 1) = counterReceive
                End If
                ' The counters are reused as sums. traffic_sekunden is at least 1 after the branch
                ' above, so the division cannot be by zero.
                counterTotal = 0
                counterReceive = 0
                For i = 0 To traffic_sekunden - 1
                    counterTotal = counterTotal + traffic_up_wert(i)
                    counterReceive = counterReceive + traffic_down_wert(i)
                Next
                ' The averages are stored back as ULong, so any fraction is rounded away.
                counterTotal = counterTotal / traffic_sekunden
                counterReceive = counterReceive / traffic_sekunden
            End If
            lb_NET_up.Text = FormatBytes(counterTotal, "/s")
            lb_NET_down.Text = FormatBytes(counterReceive, "/s")
            ' Download bytes per second are converted to Mbit/s with a binary megabyte, so
            ' 2,621,440 B/s is 2.5 MiB/s or 20 Mbit/s. That figure is compared with
            ' traffic_max_download_anzeige to pick red or yellow.
            If (counterReceive / 1024 ^ 2) * 8 > traffic_max_download_anzeige Then
                lb_NET_down.ForeColor = Color.Red
            Else
                lb_NET_down.ForeColor = Color.Yellow
            End If

            ' Right-aligns both labels 10 px inside the traffic panel's column, whatever their text width.
            lb_NET_up.Location = New Point(PictureBox_Traffic.Left + breite - lb_NET_up.Width - 10, lb_NET_up.Location.Y)
            lb_NET_down.Location = New Point(PictureBox_Traffic.Left + breite - lb_NET_down.Width - 10, lb_NET_down.Location.Y)

            ' The tooltips show the averaged value as bytes, Mbit/s and MB/s, using the same 1024²
            ' base as the colour threshold.
            ToolTip1.SetToolTip(lb_NET_up, "Up: " & Format(counterTotal, "#,###,##0") & " B/s - " & Format((counterTotal / 1024 ^ 2) * 8, "#,###,##0") & " Mbit/s - " & Format((counterTotal / 1024 ^ 2), "##0.00") & " MB/s")
            ToolTip1.SetToolTip(lb_NET_down, "Down: " & Format(counterReceive, "#,###,##0") & " B/s - " & Format((counterReceive / 1024 ^ 2) * 8, "#,###,##0") & " Mbit/s - " & Format((counterReceive / 1024 ^ 2), "##0.00") & " MB/s")

        Catch ex As Exception
            ' A failing counter read ends sampling through Netz_Traffic 0 and shows a message
            ' asking for the correct network interface to be chosen in the settings.
            Netz_Traffic = 0
            MsgBox("Fehler: korrektes Netzwerkinterface in den Einstellungen auswählen.")
        End Try

    End Sub

    ''' <summary>
    ''' The unit is picked by binary thresholds: from 1 TiB it shows TB, from 1 GiB GB, from 1 MiB
    ''' the value times 8 as Mbits, from 1 KiB KB, and bytes below that. zusatz is appended, and
    ''' results are rounded to whole numbers through the ULong i, so 2,097,152 with "/s" gives 16
    ''' Mbits/s. Any exception returns an empty string.
    ''' </summary>
    Private Function FormatBytes(ByVal bytesCaller As ULong, zusatz As String) As String

        Try
            Dim i As ULong
            If bytesCaller >= 1099511627776UL Then
                i = bytesCaller / 1099511627776.0
                Return Format(i, "#,###,##0") & " TB" & zusatz
            ElseIf bytesCaller >= 1073741824UL And bytesCaller <= 1099511627775UL Then
                i = bytesCaller / 1073741824.0
                Return Format(i, "#,###,##0") & " GB" & zusatz
            ElseIf bytesCaller >= 1048576UL And bytesCaller <= 1073741823UL Then
                i = bytesCaller / 1048576.0 * 8
                Return Format(i, "#,###,##0") & " Mbits" & zusatz
            ElseIf bytesCaller >= 1024UL And bytesCaller <= 1048575UL Then
                i = bytesCaller / 1024.0
                Return Format(i, "#,###,##0") & " KB" & zusatz
            ElseIf bytesCaller >= 0UL And bytesCaller <= 1023UL Then
                i = bytesCaller
                Return Format(i, "#,###,##0") & " B" & zusatz
            Else
                Return ""
            End If
        Catch
            Return ""
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Paints one gold column per core, at most 16, from the loads in ListBox2 onto a new bitmap;
    ''' image supplies only the dimensions. Each column is width / count pixels wide with its last
    ''' pixel left blank as a gap, so 160 px and 16 cores give 10 px columns with 9 painted.
    ''' </summary>
    Private Function diagramm_core(image As Image)
        Dim bmp As Bitmap
        Dim i As Integer = 0
        Dim x As Integer
        Dim x2 As Integer
        Dim f_bmpwidth As Integer
        Dim y As Integer
        Dim z As Integer
        Dim y2 As Integer
        Dim value As Integer
        Dim wert As Integer = 100
        Dim wert_array_wert As Integer

        wert_array_wert = cpu_anzahl
        If wert_array_wert > 16 Then
            wert_array_wert = 16
        End If

        bmp = New Bitmap(image.Width, image.Height)

        For x = 0 To wert_array_wert - 1
            ' A column that fails, such as one whose ListBox2 entry is missing, is skipped by the
            ' empty Catch.
            Try
                f_bmpwidth = bmp.Width / wert_array_wert
                ' The 0 to 100 load is scaled to the bitmap height, so a 41 px bitmap at 50 %
                ' gives a value of 20 and paints 21 rows from the bottom up.
                value = (bmp.Height - 1) / wert * ListBox2.Items(x)

                x2 = i + f_bmpwidth
                If x2 > bmp.Width Then x2 = bmp.Width

                For y = i To x2 - 2
                    For z = 0 To value
                        y2 = bmp.Height - 1 - z
                        bmp.SetPixel(y, y2, Color.Gold)
                    Next
                Next
                i = i + f_bmpwidth

            Catch ex As Exception
            End Try
        Next

        ' Eight dark rows at y 0, 4, … 28 are drawn over the columns as a grid, so the bitmap must
        ' be at least 29 px tall.
        y = 0
        For z = 0 To 7
            For x = 0 To bmp.Width - 1
                bmp.SetPixel(x, y, Color.FromArgb(26, 26, 26))
            Next
            y = y + 4
        Next

        Return bmp

    End Function

#Region "Mouse Hover"

    ''' <summary>
    ''' On hover the EQ icon switches to its "2" image, chosen by equalizer_status, and MouseLeave
    ''' restores the plain image.
    ''' </summary>
    Private Sub pb_EQ_on_MouseHover(sender As Object, e As EventArgs) Handles pb_EQ_on.MouseHover
        If equalizer_anzeigen = True Then
            If equalizer_status = 0 Then
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ2)
            Else
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ_aktiv2)
            End If
        Else
            If equalizer_status = 0 Then
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ2)
            Else
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ_aktiv2)
            End If
        End If
    End Sub

    Private Sub pb_EQ_on_MouseLeave(sender As Object, e As EventArgs) Handles pb_EQ_on.MouseLeave
        If equalizer_anzeigen = True Then
            If equalizer_status = 0 Then
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ)
            Else
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ_aktiv)
            End If
        Else
            If equalizer_status = 0 Then
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ)
            Else
                pb_EQ_on.Image = New Bitmap(My.Resources.EQ_aktiv)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The equalizer switch follows the same hover pattern: on_off3 or on_on3 on hover and on_off
    ''' or on_on on leave, chosen by equalizer_status.
    ''' </summary>
    Private Sub pb_equalizer_on_MouseHover(sender As Object, e As EventArgs) Handles pb_Equalizer_on.MouseHover
        If equalizer_status = 0 Then
            pb_Equalizer_on.Image = New Bitmap(My.Resources.on_off3)
        Else
            pb_Equalizer_on.Image = New Bitmap(My.Resources.on_on3)
        End If
    End Sub

    Private Sub pb_equalizer_on_MouseLeave(sender As Object, e As EventArgs) Handles pb_Equalizer_on.MouseLeave
        If equalizer_status = 0 Then
            pb_Equalizer_on.Image = New Bitmap(My.Resources.on_off)
        Else
            pb_Equalizer_on.Image = New Bitmap(My.Resources.on_on)
        End If
    End Sub

    ''' <summary>
    ''' The hover images follow radio_status the same way set_radio_Status does, so leaving the
    ''' button shows the state drawn after a click.
    ''' </summary>
    Private Sub pb_Radio_on_MouseHover(sender As Object, e As EventArgs) Handles pb_Radio_on.MouseHover
        If radio_status = 0 Then ' off
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_play2)
        Else
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_stop2)
        End If
    End Sub

    Private Sub pb_Radio_on_MouseLeave(sender As Object, e As EventArgs) Handles pb_Radio_on.MouseLeave
        If radio_status = 0 Then ' off
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_play)
        Else
            pb_Radio_on.Image = New Bitmap(My.Resources.wmp_stop)
        End If
    End Sub

    ''' <summary>
    ''' Mute hover uses mute_on2 or mute_off4, and leaving restores mute_on or mute_off3, the same
    ''' pair set_radio_Status draws.
    ''' </summary>
    Private Sub pb_Radio_Speaker_off_MouseHover(sender As Object, e As EventArgs) Handles pb_Radio_Speaker_off.MouseHover
        If radio_status_mute = 0 Then
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_on2)
        Else
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_off4)
        End If
    End Sub

    Private Sub pb_Radio_Speaker_off_MouseLeave(sender As Object, e As EventArgs) Handles pb_Radio_Speaker_off.MouseLeave
        If radio_status_mute = 0 Then
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_on)
        Else
            pb_Radio_Speaker_off.Image = New Bitmap(My.Resources.wmp_mute_off3)
        End If
    End Sub

    ''' <summary>
    ''' The station label inverts to black on white while hovered and returns to white on the dark
    ''' #1A1A1A background.
    ''' </summary>
    Private Sub lb_Radiosender_MouseHover(sender As Object, e As EventArgs) Handles lb_Radiosender.MouseHover
        lb_Radiosender.BackColor = Color.White
        lb_Radiosender.ForeColor = Color.Black
    End Sub

    Private Sub lb_Radiosender_MouseLeave(sender As Object, e As EventArgs) Handles lb_Radiosender.MouseLeave
        lb_Radiosender.BackColor = ColorTranslator.FromHtml("#1A1A1A")
        lb_Radiosender.ForeColor = Color.White
    End Sub

    Private Sub PictureBox_einstellungen_MouseHover(sender As Object, e As EventArgs) Handles PictureBox_einstellungen.MouseHover
        PictureBox_einstellungen.Image = New Bitmap(My.Resources.icon_einstellungen2)
    End Sub

    Private Sub PictureBox_einstellungen_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox_einstellungen.MouseLeave
        PictureBox_einstellungen.Image = New Bitmap(My.Resources.icon_einstellungen)
    End Sub

    Private Sub PictureBox_close_MouseHover(sender As Object, e As EventArgs) Handles PictureBox_close.MouseHover
        PictureBox_close.Image = New Bitmap(My.Resources.icon_beenden2)
    End Sub

    Private Sub PictureBox_close_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox_close.MouseLeave
        PictureBox_close.Image = New Bitmap(My.Resources.icon_beenden)
    End Sub

    ''' <summary>
    ''' The hidden switch gets a silver background on hover, and leaving restores RGB 26,26,26, the
    ''' same colour as #1A1A1A.
    ''' </summary>
    Private Sub lb_System_Hidden_schalter_MouseHover(sender As Object, e As EventArgs) Handles lb_System_Hidden_schalter.MouseHover
        lb_System_Hidden_schalter.BackColor = Color.Silver
    End Sub

    Private Sub lb_System_Hidden_schalter_MouseLeave(sender As Object, e As EventArgs) Handles lb_System_Hidden_schalter.MouseLeave
        lb_System_Hidden_schalter.BackColor = Color.FromArgb(26, 26, 26)
    End Sub

    ''' <summary>
    ''' The start, stop and tm icons each swap to their hover image and back.
    ''' </summary>
    Private Sub pb_su_start_MouseHover(sender As Object, e As EventArgs) Handles pb_su_start.MouseHover
        pb_su_start.Image = New Bitmap(My.Resources.su_start2)
    End Sub

    Private Sub pb_su_start_MouseLeave(sender As Object, e As EventArgs) Handles pb_su_start.MouseLeave
        pb_su_start.Image = New Bitmap(My.Resources.su_start)
    End Sub

    Private Sub pb_su_stop_MouseHover(sender As Object, e As EventArgs) Handles pb_su_stop.MouseHover
        pb_su_stop.Image = New Bitmap(My.Resources.su_stop2)
    End Sub

    Private Sub pb_su_stop_MouseLeave(sender As Object, e As EventArgs) Handles pb_su_stop.MouseLeave
        pb_su_stop.Image = New Bitmap(My.Resources.su_stop)
    End Sub

    Private Sub pb_tm_MouseHover(sender As Object, e As EventArgs) Handles pb_tm.MouseHover
        pb_tm.Image = New Bitmap(My.Resources.tm_on)
    End Sub

    Private Sub pb_tm_MouseLeave(sender As Object, e As EventArgs) Handles pb_tm.MouseLeave
        pb_tm.Image = New Bitmap(My.Resources.tm_off)
    End Sub

#End Region

#Region "Radio Start / Stop"

    Private Sub pb_Radio_on_Click(sender As Object, e As EventArgs) Handles pb_Radio_on.Click
        If radio_status = 0 Then ' off
            ' radio_status becomes 1 only when start_radio returns -1; any other result leaves it
            ' at 0 so the play image stays. Stopping sets it to 0.
            If start_radio(radio_senderliste_link(radio_sender_akt)) = -1 Then
                radio_status = 1
            End If
        Else
            stop_radio()
            radio_status = 0
        End If
        ' The button and label are redrawn from the updated flags.
        set_radio_Status()
    End Sub

    Private Sub pb_Radio_Speaker_off_Click(sender As Object, e As EventArgs) Handles pb_Radio_Speaker_off.Click
        ' Muting saves the current volume in radio_volume_mute and sets the volume to 0, and
        ' unmuting restores the saved value, so 40 goes to 0 and back to 40.
        If radio_status_mute = 0 Then ' (0=on / 1=off)
            radio_volume_mute = radio_volume
            radio_volume = 0
            change_radio_volume(radio_volume)
            radio_status_mute = 1

        Else
            radio_volume = radio_volume_mute
            change_radio_volume(radio_volume)
            radio_status_mute = 0
        End If
        set_radio_Status()
    End Sub

    ''' <summary>
    ''' Clicking the station name or the radio picture opens Form_Sender.
    ''' </summary>
    Private Sub lb_Radiosender_Click(sender As Object, e As EventArgs) Handles lb_Radiosender.Click
        Form_Sender.Show()
    End Sub

    Private Sub PictureBox_Radio_Click(sender As Object, e As EventArgs) Handles PictureBox_Radio.Click
        Form_Sender.Show()
    End Sub

#End Region

#Region "change radio"

    Private Sub change_radio(sender_nr As Integer)

        ' Radio_change is cleared first so the tick does not repeat the change, and radio_status
        ' stays 0 unless start_radio returns -1 for the new link.
        radio_sender_akt = sender_nr
        Radio_change = 0
        radio_status = 0

        ' An empty link stops playback instead of starting it, leaving the status at 0.
        If Not radio_senderliste_link(radio_sender_akt).Length = 0 Then
            If start_radio(radio_senderliste_link(radio_sender_akt)) = -1 Then
                radio_status = 1
            End If
        Else
            stop_radio()
        End If

        ' set_radio_Status shows the new station name and the matching play or stop image.
        set_radio_Status()

    End Sub

#End Region


End Class
