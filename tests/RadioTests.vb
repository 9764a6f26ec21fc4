Imports TSViewer
Imports TSViewer.Tests.Hilfe

''' <summary>
''' Tests of the radio, equalizer, sound test and alarm. Playback prints lines such as "BASS play",
''' which Gedruckt captures. The Variablen fields outlive each form, so the tests switch playback
''' off again before closing.
''' </summary>
Public Class RadioTests

    <Fact>
    Public Sub Play_spielt_den_Sender_Stop_und_Stumm_wirken()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' On a fresh start, the first click plays station 1, the first entry of the 1-based
               ' list. The printed line contains that station's link.
               Dim ausgabe As String = Gedruckt(Sub() Aufruf(f, "pb_Radio_on_Click"))
               Assert.Equal(1, Variablen.radio_status)
               Assert.Contains("BASS play", ausgabe)
               Assert.Contains(Variablen.radio_senderliste_link(1), ausgabe)
               ' The speaker button toggles mute. The first click sets the volume and the slider
               ' to 0, and the second sets the volume to 50.
               Aufruf(f, "pb_Radio_Speaker_off_Click")
               Assert.Equal(0, Variablen.radio_volume)
               Assert.Equal(0, f.GTrackBar_VOL.Value)
               Aufruf(f, "pb_Radio_Speaker_off_Click")
               Assert.Equal(50, Variablen.radio_volume)
               ' While playing, the same button stops: the status drops to 0.
               ausgabe = Gedruckt(Sub() Aufruf(f, "pb_Radio_on_Click"))
               Assert.Equal(0, Variablen.radio_status)
               Assert.Contains("BASS stop", ausgabe)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Sender_aus_der_Liste_spielt()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' The click opens the station list with 5 entries. Selecting one closes the list at
               ' once.
               Aufruf(f, "lb_Radiosender_Click")
               Dim liste As Form_Sender = Global.TSViewer.My.MyProject.Forms.Form_Sender
               Assert.True(liste.Visible)
               Assert.Equal(5, liste.lb_sender.Items.Count)
               liste.lb_sender.SelectedIndex = 2
               Assert.False(liste.Visible)
               ' The choice takes effect on the next Timer2_Tick. Index 2 becomes station number
               ' 3, which starts playing and whose name replaces the label.
               Aufruf(f, "Timer2_Tick")
               Assert.Equal(3, Variablen.radio_sender_akt)
               Assert.Equal(1, Variablen.radio_status)
               Assert.Equal("88.6", f.lb_Radiosender.Text)
               ' The status is also reset by hand, so the next test does not begin with the radio
               ' marked as playing.
               Aufruf(f, "stop_radio")
               Variablen.radio_status = 0
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Regler_aendern_Lautstaerke_und_Equalizer_und_merken_sie_zum_Speichern()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' Setting Value runs the slider's change handler. Starten cleared
               ' einstellungen_speichern, so the 1 here comes from this change.
               f.GTrackBar_VOL.Value = 30
               Assert.Equal(30, Variablen.radio_volume)
               Assert.Equal(1, Variablen.einstellungen_speichern)
               Aufruf(f, "pb_EQ_on_Click")
               Assert.True(f.GTrackBar_3.Visible)
               Assert.Equal(New Size(12, 58), f.GTrackBar_3.Size)
               f.GTrackBar_3.Value = 7
               ' The balance accepts negative values. -40 appears in the play output as "pan
               ' -40)".
               f.GTrackBar_BAL.Value = -40
               Assert.Equal(7, Variablen.equalizer_3)
               Assert.Equal(-40, Variablen.equalizer_bal)
               Assert.Contains("pan -40)", Gedruckt(Sub() Aufruf(f, "pb_Radio_on_Click")))
               ' fxEQ is the form's private array of equalizer handles. After switching the
               ' equalizer on, none of them may be 0.
               Aufruf(f, "pb_Equalizer_on_Click")
               Assert.Equal(1, Variablen.equalizer_status)
               Assert.DoesNotContain(0, CType(Wert(f, "fxEQ"), Integer()))
               ' The third band's handle (index 2) must accept the values 500 and 7.
               Assert.True(CBool(Aufruf(f, "BASS_SetParametersEQ", CType(Wert(f, "fxEQ"), Integer())(2), 500, 7)))
               ' These calls undo the earlier steps in reverse order: radio off, equalizer off,
               ' sliders hidden.
               Aufruf(f, "pb_Radio_on_Click")
               Aufruf(f, "pb_Equalizer_on_Click")
               Aufruf(f, "pb_EQ_on_Click")
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Soundtest_im_Optionen_Dialog_spielt_und_endet_nach_der_Dateilaenge()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Aufruf(f, "PictureBox_einstellungen_Click")
               Dim optionen As Form_Optionen = Global.TSViewer.My.MyProject.Forms.Form_Optionen
               ' The dialog's sound buttons only queue a sound. Timer2_Tick starts it, and
               ' Timer4_stop_mp3 is armed for the sound's length: 4000 ms for the gong and 3000 ms
               ' for the other sound.
               Aufruf(optionen, "bt_gong_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.True(Variablen.is_mp3)
               Assert.True(f.Timer4_stop_mp3.Enabled)
               Assert.Equal(4000, f.Timer4_stop_mp3.Interval)
               ' The stop timer's tick ends the sound and disables itself.
               Aufruf(f, "Timer4_stop_mp3_Tick")
               Assert.False(Variablen.is_mp3)
               Assert.False(f.Timer4_stop_mp3.Enabled)
               Aufruf(optionen, "bt_post_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.Equal(3000, f.Timer4_stop_mp3.Interval)
               ' A second press of bt_post while its sound plays stops it on the next tick.
               Aufruf(optionen, "bt_post_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.False(Variablen.is_mp3)
               optionen.Close()
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Wecker_klingelt_zu_seiner_Minute_und_ein_Klick_beendet_ihn()
        ' The wait lasts until the first three seconds of a minute, so that the hour and minute
        ' set below still match the clock when Timer2_Tick checks them. This can take nearly a
        ' minute.
        Do Until Now.Second < 3
            Threading.Thread.Sleep(200)
        Loop
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Variablen.alarm = True
               Variablen.alarm_stunden = Now.Hour
               Variablen.alarm_minuten = Now.Minute
               ' The tick finds the alarm due. It rings with a 10000 ms stop timer.
               Aufruf(f, "Timer2_Tick")
               Assert.True(CBool(Wert(f, "is_alarm")))
               Assert.True(Variablen.is_mp3)
               Assert.Equal(10000, f.Timer4_stop_mp3.Interval)
               ' A left click on the clock ends the ringing alarm. It switches the alarm off,
               ' stops the sound and hides the alarm icon.
               Aufruf(f, "PictureBox_uhr_Click", Nothing, Links())
               Assert.False(Variablen.alarm)
               Assert.False(Variablen.is_mp3)
               Assert.False(f.pb_alarm.Visible)
               Schliessen()
           End Sub)
    End Sub

End Class
