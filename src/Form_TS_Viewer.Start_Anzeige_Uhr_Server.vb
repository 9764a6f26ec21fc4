' Sets up the main form and lays out its panels. On load it starts BASS audio output with
' network-stream settings and shows release notes once. It also reads the Explorer hidden-files
' flag, starts the timers, fills the control arrays and loads the saved settings. TS_anzeigen then
' walks the entries of lb_form in order, calling one layout method per panel. These methods share
' a cursor (li_pos, aktuelle_height, spalte, gesamtbreite, aktuelle_height_max): each places its
' controls at the cursor, moves it down, and can start a second column once. Dragging moves the
' window, and closing saves the settings.
Imports Un4seen.Bass
Imports System.Threading
Imports OpenHardwareMonitor.Hardware
Imports System.IO

Partial Public Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

    Private fxEQ(6) As Integer

    ''' <summary>
    ''' The upper bound 6 gives seven slots, but Load fills only indices 0 to 5, so slot 6 of each
    ''' of these arrays stays Nothing.
    ''' </summary>
    Dim myLabelArray_Laufwerke(6) As Label
    Dim myPictureBoxArray_Laufwerke(6) As PictureBox

    Dim myPictureBoxArray_L_front(6) As PictureBox
    Dim myPictureBoxArray_L_back(6) As PictureBox

    Dim first_start As Boolean = True
    Dim is_alarm As Boolean = False

    Dim watch As New Stopwatch

    Dim computer As New Computer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form_TS_Viewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        BassNet.Registration("registered.user@mail.example", "YOUR_BASS_REGISTRATION_KEY")
        ' A value of 1 makes the default output device follow the system's default device when
        ' that changes.
        Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_DEV_DEFAULT, 1)

        ' Device -1 is the default output at 44100 Hz; on failure only a message is shown, the
        ' network settings and paramEQ are skipped, and loading carries on.
        If Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero) = False Then
            MsgBox("Fehler: Bass.dll - Init")
        Else
            ' No prebuffering before a net stream starts, playlist URLs are followed, and the
            ' network buffer is 300 ms long.
            Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_PREBUF, 0)
            Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_PLAYLIST, 1)
            Bass.BASS_SetConfig(BASSConfig.BASS_CONFIG_NET_BUFFER, 300)

            paramEQ = New BASS_DX8_PARAMEQ

        End If

        ' Example: version "2.1" with text " beta" gives "V2.1 beta".
        TSViewer_Version = "V" & TSViewer_akt_version & TSViewer_Version_Text

        Dim filetext As String
        Dim filename As String = "Release_Notes.txt"
        ' The notes appear once per delivered file: after display the file is renamed to .old, so
        ' the next start finds nothing to show. Any older .old copy is deleted first because
        ' RenameFile fails when the target name already exists.
        If (File.Exists(filename)) Then
            If File.Exists(filename & ".old") Then
                My.Computer.FileSystem.DeleteFile(filename & ".old")
            End If
            filetext = My.Computer.FileSystem.ReadAllText(filename, System.Text.Encoding.UTF7)
            MsgBox(filetext, , "Release Notes TSViewer V" & TSViewer_akt_version)
            My.Computer.FileSystem.RenameFile(filename, filename & ".old")
        End If


        ' Late-bound COM call through WScript.Shell. RegRead raises an error when the value does
        ' not exist; status_hidden then keeps 0 and the switch shows OFF.
        Dim wScriptShell As Object = CreateObject("WScript.Shell")
        Try
            status_hidden = wScriptShell.RegRead("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced\Hidden")
        Catch ex As Exception
        End Try
        wScriptShell = Nothing

        Timer1_ts_refresh.Enabled = True
        ' 2 * 60000 ms = 120000 ms, so the TS refresh timer ticks every two minutes.
        Int_Minuten = 2 * 60000
        Timer1_ts_refresh.Interval = Int_Minuten
        neu_anzeigen = 0

        Timer2_refresch_daten.Enabled = True
        Timer2_refresch_daten.Interval = 1000

        Timer6_stoppuhr.Interval = 100
        Timer7_Tastaturabfrage.Interval = 100

        Me.DoubleBuffered = True

        ' These bounds feed the layout: Scr_height decides when panels wrap to a second column,
        ' and Scr_left/Scr_right clamp pos_x in TS_anzeigen.
        Scr_left = AllScreenArea.Left
        Scr_right = AllScreenArea.Right
        Scr_width = AllScreenArea.Width
        Scr_height = AllScreenArea.Height


        ' The arrays let later code address the six label/picture rows by index instead of by
        ' control name.
        myLabelArray_Laufwerke(0) = lb_CPU_L1
        myLabelArray_Laufwerke(1) = lb_CPU_L2
        myLabelArray_Laufwerke(2) = lb_CPU_L3
        myLabelArray_Laufwerke(3) = lb_CPU_L4
        myLabelArray_Laufwerke(4) = lb_CPU_L5
        myLabelArray_Laufwerke(5) = lb_CPU_L6

        myPictureBoxArray_Laufwerke(0) = pb_CPU1_Mitte1
        myPictureBoxArray_Laufwerke(1) = pb_CPU1_Mitte2
        myPictureBoxArray_Laufwerke(2) = pb_CPU1_Mitte3
        myPictureBoxArray_Laufwerke(3) = pb_CPU1_Mitte4
        myPictureBoxArray_Laufwerke(4) = pb_CPU1_Mitte5
        myPictureBoxArray_Laufwerke(5) = pb_CPU1_Mitte6


        myPictureBoxArray_L_front(0) = pb_System_L1_front
        myPictureBoxArray_L_front(1) = pb_System_L2_front
        myPictureBoxArray_L_front(2) = pb_System_L3_front
        myPictureBoxArray_L_front(3) = pb_System_L4_front
        myPictureBoxArray_L_front(4) = pb_System_L5_front
        myPictureBoxArray_L_front(5) = pb_System_L6_front


        myPictureBoxArray_L_back(0) = pb_System_L1_back
        myPictureBoxArray_L_back(1) = pb_System_L2_back
        myPictureBoxArray_L_back(2) = pb_System_L3_back
        myPictureBoxArray_L_back(3) = pb_System_L4_back
        myPictureBoxArray_L_back(4) = pb_System_L5_back
        myPictureBoxArray_L_back(5) = pb_System_L6_back

        ' Sizes for the regular and bold 0 fonts come from lb_CPU_L1, so they match the designer
        ' font of those labels.
        myFont0 = New Font("Microsoft Sans Serif", lb_CPU_L1.Font.Size, FontStyle.Regular)
        myFont1 = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)

        myfont_shoutbox0 = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
        myfont_shoutbox1 = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)

        myFont0_bold = New Font("Microsoft Sans Serif", lb_CPU_L1.Font.Size, FontStyle.Bold)
        myFont1_bold = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)

        ' lb_form's entries give the order of the panels; TS_anzeigen matches them by their text.
        myLB_struktur = lb_form

        ' Settings must be loaded before TS_anzeigen, because the layout reads the show flags,
        ' pos_x/pos_y and the alarm state.
        Call Variable_laden()

        Netz_Traffic = 0

        max_up_tooltip = 0
        max_down_tooltip = 0

        alarm = False
        is_alarm = False

        Call TS_anzeigen()

        ' Asked only now: the setting is read, and the panels the timer ticks draw into are laid out.
        If (suchen_nach_update) Then check_update()

    End Sub

    ''' <summary>
    ''' The tray icon is hidden before exit so it does not stay in the notification area, and the
    ''' settings are saved before the message loop ends.
    ''' </summary>
    Private Sub Form_TS_Viewer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        NotifyIcon1.Visible = False
        Call Variable_speichern()
        Application.ExitThread()
    End Sub

    Private Sub Form_TS_Viewer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The grab point is stored in client coordinates; MouseMove uses it as the offset to
            ' keep under the cursor.
            MausLocation = e.Location
        End If

    End Sub

    Private Sub Form_TS_Viewer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            ' Rerunning the layout after a drag applies the horizontal clamp of pos_x to the drop
            ' position.
            Call TS_anzeigen()
        End If
    End Sub

    Private Sub Form_TS_Viewer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' e.Location is relative to the form, so adding the difference keeps the grab point
            ' under the cursor. Example: grab (10,5), mouse now at (30,8), form at (200,100) gives
            ' (220,103).
            Location = e.Location - MausLocation + Location

            pos_x = Location.X
            pos_y = Location.Y

            ' Marks the settings as changed so the new position gets saved.
            einstellungen_speichern = 1

        End If
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AnzeigeResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnzeigeResetToolStripMenuItem.Click
        ' neu_anzeigen is set to 1 here and reset to 0 each time TS_anzeigen runs; the position
        ' returns to 100,100.
        neu_anzeigen = 1
        pos_x = 100
        pos_y = 100
        DesktopLocation = New Point(pos_x, pos_y)
    End Sub

    Private Sub NeuAnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuAnzeigenToolStripMenuItem.Click
        neu_anzeigen = 1
        DesktopLocation = New Point(pos_x, pos_y)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole window layout from scratch. The cursor starts at y 25, below the title
    ''' row where Label_TS and the icons sit, and at x 0 with a column width of 120.
    ''' </summary>
    Private Sub TS_anzeigen()

        Dim i As Integer

        neu_anzeigen = 0

        aktuelle_height = 25
        aktuelle_height_max = 0
        breite = 120
        gesamtbreite = breite
        spalte = 0
        li_pos = 0

        ' Each entry calls its panel method in list order; text that matches no panel only shows
        ' an error message and is skipped.
        For i = 0 To myLB_struktur.Items.Count - 1

            If (myLB_struktur.Items.Item(i).ToString = "Uhr") Then
                ' Anzeigen Uhr
                Call anzeigen_uhr()
            Else
                If (myLB_struktur.Items.Item(i).ToString = "Teamviewer") Then
                    ' Anzeigen Teamviewer
                    Call anzeigen_Teamviewer()
                Else
                    If (myLB_struktur.Items.Item(i).ToString = "System") Then
                        ' Anzeigen Systeminformationen
                        Call anzeigen_systeminfo()
                    Else
                        If (myLB_struktur.Items.Item(i).ToString = "Traffic") Then
                            ' Anzeigen Traffic
                            Call anzeigen_traffic()
                        Else
                            If (myLB_struktur.Items.Item(i).ToString = "RadioEQ") Then
                                ' RadioPlayer anzeigen
                                Call anzeigen_radio()
                            Else
                                If (myLB_struktur.Items.Item(i).ToString = "Starter") Then
                                    ' Starter anzeigen
                                    Call anzeigen_starter()
                                Else
                                    If (myLB_struktur.Items.Item(i).ToString = "Stoppuhr") Then
                                        ' Stoppuhr anzeigen
                                        Call anzeigen_stoppuhr()
                                    Else
                                        If (myLB_struktur.Items.Item(i).ToString = "Hardware") Then
                                            ' Anzeigen Hardware
                                            Call anzeigen_hardware()
                                        Else
                                            MsgBox("Fehler: CheckedListBox Eintrag nicht gefunden")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        Next

        ' After a column wrap, aktuelle_height_max already holds the first column's height from
        ' the wrap; otherwise the single column's end height becomes the form height.
        If aktuelle_height_max = 0 Then aktuelle_height_max = aktuelle_height

        Label_TS.Text = "TSViewer"
        Label_TS.Location = New Point(2, 6)
        ' Each read of My.Resources yields a new bitmap, so the previous one is disposed before it
        ' is replaced.
        PictureBox_close.Image.Dispose()
        PictureBox_close.Image = My.Resources.icon_beenden
        PictureBox_einstellungen.Image.Dispose()
        PictureBox_einstellungen.Image = My.Resources.icon_einstellungen
        ' The icons are placed from the right edge. With a width of 120, close sits at x 100,
        ' settings at 81 and the alarm icon at 60; with two columns (250) they are at 230, 211 and
        ' 190.
        PictureBox_close.Location = New Point(gesamtbreite - 20, 4)
        PictureBox_einstellungen.Location = New Point(gesamtbreite - 39, 4)
        pb_alarm.Location = New Point(gesamtbreite - 60, 4)
        If alarm Then
            pb_alarm.Visible = True
            ' Example: alarm 7:05 gives the tooltip "07:05".
            ToolTip1.SetToolTip(pb_alarm, Format(alarm_stunden, "00") & ":" & Format(alarm_minuten, "00"))
        Else
            pb_alarm.Visible = False
            ToolTip1.SetToolTip(pb_alarm, "no Alarm")
        End If

        ' Only the horizontal position is clamped. Example: Scr_right 1920, width 250, pos_x 1800
        ' gives 1670.
        If (pos_x > (Scr_right - gesamtbreite)) Then pos_x = Scr_right - gesamtbreite
        If (pos_x < Scr_left) Then pos_x = Scr_left

        Me.Height = aktuelle_height_max
        Me.Width = gesamtbreite
        DesktopLocation = New Point(pos_x, pos_y)
        TopMost = Int_Vordergrund

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Places the clock panel at the cursor, or hides it when zeit_anzeigen is off.
    ''' </summary>
    Private Sub anzeigen_uhr()

        If (zeit_anzeigen = True) Then

            ' Wraps at most once, because spalte becomes 1. Example: Scr_height 1080 gives a limit
            ' of 1030; at y 980, 980+66 = 1046 > 1030. The clock then starts the second column at
            ' x 130, y 25, and the form width becomes 250.
            If ((aktuelle_height + 66 > (Scr_height - 50)) And (spalte = 0)) Then
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If


            PictureBox_uhr.Location = New Point(li_pos, aktuelle_height)

            ' Stores the clock's screen Y as the panel offset plus the window's pos_y.
            pos_uhr_height = aktuelle_height + pos_y

            ' The old font is kept so it can be disposed once the label holds its replacement; the
            ' IsNot check avoids disposing the font now in use.
            Dim alte_schrift As Font = Label_Zeit.Font
            ' uhr_font 0 shows HH:mm at 24 pt; any other value adds seconds and shrinks the text
            ' to 18 pt so it still fits the 120-pixel panel.
            If (uhr_font = 0) Then
                Label_Zeit.Text = Format(Now, "HH:mm")
                Label_Zeit.Font = New Font("Arial Rounded MT", 24, FontStyle.Bold)
            Else
                Label_Zeit.Text = Format(Now, "HH:mm:ss")
                Label_Zeit.Font = New Font("Arial Rounded MT", 18, FontStyle.Bold)
            End If
            If Label_Zeit.Font IsNot alte_schrift Then alte_schrift.Dispose()

            If PictureBox_uhr.BackgroundImage IsNot Nothing Then PictureBox_uhr.BackgroundImage.Dispose()
            PictureBox_uhr.BackgroundImage = My.Resources.W1_120x50_uhr
            PictureBox_uhr.Height = 50
            PictureBox_uhr.Width = breite

            If (uhr_font = 0) Then
                ' Centres the text in the column. Example: width 120, label 80 gives x li_pos+20.
                ' The seconds variant sits 3 pixels lower to offset its smaller font.
                Label_Zeit.Location = New Point(li_pos + (breite - Label_Zeit.Width) / 2, aktuelle_height + 6)
            Else
                Label_Zeit.Location = New Point(li_pos + (breite - Label_Zeit.Width) / 2, aktuelle_height + 9)
            End If
            PictureBox_uhr.Visible = True
            Label_Zeit.Visible = True
            Label_Zeit.BringToFront()
            ' Moves the cursor down by the panel height plus the shared gap zwischenabstand for
            ' the next panel.
            aktuelle_height = aktuelle_height + PictureBox_uhr.Height + zwischenabstand

        Else

            PictureBox_uhr.Visible = False
            Label_Zeit.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Stopwatch panel. Its wrap test uses 70, the panel's own height.
    ''' </summary>
    Private Sub anzeigen_stoppuhr()

        If (stoppuhr_anzeigen = True) Then

            If ((aktuelle_height + 70 > (Scr_height - 50)) And (spalte = 0)) Then
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            PictureBox_stoppuhr.Location = New Point(li_pos, aktuelle_height)
            If PictureBox_stoppuhr.BackgroundImage IsNot Nothing Then PictureBox_stoppuhr.BackgroundImage.Dispose()
            PictureBox_stoppuhr.BackgroundImage = My.Resources.W1_120x70_stoppuhr
            PictureBox_stoppuhr.Height = 70
            PictureBox_stoppuhr.Width = breite

            Dim alte_schrift As Font = lb_stoppuhr.Font
            lb_stoppuhr.Font = New Font("Arial Rounded MT", 22, FontStyle.Bold)
            If lb_stoppuhr.Font IsNot alte_schrift Then alte_schrift.Dispose()
            lb_stoppuhr.Location = New Point(li_pos + (breite - lb_stoppuhr.Width) / 2, aktuelle_height + 6)

            ' The start and stop buttons sit 27 pixels above the panel's bottom edge, each inset
            ' 13 pixels from its side.
            pb_su_start.Location = New Point(li_pos + 13, aktuelle_height + PictureBox_stoppuhr.Height - 27)
            pb_su_stop.Location = New Point(li_pos + breite - 13 - pb_su_stop.Width, aktuelle_height + PictureBox_stoppuhr.Height - 27)

            PictureBox_stoppuhr.Visible = True
            pb_su_start.Visible = True
            pb_su_stop.Visible = True
            pb_su_start.BringToFront()
            pb_su_stop.BringToFront()

            lb_stoppuhr.Visible = True
            lb_stoppuhr.BringToFront()
            aktuelle_height = aktuelle_height + PictureBox_stoppuhr.Height + zwischenabstand

            ' Polling of Timer7 runs only while the stopwatch is shown; hiding the panel stops
            ' both the stopwatch timer and that polling.
            Timer7_Tastaturabfrage.Enabled = True

        Else

            PictureBox_stoppuhr.Visible = False
            pb_su_start.Visible = False
            pb_su_stop.Visible = False
            lb_stoppuhr.Visible = False
            Timer6_stoppuhr.Enabled = False
            Timer7_Tastaturabfrage.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Places the info picture, then the server block (server image, connect strip, optional AMS
    ''' image) at the cursor.
    ''' </summary>
    Private Sub anzeigen_Teamviewer()

        Call Info_Bild_laden()


        ' The info picture is placed without a wrap test; Info_Bild_laden decides its visibility.
        If (PictureBox_Info.Visible) Then
            PictureBox_Info.Location = New Point(li_pos, aktuelle_height)
            aktuelle_height = aktuelle_height + PictureBox_Info.Height + zwischenabstand
        End If

        If (ts_pic_anzeigen = True) Then

            ' The 180-pixel test covers the server block as a whole, so it is not split across the
            ' two columns.
            If ((aktuelle_height + 180 > (Scr_height - 50)) And (spalte = 0)) Then
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            Call TS_Bild_laden()

            PictureBox_Server.Location = New Point(li_pos, aktuelle_height)
            PictureBox_Server.Visible = True

            Label_no_con1.Location = New Point(li_pos + 5, aktuelle_height + 10)
            Label_no_con2.Location = New Point(li_pos + 5, aktuelle_height + 30)
            Label_no_con3.Location = New Point(li_pos + 5, aktuelle_height + 50)

            ' No gap is added here, so the connect strip directly adjoins the server image.
            aktuelle_height = aktuelle_height + PictureBox_Server.Height

            PictureBox_Server_connect.Location = New Point(li_pos, aktuelle_height)
            PictureBox_Server_connect.Image = New Bitmap(My.Resources.connextTS_120_2)
            PictureBox_Server_connect.Height = 24
            PictureBox_Server_connect.Width = breite
            PictureBox_Server_connect.Visible = True
            aktuelle_height = aktuelle_height + PictureBox_Server_connect.Height + zwischenabstand

            If (ams_server_anzeigen = True) Then

                Call AMS_Bild_laden()

                PictureBox_AMS.Location = New Point(li_pos, aktuelle_height)
                PictureBox_AMS.Visible = True


                ' The AMS "no connection" label is placed inside the AMS image area, 26 pixels
                ' below its top.
                Label_no_con_ams.Location = New Point(li_pos + 6, aktuelle_height + 26)


                aktuelle_height = aktuelle_height + PictureBox_AMS.Height + zwischenabstand

            Else

                PictureBox_AMS.Visible = False
                Label_no_con_ams.Visible = False

            End If

        Else

            ' With the server block off, the AMS parts are hidden as well, whatever
            ' ams_server_anzeigen says.
            PictureBox_Server.Visible = False
            PictureBox_Server_connect.Visible = False
            PictureBox_AMS.Visible = False
            Label_no_con_ams.Visible = False

            Label_no_con1.Visible = False
            Label_no_con2.Visible = False
            Label_no_con3.Visible = False

        End If


    End Sub


End Class
