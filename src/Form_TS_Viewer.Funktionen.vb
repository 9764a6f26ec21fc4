' Event handlers and helpers of the viewer form for the internet radio, a seven-band equalizer,
' the alarm sound, a stopwatch, program starter buttons, an update check and several shortcut
' buttons. Audio goes through the BASS library. start_radio and mp3_abspielen stop and free the
' stream in inet_channel or mp3_channel before opening a new one, and the volume, balance and
' equalizer helpers act on whichever handle those fields hold at that moment. Equalizer effects
' are attached only when a radio stream is created, so switching the equalizer on or off restarts
' a playing stream. Most handlers only change shared settings fields and set
' einstellungen_speichern to 1; a redraw is requested through neu_anzeigen or a direct TS_anzeigen
' call.
Imports Un4seen.Bass

Partial Public Class Form_TS_Viewer
  Inherits System.Windows.Forms.Form

#Region "funktion"

#Region "Radio"
  ''' <summary>
  ''' Opens _url as a BASS internet stream and plays it. Returns -1 on success and 0 on any failure,
  ''' and pb_Equalizer_on_Click tests for exactly -1. Volume, balance and equalizer are applied
  ''' before BASS_ChannelPlay so playback starts with the stored settings.
  ''' </summary>
  Private Function start_radio(ByVal _url As String) As Integer
    start_radio = 0

    Dim v As Integer

    ' The previous stream is stopped and freed first, so only one radio stream exists and
    ' inet_channel can be reused for the new handle.
    Bass.BASS_ChannelStop(inet_channel)
    Bass.BASS_StreamFree(inet_channel)

    If Mid(radio_senderliste_link(radio_sender_akt), 1, 7).ToLower = "http://" Or Mid(radio_senderliste_link(radio_sender_akt), 1, 8).ToLower = "https://" Then
      ' AUTOFREE lets BASS release the stream by itself when playback ends or it is stopped.
      inet_channel = Bass.BASS_StreamCreateURL(_url, Nothing, BASSFlag.BASS_STREAM_AUTOFREE, Nothing, Nothing)

      If inet_channel <> 0 Then 'no handle open=

        change_radio_volume(radio_volume)
        ' The balance slider works with the equalizer on or off, so it is applied to every stream.
        change_eq_bal(equalizer_bal)

        ' With the equalizer on, seven DX8 parametric EQ effects are created on the new channel,
        ' and their handles go into fxEQ(0) to fxEQ(6). These are the handles that change_eq_1 to
        ' change_eq_7 later adjust.
        If equalizer_status = 1 Then
          For v = 0 To 6 Step 1
            fxEQ(v) = Bass.BASS_ChannelSetFX(inet_channel, BASSFXType.BASS_FX_DX8_PARAMEQ, Nothing)
          Next

          ' The stored gains are applied again after the effects exist, so the new stream sounds
          ' like the last settings.
          change_eq_7(equalizer_7)
          change_eq_6(equalizer_6)
          change_eq_5(equalizer_5)
          change_eq_4(equalizer_4)
          change_eq_3(equalizer_3)
          change_eq_2(equalizer_2)
          change_eq_1(equalizer_1)
        Else
          For v = 0 To 6 Step 1
            Bass.BASS_ChannelRemoveFX(inet_channel, fxEQ(v))
          Next
        End If

        Bass.BASS_ChannelPlay(inet_channel, False)

        start_radio = -1

      Else
        ' A handle of 0 means BASS could not open the URL. inet_channel stays 0, so later volume
        ' or pan calls act on no stream.
        MsgBox("Fehler: Stream open error - " & _url)
      End If
    Else
      MsgBox("Fehler: nicht unterstützer Link - " & _url)
    End If
    Return start_radio
  End Function
  ''' <summary>
  ''' Stops the radio and frees its stream handle. The radio status flag is not changed here.
  ''' </summary>
  Private Sub stop_radio()
    Bass.BASS_ChannelStop(inet_channel)
    Bass.BASS_StreamFree(inet_channel)
  End Sub
  ''' <summary>
  ''' Maps a slider value in percent to BASS volume. For example, 75 becomes 0.75.
  ''' </summary>
  Private Sub change_radio_volume(_wert As Integer)
    Bass.BASS_ChannelSetAttribute(inet_channel, BASSAttribute.BASS_ATTRIB_VOL, _wert / 100)
  End Sub
#End Region

#Region "EQ"
  ''' <summary>
  ''' Sets the volume of the alarm or test MP3 channel. It uses the same percent-to-fraction mapping
  ''' as the radio volume.
  ''' </summary>
  Private Sub change_test_volume(_wert As Integer)
    Bass.BASS_ChannelSetAttribute(mp3_channel, BASSAttribute.BASS_ATTRIB_VOL, _wert / 100)
  End Sub
  ''' <summary>
  ''' Sets the stereo pan of the radio stream. For example, a slider value of -50 gives -0.5, panned
  ''' halfway to the left.
  ''' </summary>
  Private Sub change_eq_bal(_wert As Integer)
    Bass.BASS_ChannelSetAttribute(inet_channel, BASSAttribute.BASS_ATTRIB_PAN, _wert / 100.0F)
  End Sub
  ''' <summary>
  ''' Band 1 is centered at 126 Hz. change_eq_2 to change_eq_7 follow at about one octave apart, up
  ''' to 8000 Hz, and each writes to its own fxEQ slot.
  ''' </summary>
  Private Sub change_eq_1(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(0), 126, _wert)
  End Sub
  Private Sub change_eq_2(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(1), 250, _wert)
  End Sub
  Private Sub change_eq_3(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(2), 500, _wert)
  End Sub
  Private Sub change_eq_4(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(3), 1000, _wert)
  End Sub
  Private Sub change_eq_5(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(4), 2000, _wert)
  End Sub
  Private Sub change_eq_6(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(5), 4000, _wert)
  End Sub
  Private Sub change_eq_7(_wert As Integer)
    BASS_SetParametersEQ(fxEQ(6), 8000, _wert)
  End Sub
  ''' <summary>
  ''' Fills the shared paramEQ structure and applies it to one effect handle. Every band uses a
  ''' bandwidth of 18, only the center and gain change, and the slider value is used directly as the
  ''' gain. The Boolean is BASS's success result, and the callers in this file ignore it.
  ''' </summary>
  Public Function BASS_SetParametersEQ(ByVal fx As Integer, ByVal center As Integer, ByVal gain As Integer) As Boolean

    paramEQ.fBandwidth = 18
    paramEQ.fCenter = center
    paramEQ.fGain = gain

    Return Bass.BASS_FXSetParameters(fx, paramEQ)
  End Function
#End Region

#Region "TS"
  ''' <summary>
  ''' The three zoom menu items set ts_zoom to 0, 1 or 2. Like the font and stopwatch items below,
  ''' each handler only records the choice and sets the neu_anzeigen and einstellungen_speichern
  ''' flags; nothing is drawn or saved here.
  ''' </summary>
  Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
    ts_zoom = 0
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub
  Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
    ts_zoom = 1
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub
  Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
    ts_zoom = 2
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub

  Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
    uhr_font = 1
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub
  Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
    uhr_font = 0
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub

  ''' <summary>
  ''' Toggles whether the stopwatch is shown.
  ''' </summary>
  Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
    If stoppuhr_anzeigen = True Then
      stoppuhr_anzeigen = False
    Else
      stoppuhr_anzeigen = True
    End If
    neu_anzeigen = 1
    einstellungen_speichern = 1
  End Sub

#End Region

#Region "Server"
  ''' <summary>
  ''' Opens the server's web page, with ts_nr in the query, only on a left click and only for one
  ''' fixed nickname.
  ''' </summary>
  Private Sub PictureBox_Server_Click(sender As Object, e As MouseEventArgs) Handles PictureBox_Server.Click
    If e.Button = Windows.Forms.MouseButtons.Left Then
      If ts_nickname = "Lanvevel" Then
        System.Diagnostics.Process.Start("https://www.tsviewer.com/index.php?page=ts_viewer&ID=" & ts_nr)
      End If
    End If
  End Sub
  Private Sub PictureBox_Server_connect_Click(sender As Object, e As EventArgs) Handles PictureBox_Server_connect.Click

    ' Len returns 0 for Nothing as well as for "", so unset fields also block the join.
    If Len(ts_server) = 0 Or Len(ts_port) = 0 Or Len(ts_nickname) = 0 Then
      MsgBox("Fehler: Server, Port oder Nickname ist nicht belegt!")
    Else
      ' Builds a ts3server join link. Only the nickname and password are URL-escaped; the server
      ' and port are inserted as they are. An empty password still adds "&password=" with no
      ' value.
      Dim joinLink As String = ("ts3server://" &
                                ts_server &
                                "?port=" &
                                ts_port &
                                "&nickname=" &
                                Uri.EscapeDataString(ts_nickname) &
                                "&password=" &
                                Uri.EscapeDataString(ts_password))
      ' Process.Start hands the link to whatever program is registered for the ts3server scheme.
      System.Diagnostics.Process.Start(joinLink)
    End If
  End Sub

#End Region

#Region "TM"
  ''' <summary>
  ''' A left click starts the Windows Task Manager.
  ''' </summary>
  Private Sub pb_tm_Click(sender As Object, e As MouseEventArgs) Handles pb_tm.Click
    If e.Button = Windows.Forms.MouseButtons.Left Then
      System.Diagnostics.Process.Start("taskmgr.exe")
    End If
  End Sub
#End Region

#Region "Equalizer"
  ''' <summary>
  ''' Shows or hides the equalizer panel and redraws at once through TS_anzeigen, unlike the menu
  ''' handlers, which only set neu_anzeigen.
  ''' </summary>
  Private Sub pb_EQ_on_Click(sender As Object, e As EventArgs) Handles pb_EQ_on.Click
    If equalizer_anzeigen = False Then
      equalizer_anzeigen = True
    Else
      equalizer_anzeigen = False
    End If
    einstellungen_speichern = 1
    Call TS_anzeigen()
  End Sub

  Private Sub GTrackBar_VOL_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_VOL.ValueChanged

    ' While muted, slider moves are ignored, so neither the stored volume nor the stream volume
    ' changes.
    If radio_status_mute = 0 Then
      radio_volume = GTrackBar_VOL.Value
      change_radio_volume(radio_volume)
      radio_status_mute = 0
      einstellungen_speichern = 1
    End If
  End Sub
  Private Sub GTrackBar_BAL_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_BAL.ValueChanged

    ' The balance is stored first, so the next stream started by start_radio gets the same pan.
    equalizer_bal = GTrackBar_BAL.Value

    change_eq_bal(equalizer_bal)
    einstellungen_speichern = 1
  End Sub
  ''' <summary>
  ''' Resets the balance to center. There is no Handles clause, so it runs only if it is wired up
  ''' somewhere else.
  ''' </summary>
  Private Sub lb_EQ_bal_Click(sender As Object, e As EventArgs)
    equalizer_bal = 0
    GTrackBar_BAL.Value = 0

    einstellungen_speichern = 1
  End Sub
  ''' <summary>
  ''' Each band slider stores its gain, which start_radio reapplies to new streams, and applies it
  ''' to the live effect at once.
  ''' </summary>
  Private Sub GTrackBar_1_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_1.ValueChanged
    equalizer_1 = GTrackBar_1.Value

    change_eq_1(equalizer_1)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_2_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_2.ValueChanged
    equalizer_2 = GTrackBar_2.Value

    change_eq_2(equalizer_2)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_3_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_3.ValueChanged
    equalizer_3 = GTrackBar_3.Value

    change_eq_3(equalizer_3)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_4_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_4.ValueChanged
    equalizer_4 = GTrackBar_4.Value

    change_eq_4(equalizer_4)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_5_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_5.ValueChanged
    equalizer_5 = GTrackBar_5.Value

    change_eq_5(equalizer_5)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_6_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_6.ValueChanged
    equalizer_6 = GTrackBar_6.Value

    change_eq_6(equalizer_6)
    einstellungen_speichern = 1
  End Sub
  Private Sub GTrackBar_7_ValueChanged(sender As Object, e As EventArgs) Handles GTrackBar_7.ValueChanged
    equalizer_7 = GTrackBar_7.Value

    change_eq_7(equalizer_7)
    einstellungen_speichern = 1
  End Sub
  ''' <summary>
  ''' Switches traffic_diagramm_type between 0 and 1; any other value also becomes 0.
  ''' </summary>
  Private Sub pb_diagramm_Click(sender As Object, e As EventArgs)
    If traffic_diagramm_type = 0 Then
      traffic_diagramm_type = 1
    Else
      traffic_diagramm_type = 0
    End If

    einstellungen_speichern = 1
  End Sub
  ''' <summary>
  ''' Turns the equalizer on or off and swaps both button images to match.
  ''' </summary>
  Private Sub pb_Equalizer_on_Click(sender As Object, e As EventArgs) Handles pb_Equalizer_on.Click
    If equalizer_status = 1 Then
      equalizer_status = 0
      pb_Equalizer_on.Image = New System.Drawing.Bitmap(My.Resources.on_off)
      pb_EQ_on.Image = New System.Drawing.Bitmap(My.Resources.EQ)
    Else
      equalizer_status = 1
      pb_Equalizer_on.Image = New System.Drawing.Bitmap(My.Resources.on_on)
      pb_EQ_on.Image = New System.Drawing.Bitmap(My.Resources.EQ_aktiv)
    End If
    einstellungen_speichern = 1

    ' Effects are attached only when a stream is created, so a playing radio is restarted to add
    ' or drop them. radio_status is cleared first and set back to 1 only if start_radio returns
    ' -1, so it reads 0 after a failed restart.
    If radio_status = 1 Then
      radio_status = 0
      If start_radio(radio_senderliste_link(radio_sender_akt)) = -1 Then
        radio_status = 1
      End If
    End If
  End Sub
#End Region

#Region "Wecker"
  ''' <summary>
  ''' A left click on the clock picture does one of two things. If an alarm is active (both flags
  ''' true), it silences the alarm and its sound; otherwise it opens the alarm form.
  ''' Label_Zeit_Click behaves the same way.
  ''' </summary>
  Private Sub PictureBox_uhr_Click(sender As Object, e As MouseEventArgs) Handles PictureBox_uhr.Click
    If e.Button = Windows.Forms.MouseButtons.Left Then
      If alarm = True And is_alarm = True Then
        Call alarm_stop()
        Call mp3_stop()
      Else
        Form_alarm.Show()
      End If
    End If
  End Sub
  Private Sub Label_Zeit_Click(sender As Object, e As MouseEventArgs) Handles Label_Zeit.Click
    If e.Button = Windows.Forms.MouseButtons.Left Then
      If alarm = True And is_alarm = True Then
        Call alarm_stop()
        Call mp3_stop()
      Else
        Form_alarm.Show()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Plays an MP3 file on mp3_channel and returns its length in whole seconds, or 0 if the file
  ''' cannot be opened. PRESCAN makes BASS scan the whole file, so the length read by
  ''' DurationTime_in_sek is exact.
  ''' </summary>
  Private Function mp3_abspielen(ByVal mp3_file As String) As Double
    mp3_abspielen = 0

    Bass.BASS_ChannelStop(mp3_channel)
    Bass.BASS_StreamFree(mp3_channel)

    mp3_channel = Bass.BASS_StreamCreateFile(mp3_file, 0, 0, BASSFlag.BASS_STREAM_PRESCAN Or BASSFlag.BASS_STREAM_AUTOFREE)
    If mp3_channel <> 0 Then
      ' is_mp3 records whether a sound is playing, and mp3_stop clears it.
      is_mp3 = True

      ' The volume is set before playback starts.
      change_test_volume(test_volume)

      mp3_abspielen = DurationTime_in_sek(mp3_channel)
      Bass.BASS_ChannelPlay(mp3_channel, False)
    Else
      is_mp3 = False
      MsgBox("Stream error: " & mp3_file & " nicht vorhanden!")
    End If


    Return mp3_abspielen
  End Function
  ''' <summary>
  ''' Clears both alarm flags and hides the alarm indicator. It does not touch the sound; mp3_stop
  ''' does that.
  ''' </summary>
  Private Sub alarm_stop()
    is_alarm = False
    alarm = False
    pb_alarm.Visible = False
  End Sub
  ''' <summary>
  ''' Clears the MP3 flags, sets test_mp3 to -1, and stops and frees the stream. It does nothing
  ''' harmful when no stream is open.
  ''' </summary>
  Private Sub mp3_stop()
    is_mp3 = False
    test_mp3 = -1

    Bass.BASS_ChannelStop(mp3_channel)
    Bass.BASS_StreamFree(mp3_channel)
  End Sub
#End Region

#Region "System_hidden"
  Private Sub lb_System_Hidden_schalter_Click(sender As Object, e As EventArgs) Handles lb_System_Hidden_schalter.Click
    ' WScript.Shell is created through late binding, so RegRead and RegWrite are resolved at run
    ' time.
    Dim ob As Object
    ob = CreateObject("WScript.Shell")

    Try
      ' A missing value makes RegRead throw, and 0 is used in that case.
      status_hidden = ob.RegRead("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Hidden")
    Catch ex As Exception
      status_hidden = 0
    End Try

    ' Explorer's Hidden value is toggled between 1 and 2. Any value other than 2, or a missing
    ' one, is written as 2.
    If status_hidden = 2 Then
      status_hidden = 1
      ob.RegWrite("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Hidden", 1, "REG_DWORD")
    Else
      status_hidden = 2
      ob.RegWrite("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Hidden", 2, "REG_DWORD")
    End If
    ob = Nothing

    ' set_hidden_status is called after the registry write so that it reflects the value just
    ' written.
    Call set_hidden_status()
  End Sub
#End Region

#Region "Test_MP3"
  ''' <summary>
  ''' Converts a channel's length to seconds by going through TimeSpan text. For example, 205.5 s
  ''' gives "00:03:25.5000000", Left 8 gives "00:03:25", Right 5 gives "03:25", and the result is
  ''' 3*60+25 = 205. Only minutes and seconds are read, so 1:02:03 gives 123.
  ''' </summary>
  Private Function DurationTime_in_sek(ByVal handle As Integer) As Integer
    DurationTime_in_sek = 0

    sPan = TimeSpan.FromSeconds(Bass.BASS_ChannelBytes2Seconds(handle, Bass.BASS_ChannelGetLength(handle)))

    Dim tm_dauer As String = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(sPan.ToString, 8), 5)
    DurationTime_in_sek = Val(Microsoft.VisualBasic.Left(tm_dauer, 2)) * 60 + Val(Microsoft.VisualBasic.Right(tm_dauer, 2))

    Return DurationTime_in_sek
  End Function
  ''' <summary>
  ''' Stops the alarm (if active) and its sound, then disables itself, so each time the timer is
  ''' enabled it fires once.
  ''' </summary>
  Private Sub Timer4_stop_mp3_Tick(sender As Object, e As EventArgs) Handles Timer4_stop_mp3.Tick
    If is_alarm = True Then Call alarm_stop()
    Call mp3_stop()

    Timer4_stop_mp3.Enabled = False
  End Sub

#End Region

#Region "update"
  Private Sub check_update()
    ' versionsnr stays "0" when the download fails, so the comparison below finds no update.
    Dim webClient As New System.Net.WebClient
    Dim versionsnr As String = "0"

    Try
      versionsnr = webClient.DownloadString(TSViewer_update_url & TSViewer_update_versionsfile).Trim
    Catch ex As Exception
      'Fehler
    End Try

    ' Val compares numerically, not as text. For example, "1.10" becomes 1.1, which is lower than
    ' 1.9, so no update is offered.
    If Val(versionsnr) > Val(TSViewer_akt_version) Then
      If MessageBox.Show("Eine neue Version vom TSViewer steht zum Download bereit (V" & versionsnr & ").", "TSViewer Update", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

        ' The archive name is built from the downloaded version number. The same name is used for
        ' the remote path and the local file.
        TSViewer_update_file = "TS-Viewer_Desktop-BassDll_V" & versionsnr.Trim & ".zip"

        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

          Dim selected_FolderPath As String = FolderBrowserDialog1.SelectedPath

          Dim _UpdateFile_from As String = TSViewer_update_url & TSViewer_update_file
          Dim _UpdateFile_to As String = selected_FolderPath & "\" & TSViewer_update_file

          ' An existing file with the same name is never overwritten; the user is told instead.
          If My.Computer.FileSystem.FileExists(_UpdateFile_to) = False Then
            Try
              My.Computer.Network.DownloadFile(_UpdateFile_from, _UpdateFile_to, ftp_ftpuser, ftp_ftppw)
              MsgBox("Download - gespeichert unter: " & vbCrLf & _UpdateFile_to)
            Catch ex As Exception
              MsgBox("Download - Fehler: " & vbCrLf & _UpdateFile_from & vbCrLf & _UpdateFile_to)
            End Try
          Else
            MsgBox("Download - File bereits vorhanden:" & vbCrLf & _UpdateFile_to)
          End If
        End If
      End If
    End If
  End Sub
#End Region

#Region "Starter"

  ''' <summary>
  ''' The hover and leave handlers of the six starter buttons switch between a silver highlight and
  ''' the dark background color (31,31,31).
  ''' </summary>
  Private Sub pb_starter1_MouseHover(sender As Object, e As EventArgs) Handles pb_starter1.MouseHover
    pb_starter1.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter1_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter1.MouseLeave
    pb_starter1.BackColor = Color.FromArgb(31, 31, 31)
  End Sub

  Private Sub pb_starter2_MouseHover(sender As Object, e As EventArgs) Handles pb_starter2.MouseHover
    pb_starter2.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter2_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter2.MouseLeave
    pb_starter2.BackColor = Color.FromArgb(31, 31, 31)
  End Sub


  Private Sub pb_starter3_MouseHover(sender As Object, e As EventArgs) Handles pb_starter3.MouseHover
    pb_starter3.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter3_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter3.MouseLeave
    pb_starter3.BackColor = Color.FromArgb(31, 31, 31)
  End Sub

  Private Sub pb_starter4_MouseHover(sender As Object, e As EventArgs) Handles pb_starter4.MouseHover
    pb_starter4.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter4_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter4.MouseLeave
    pb_starter4.BackColor = Color.FromArgb(31, 31, 31)
  End Sub

  Private Sub pb_starter5_MouseHover(sender As Object, e As EventArgs) Handles pb_starter5.MouseHover
    pb_starter5.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter5_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter5.MouseLeave
    pb_starter5.BackColor = Color.FromArgb(31, 31, 31)
  End Sub

  Private Sub pb_starter6_MouseHover(sender As Object, e As EventArgs) Handles pb_starter6.MouseHover
    pb_starter6.BackColor = Color.Silver
  End Sub
  Private Sub pb_starter6_MouseLeave(sender As Object, e As EventArgs) Handles pb_starter6.MouseLeave
    pb_starter6.BackColor = Color.FromArgb(31, 31, 31)
  End Sub

  ''' <summary>
  ''' Starter 1 uses slot 0 of starter_Link and starter_Parameter; starters 2 to 4 below use slots 1
  ''' to 3. "%Application_Path%" in a link is replaced with the program's folder, so links can be
  ''' stored relative to it.
  ''' </summary>
  Private Sub pb_starter1_Click(sender As Object, e As EventArgs) Handles pb_starter1.Click
    If Len(starter_Link(0)) > 0 Then
      Dim link As String = starter_Link(0).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
      ' The file is checked before starting it, so a wrong path gives a clear message instead of
      ' an exception. Errors raised while starting the file are still caught and shown.
      If System.IO.File.Exists(link) Then
        Try
          ' Arguments are passed only when the slot's parameter text is not empty.
          If Len(starter_Parameter(0)) > 0 Then
            System.Diagnostics.Process.Start(link, starter_Parameter(0))
          Else
            System.Diagnostics.Process.Start(link)
          End If
        Catch ex As Exception
          MsgBox(ex.Message)
        End Try
      Else
        MsgBox("Fehler: Datei nicht vorhanden" & vbCrLf & link)
      End If
    Else
      MsgBox("Fehler: Link nicht vorhanden")
    End If
  End Sub
  Private Sub pb_starter2_Click(sender As Object, e As EventArgs) Handles pb_starter2.Click
    If Len(starter_Link(1)) > 0 Then
      Dim link As String = starter_Link(1).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
      If System.IO.File.Exists(link) Then
        Try
          If Len(starter_Parameter(1)) > 0 Then
            System.Diagnostics.Process.Start(link, starter_Parameter(1))
          Else
            System.Diagnostics.Process.Start(link)
          End If
        Catch ex As Exception
          MsgBox(ex.Message)
        End Try
      Else
        MsgBox("Fehler: Datei nicht vorhanden" & vbCrLf & link)
      End If
    Else
      MsgBox("Fehler: Link nicht vorhanden")
    End If
  End Sub
#End Region

#Region "stoppuhr"
  ''' <summary>
  ''' Starts or resumes the stopwatch only when its display timer is not running. A second click has
  ''' no effect, and watch keeps its elapsed time across stops.
  ''' </summary>
  Private Sub pb_su_start_Click(sender As Object, e As EventArgs) Handles pb_su_start.Click
    If Timer6_stoppuhr.Enabled = False Then
      'Starten
      watch.Start()
      Timer6_stoppuhr.Enabled = True
    End If
  End Sub
  ''' <summary>
  ''' The stop button has two steps. While running, a click pauses the stopwatch; when already
  ''' paused, a click resets it to zero and shows "00:00".
  ''' </summary>
  Private Sub pb_su_stop_Click(sender As Object, e As EventArgs) Handles pb_su_stop.Click
    If Timer6_stoppuhr.Enabled = False Then
      watch.Reset()
      lb_stoppuhr.Text = "00:00"
    Else
      'stoppen
      watch.Stop()
      Timer6_stoppuhr.Enabled = False
    End If
  End Sub
  Private Sub Timer6_stoppuhr_Tick(sender As Object, e As EventArgs) Handles Timer6_stoppuhr.Tick
    ' At 59:59 the stopwatch restarts from zero, so the mm:ss display never needs an hour field.
    If watch.Elapsed.Minutes = 59 And watch.Elapsed.Seconds > 58 Then
      watch.Stop()
      watch.Reset()
      watch.Start()
    End If

    lb_stoppuhr.Text = Format(watch.Elapsed.Minutes, "00") & ":" & Format(watch.Elapsed.Seconds, "00")
  End Sub

#End Region

#Region "tastatur-stoppuhr"

  Private Sub Timer7_Tastaturabfrage_Tick(sender As Object, e As EventArgs) Handles Timer7_Tastaturabfrage.Tick

    ' Ctrl+F1 and Ctrl+F2 work like the start and stop buttons. GetAsyncKeyState must return
    ' -32767, which means the high bit (key down) and the low bit (pressed since the last query)
    ' are both set. A held key therefore triggers only once, not on every timer tick.
    If My.Computer.Keyboard.CtrlKeyDown = True And GetAsyncKeyState(Keys.F1) = -32767 Then
      If Timer6_stoppuhr.Enabled = False Then
        'Starten
        watch.Start()
        Timer6_stoppuhr.Enabled = True
      End If
    End If
    If My.Computer.Keyboard.CtrlKeyDown = True And GetAsyncKeyState(Keys.F2) = -32767 Then
      If Timer6_stoppuhr.Enabled = False Then
        watch.Reset()
        lb_stoppuhr.Text = "00:00"
      Else
        'stoppen
        watch.Stop()
        Timer6_stoppuhr.Enabled = False
      End If
    End If
  End Sub

#End Region

  ''' <summary>
  ''' For one fixed nickname, opens each AMS link that is not empty.
  ''' </summary>
  Private Sub PictureBox_AMS_Click(sender As Object, e As EventArgs) Handles PictureBox_AMS.Click

    If ts_nickname = "Lanvevel" Then
      If Len(ams_server_link1) > 0 Then Process.Start(ams_server_link1)
      If Len(ams_server_link2) > 0 Then Process.Start(ams_server_link2)
    End If

  End Sub

  Private Sub pb_starter3_Click(sender As Object, e As EventArgs) Handles pb_starter3.Click
    If Len(starter_Link(2)) > 0 Then
      Dim link As String = starter_Link(2).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
      If System.IO.File.Exists(link) Then
        Try
          If Len(starter_Parameter(2)) > 0 Then
            System.Diagnostics.Process.Start(link, starter_Parameter(2))
          Else
            System.Diagnostics.Process.Start(link)
          End If
        Catch ex As Exception
          MsgBox(ex.Message)
        End Try
      Else
        MsgBox("Fehler: Datei nicht vorhanden" & vbCrLf & link)
      End If
    Else
      MsgBox("Fehler: Link nicht vorhanden")
    End If
  End Sub

  ''' <summary>
  ''' Sets all seven sliders to 0, stores 0 for each band and applies a 0 gain to each live effect.
  ''' Together these flatten the equalizer.
  ''' </summary>
  Private Sub pb_Equalizer_Clear_Click(sender As Object, e As EventArgs) Handles pb_Equalizer_Clear.Click

    GTrackBar_1.Value = 0
    equalizer_1 = GTrackBar_1.Value
    change_eq_1(equalizer_1)

    GTrackBar_2.Value = 0
    equalizer_2 = GTrackBar_2.Value
    change_eq_2(equalizer_2)

    GTrackBar_3.Value = 0
    equalizer_3 = GTrackBar_3.Value
    change_eq_3(equalizer_3)

    GTrackBar_4.Value = 0
    equalizer_4 = GTrackBar_4.Value
    change_eq_4(equalizer_4)

    GTrackBar_5.Value = 0
    equalizer_5 = GTrackBar_5.Value
    change_eq_5(equalizer_5)

    GTrackBar_6.Value = 0
    equalizer_6 = GTrackBar_6.Value
    change_eq_6(equalizer_6)

    GTrackBar_7.Value = 0
    equalizer_7 = GTrackBar_7.Value
    change_eq_7(equalizer_7)

    einstellungen_speichern = 1

  End Sub

  Private Sub pb_starter4_Click(sender As Object, e As EventArgs) Handles pb_starter4.Click
    If Len(starter_Link(3)) > 0 Then
      Dim link As String = starter_Link(3).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
      If System.IO.File.Exists(link) Then
        Try
          If Len(starter_Parameter(3)) > 0 Then
            System.Diagnostics.Process.Start(link, starter_Parameter(3))
          Else
            System.Diagnostics.Process.Start(link)
          End If
        Catch ex As Exception
          MsgBox(ex.Message)
        End Try
      Else
        MsgBox("Fehler: Datei nicht vorhanden" & vbCrLf & link)
      End If
    Else
      MsgBox("Fehler: Link nicht vorhanden")
    End If
  End Sub
#End Region
End Class
