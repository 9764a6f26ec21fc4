' Reads the viewer's settings from an INI file beside the executable into form fields, and uses
' those fields to stack the launcher and hardware panels down the screen. The two display methods
' share a running layout state: the current y position aktuelle_height, the left edge li_pos, the
' column index spalte, the column width breite and the gap zwischenabstand. Each panel wraps once
' from the first column to a second one when it would overflow the screen. The display methods
' read flags and arrays that Variable_laden fills, such as starter_anzeigen and starter_Link.
' AllScreenArea separately returns the union of all monitor bounds.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Diagnostics
Imports System.Net.Sockets
Imports un4seen.bass
Imports OpenHardwareMonitor.Hardware
Imports gTrackBar


Partial Public Class Form_TS_Viewer

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the launcher strip at the current layout position and fills up to six icon slots,
    ''' three per 40 px row. The second row is drawn only if slot 4, 5 or 6 has a link.
    ''' aktuelle_height then moves past the rows drawn plus the gap, so the next panel starts below
    ''' it.
    ''' </summary>
    Private Sub anzeigen_starter()
        If starter_anzeigen Then
            ' Wraps at most once: the test runs only while spalte is 0, and it reserves 80 px for
            ' both rows even when only one row is drawn. Example with Scr_height 1080: at
            ' aktuelle_height 960, 960 + 80 = 1040 is greater than 1030, so the panel moves to the
            ' second column.
            If aktuelle_height + 80 > Scr_height - 50 And spalte = 0 Then
                ' With breite 120 the total width becomes 120 + 10 + 120 = 250, and the new left
                ' edge becomes 130.
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                ' Keeps the height the first column reached before the second column restarts near
                ' the top at y = 25.
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            PictureBox_starter.Location = New Point(li_pos, aktuelle_height)
            PictureBox_starter.Image = New Bitmap(My.Resources.W1_120x40_starter)
            PictureBox_starter.Height = 40
            PictureBox_starter.Width = breite

            PictureBox_starter.Visible = True

            ' Len gives 0 for both Nothing and an empty string, so an unset slot skips its icon
            ' entirely.
            If Len(starter_Link(0)) > 0 Then
                ' The %Application_Path% placeholder is replaced by the executable's folder in
                ' both the icon path and the link, so the default entries resolve relative to the
                ' install.
                Dim icon As String = starter_Icon(0).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                Dim link As String = starter_Link(0).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                ' The three slot x offsets assume 32 px icons: left at +6, centred at breite/2 -
                ' 16, right at breite - 38. With li_pos 0 and breite 120 that gives 6, 44 and 82,
                ' each 4 px down inside the strip.
                pb_starter1.Location = New Point(li_pos + 6, aktuelle_height + 4)
                ' The display can run again, so the old image is disposed before it is replaced;
                ' an image from Image.FromFile keeps its file locked until it is disposed.
                If pb_starter1.Image IsNot Nothing Then pb_starter1.Image.Dispose()
                ' A configured icon file wins; otherwise the icon comes from extract_icon applied
                ' to the link, which covers entries with an empty icon path.
                If File.Exists(icon) Then
                    pb_starter1.Image = Image.FromFile(icon)
                Else
                    pb_starter1.Image = extract_icon(link)
                End If

                ToolTip1.SetToolTip(pb_starter1, starter_Tooltip(0))
                pb_starter1.Visible = True
                ' Keeps the icon above the background strip, which occupies the same area.
                pb_starter1.BringToFront()
            End If
            If Len(starter_Link(1)) > 0 Then
                Dim icon As String = starter_Icon(1).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                Dim link As String = starter_Link(1).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                ' breite / 2 is floating-point division, so CInt rounds the result. With breite
                ' 121, 60.5 - 16 = 44.5 becomes 44 under banker's rounding.
                pb_starter2.Location = New Point(CInt(li_pos + breite / 2 - 16), aktuelle_height + 4)
                If pb_starter2.Image IsNot Nothing Then pb_starter2.Image.Dispose()
                If File.Exists(icon) Then
                    pb_starter2.Image = Image.FromFile(icon)
                Else
                    pb_starter2.Image = extract_icon(link)
                End If

                ToolTip1.SetToolTip(pb_starter2, starter_Tooltip(1))
                pb_starter2.Visible = True
                pb_starter2.BringToFront()
            End If
            If Len(starter_Link(2)) > 0 Then
                Dim icon As String = starter_Icon(2).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                Dim link As String = starter_Link(2).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                pb_starter3.Location = New Point(li_pos + breite - 6 - 32, aktuelle_height + 4)
                If pb_starter3.Image IsNot Nothing Then pb_starter3.Image.Dispose()
                If File.Exists(icon) Then
                    pb_starter3.Image = Image.FromFile(icon)
                Else
                    pb_starter3.Image = extract_icon(link)
                End If

                ToolTip1.SetToolTip(pb_starter3, starter_Tooltip(2))
                pb_starter3.Visible = True
                pb_starter3.BringToFront()
            End If


            ' Moves below the first row; the second row, if drawn, starts exactly here.
            aktuelle_height = aktuelle_height + PictureBox_starter.Height

            ' Slots 4 to 6 share a second background strip, so the strip is shown if any one of
            ' their links is set.
            If Len(starter_Link(3)) > 0 Or Len(starter_Link(4)) > 0 Or Len(starter_Link(5)) > 0 Then
                PictureBox_starter2.Location = New Point(li_pos, aktuelle_height)
                PictureBox_starter2.Image = New Bitmap(My.Resources.W1_120x40_starter)
                PictureBox_starter2.Height = 40
                PictureBox_starter2.Width = breite

                PictureBox_starter2.Visible = True

                If Len(starter_Link(3)) > 0 Then
                    Dim icon As String = starter_Icon(3).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    Dim link As String = starter_Link(3).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    pb_starter4.Location = New Point(li_pos + 6, aktuelle_height + 4)
                    If pb_starter4.Image IsNot Nothing Then pb_starter4.Image.Dispose()
                    If File.Exists(icon) Then
                        pb_starter4.Image = Image.FromFile(icon)
                    Else
                        pb_starter4.Image = extract_icon(link)
                    End If

                    ToolTip1.SetToolTip(pb_starter4, starter_Tooltip(3))
                    pb_starter4.Visible = True
                    pb_starter4.BringToFront()
                End If
                If Len(starter_Link(4)) > 0 Then
                    Dim icon As String = starter_Icon(4).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    Dim link As String = starter_Link(4).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    pb_starter5.Location = New Point(CInt(li_pos + breite / 2 - 16), aktuelle_height + 4)
                    If pb_starter5.Image IsNot Nothing Then pb_starter5.Image.Dispose()
                    If File.Exists(icon) Then
                        pb_starter5.Image = Image.FromFile(icon)
                    Else
                        pb_starter5.Image = extract_icon(link)
                    End If
                    ToolTip1.SetToolTip(pb_starter5, starter_Tooltip(4))
                    pb_starter5.Visible = True
                    pb_starter5.BringToFront()
                End If
                If Len(starter_Link(5)) > 0 Then
                    Dim icon As String = starter_Icon(5).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    Dim link As String = starter_Link(5).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
                    pb_starter6.Location = New Point(li_pos + breite - 6 - 32, aktuelle_height + 4)
                    If pb_starter6.Image IsNot Nothing Then pb_starter6.Image.Dispose()
                    If File.Exists(icon) Then
                        pb_starter6.Image = Image.FromFile(icon)
                    Else
                        pb_starter6.Image = extract_icon(link)
                    End If

                    ToolTip1.SetToolTip(pb_starter6, starter_Tooltip(5))
                    pb_starter6.Visible = True
                    pb_starter6.BringToFront()
                End If

                ' Advances another 40 px only when the second row was drawn.
                aktuelle_height = aktuelle_height + PictureBox_starter2.Height
            End If

            aktuelle_height = aktuelle_height + zwischenabstand
        Else
            ' When the launcher is disabled, everything is hidden and aktuelle_height is left
            ' unchanged, so the following panels move up into the freed space.
            PictureBox_starter.Visible = False
            PictureBox_starter2.Visible = False
            pb_starter1.Visible = False
            pb_starter2.Visible = False
            pb_starter3.Visible = False
            pb_starter4.Visible = False
            pb_starter5.Visible = False
            pb_starter6.Visible = False

        End If

    End Sub
    '------------------------------------------------------------------------------------------------------------------

    Private Sub anzeigen_hardware()
        If hardware_anzeigen Then

            ' Same column wrap as the starter panel; the test reserves the panel's 180 px.
            If aktuelle_height + 180 > Scr_height - 50 And spalte = 0 Then
                ' The column switch is the same as in anzeigen_starter; whichever panel wraps
                ' first sets spalte to 1, and no later panel wraps again.
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25

            End If

            PictureBox_Hardware.Location = New Point(li_pos, aktuelle_height)
            PictureBox_Hardware.Image = New Bitmap(My.Resources.W1_120x180_hw)
            PictureBox_Hardware.Height = 180
            PictureBox_Hardware.Width = breite

            ' The list sits inside the 180 px background, 4 px in from each side (width breite -
            ' 8) and 17 px down from its top.
            ListBox_hardware.Location = New Point(li_pos + 4, aktuelle_height + 17)
            ListBox_hardware.Height = PictureBox_Hardware.Height - 16
            ListBox_hardware.Width = breite - 8
            ListBox_hardware.BringToFront()

            PictureBox_Hardware.Visible = True
            ListBox_hardware.Visible = True

            ' The layout position advances before Hardware_laden runs, so the next panel's
            ' position does not depend on how the list gets filled.
            aktuelle_height = aktuelle_height + PictureBox_Hardware.Height + zwischenabstand

            ' Runs each time the panel is laid out while enabled, not only once.
            Hardware_laden()


        Else
            ' A disabled panel consumes no height, just as in the launcher panel.
            PictureBox_Hardware.Visible = False
            ListBox_hardware.Visible = False

        End If

    End Sub
    '-----------------------------------------------------------------------------------------------------------


    Private Function AllScreenArea() As Rectangle
        ' Starts from an empty rectangle at (0,0), so the union always includes the origin.
        ' Example: monitors at (-1920,0,1920,1080) and (0,0,1920,1080) give (-1920,0,3840,1080).
        Dim screens() As Screen = Screen.AllScreens
        Dim area As New Rectangle
        For Each screen As Screen In screens
            area = Rectangle.Union(screen.Bounds, area)
        Next
        Return area
    End Function

    '---------------------------------------------------------------------------------------------------------------
    Private Sub Variable_laden()
        '---------------------------------Variablen laden---------------------------------------

        Dim xx As Integer = 0
        ' All settings go through this INI helper; each read passes a section, a key, a default
        ' returned when the key is absent, and a buffer size of 1024.
        Dim INIPara As New INIDatei

        INIPara.Pfad = My.Application.Info.DirectoryPath + "\TS-Viewer-Desktop.ini"
        ' A missing file is created by writing the marker 1. Because 1 is not 8, the key cleanup
        ' below then runs on the fresh file.
        If Not File.Exists(INIPara.Pfad) Then
            INIPara.WertSchreiben("Grundeinstellung", "TS-default", "1")
        End If
        ' Val reads the leading number of the text and yields 0 for text that does not start with
        ' a number; CInt turns it into an Integer. The same pattern parses every numeric setting
        ' below.
        xx = CInt(Val(INIPara.WertLesen("Grundeinstellung", "TS-default", "0", 1024)))
        ' Any marker other than 8 removes the twelve obsolete PNG address keys and then stores 8,
        ' so this cleanup runs only once per file.
        If xx <> 8 Then
            'ist dann ab Version 8 nicht mehr notwendig
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-0")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-1")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-2")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-3")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-4")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_1-5")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-0")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-1")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-2")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-3")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-4")
            INIPara.SchlüsselLöschen("AMS-Server", "PNG-Adresse1_2-5")
            INIPara.WertSchreiben("Grundeinstellung", "TS-default", "8")
        End If
        pos_x = CInt(Val(INIPara.WertLesen("Grundeinstellung", "TS-Posx", "100", 1024)))
        pos_y = CInt(Val(INIPara.WertLesen("Grundeinstellung", "TS-Posy", "100", 1024)))

        ' The gap may be 0 to 10 px. An out-of-range value is replaced by 10, not by the default
        ' 5; for example -3 becomes 10.
        zwischenabstand = CInt(Val(INIPara.WertLesen("Grundeinstellung", "Zwischenabstand", "5", 1024)))
        If zwischenabstand < 0 Or zwischenabstand > 10 Then zwischenabstand = 10

        xx = CInt(Val(INIPara.WertLesen("Grundeinstellung", "TS-Vordergrund", "1", 1024)))
        ' Every on/off setting in this method follows this pattern: 0, or text that is not a
        ' number (Val gives 0), means off, and any other number means on.
        If xx = 0 Then
            Int_Vordergrund = False
        Else
            Int_Vordergrund = True
        End If
        xx = CInt(Val(INIPara.WertLesen("Grundeinstellung", "Update", "1", 1024)))
        If xx = 0 Then
            suchen_nach_update = False
        Else
            suchen_nach_update = True
        End If


        ' Clearing first avoids duplicate entries when the settings are reloaded. Keys F0 to F7
        ' fill the eight entries in that order, each falling back to its panel name.
        myLB_struktur.Items.Clear()
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F0", "Uhr", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F1", "Stoppuhr", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F2", "Teamviewer", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F3", "System", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F4", "Traffic", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F5", "RadioEQ", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F6", "Starter", 1024))
        myLB_struktur.Items.Add(INIPara.WertLesen("Grundeinstellung", "F7", "Hardware", 1024))

        xx = CInt(Val(INIPara.WertLesen("Time", "anzeigen", "1", 1024)))
        If xx = 0 Then
            zeit_anzeigen = False
        Else
            zeit_anzeigen = True
        End If

        uhr_font = CInt(Val(INIPara.WertLesen("Time", "Zeit-Font", "0", 1024)))
        ' The clock font index must lie in 0..font_max; anything else falls back to 0.
        If uhr_font < 0 Or uhr_font > font_max Then uhr_font = 0
        '--------------------Time_gong für die Stoppuhr--------------------
        xx = CInt(Val(INIPara.WertLesen("Time", "Zeit_gong", "1", 1024)))
        If xx = 0 Then
            gong = False
        Else
            gong = True
        End If

        xx = CInt(Val(INIPara.WertLesen("Stoppuhr", "anzeigen", "1", 1024)))
        If xx = 0 Then
            stoppuhr_anzeigen = False
        Else
            stoppuhr_anzeigen = True
        End If

        xx = CInt(Val(INIPara.WertLesen("TS-Viewer", "anzeigen", "1", 1024)))
        If xx = 0 Then
            ts_pic_anzeigen = False
        Else
            ts_pic_anzeigen = True
        End If

        ' Kept as a string, so leading zeros in the number survive.
        ts_nr = INIPara.WertLesen("TS-Viewer", "TS-Nr1", "000000", 1024)
        ts_zoom = CInt(Val(INIPara.WertLesen("TS-Viewer", "TSzoom", "1", 1024)))
        ' Zoom must be 0, 1 or 2; an invalid value becomes 0 even though the default when the key
        ' is missing is 1.
        If ts_zoom < 0 Or ts_zoom > 2 Then ts_zoom = 0

        xx = CInt(Val(INIPara.WertLesen("TS-Viewer", "TSakustik", "1", 1024)))
        If xx = 0 Then
            ts_akustik = False
        Else
            ts_akustik = True
        End If

        ' Server, port, nickname and password are kept as strings without validation.
        ts_server = INIPara.WertLesen("TS-Viewer", "TS3-Server", "ts3.example", 1024)
        ts_port = INIPara.WertLesen("TS-Viewer", "TS3-Port", "9987", 1024)
        ts_nickname = INIPara.WertLesen("TS-Viewer", "TS3-Nickname", "Gast", 1024)
        ts_password = INIPara.WertLesen("TS-Viewer", "TS3-password", "YOUR_TS3_PASSWORD", 1024)

        xx = CInt(Val(INIPara.WertLesen("AMS-Server", "anzeigen", "1", 1024)))
        If xx = 0 Then
            ams_server_anzeigen = False
        Else
            ams_server_anzeigen = True
        End If

        ' The default passed is the field's current value, so a missing key leaves whatever the
        ' field already held.
        ams_server_png_adresse1 = INIPara.WertLesen("AMS-Server", "PNG-Adresse1", CStr(ams_server_png_adresse1), 1024)
        ams_server_link1 = INIPara.WertLesen("AMS-Server", "Link-Adresse1", CStr(ams_server_link1), 1024)
        ams_server_png_adresse2 = INIPara.WertLesen("AMS-Server", "PNG-Adresse2", CStr(ams_server_png_adresse2), 1024)
        ams_server_link2 = INIPara.WertLesen("AMS-Server", "Link-Adresse2", CStr(ams_server_link2), 1024)
        '------------------ Hidden-Files -------------------------
        xx = CInt(Val(INIPara.WertLesen("HiddenFiles", "anzeigen", "1", 1024)))
        If xx = 0 Then
            hidden_anzeigen = False
        Else
            hidden_anzeigen = True
        End If

        xx = CInt(Val(INIPara.WertLesen("Systeminfo", "anzeigen", "1", 1024)))
        If xx = 0 Then
            system_anzeigen = False
        Else
            system_anzeigen = True
        End If


        For xx = 0 To 5
            ' Six drive entries come from keys Systeminfo_Laufwerk1 to Systeminfo_Laufwerk6 and
            ' are stored trimmed and upper-cased; a missing key gives an empty string.
            Laufwerk_text(xx) = Trim(INIPara.WertLesen("Systeminfo", "Systeminfo_Laufwerk" & (xx + 1).ToString, "", 1024)).ToUpper

        Next

        ' The default adapter is the first instance name of the "Network Interface" performance
        ' counter category; an adapter set in the INI replaces it.
        Dim pcc As New PerformanceCounterCategory("Network Interface")
        Netzweradapter = pcc.GetInstanceNames()(0)
        Netzweradapter = INIPara.WertLesen("Systeminfo", "Systeminfo_Netzwerk", Netzweradapter, 1024).Trim
        '----------------------------------------------------------------------------------------
        xx = CInt(Val(INIPara.WertLesen("Traffic", "anzeigen", "1", 1024)))
        If xx = 0 Then
            traffic_anzeigen = False
        Else
            traffic_anzeigen = True
        End If

        ' Neither the diagram type nor the maximum download display value is range-checked here.
        traffic_diagramm_type = CInt(Val(INIPara.WertLesen("Traffic", "Type", "0", 1024)))

        traffic_max_download_anzeige = CInt(Val(INIPara.WertLesen("Traffic", "maxDownloadAnzeige", "0", 1024)))
        '------------------------------------------------------------------------------------------
        xx = CInt(Val(INIPara.WertLesen("Radio", "anzeigen", "1", 1024)))
        If xx = 0 Then
            radio_anzeigen = False
        Else
            radio_anzeigen = True
        End If


        ' Index 0 is a placeholder; real stations start at 1, and radio_sender_max holds the
        ' highest index in use.
        radio_senderliste_bezeichnung(0) = "x"
        radio_senderliste_link(0) = "x"
        radio_sender_max = 1

        radio_senderliste_bezeichnung(1) = INIPara.WertLesen("Radio", "Senderbezeichnung1", "Oe3", 1024)
        radio_senderliste_link(1) = INIPara.WertLesen("Radio", "Senderlink1", "http://mp3stream7.apasf.apa.at:8000", 1024)
        ' Slots 1 to 5 are always stored with built-in defaults. The count becomes the highest of
        ' those slots with a non-empty link, so an empty slot 3 still counts if slot 4 is set.
        If radio_senderliste_link(1).Length <> 0 Then radio_sender_max = 1

        radio_senderliste_bezeichnung(2) = INIPara.WertLesen("Radio", "Senderbezeichnung2", "Krone Hitradio", 1024)
        radio_senderliste_link(2) = INIPara.WertLesen("Radio", "Senderlink2", "http://onair-ha1.krone.at/kronehit-hd.mp3", 1024)
        If radio_senderliste_link(2).Length <> 0 Then radio_sender_max = 2

        radio_senderliste_bezeichnung(3) = INIPara.WertLesen("Radio", "Senderbezeichnung3", "88.6", 1024)
        radio_senderliste_link(3) = INIPara.WertLesen("Radio", "Senderlink3", "http://xapp2450489345c1000321-f-l.i.farm.core.cdn.streamfarm.net/radio_886/128k.mp3", 1024)
        If radio_senderliste_link(3).Length <> 0 Then radio_sender_max = 3

        radio_senderliste_bezeichnung(4) = INIPara.WertLesen("Radio", "Senderbezeichnung4", "Arabella Wien 92.9", 1024)
        radio_senderliste_link(4) = INIPara.WertLesen("Radio", "Senderlink4", "http://arabella.stream.kapper.net:8000/arabellavie", 1024)
        If radio_senderliste_link(4).Length <> 0 Then radio_sender_max = 4

        radio_senderliste_bezeichnung(5) = INIPara.WertLesen("Radio", "Senderbezeichnung5", "Radio Wien", 1024)
        radio_senderliste_link(5) = INIPara.WertLesen("Radio", "Senderlink5", "http://mp3stream2.apasf.apa.at:8000", 1024)
        If radio_senderliste_link(5).Length <> 0 Then radio_sender_max = 5
        '--------------------------------------------------------------------------------------------------
        For xx = 6 To 20
            ' Slots 6 to 20 are packed: only entries with both a name and a link are appended
            ' after the current maximum. Example: with five stations and only keys 7 and 9 set,
            ' they land at indexes 6 and 7, and the maximum becomes 7.
            Dim radio_bez As String = INIPara.WertLesen("Radio", "Senderbezeichnung" & xx.ToString, "", 1024)
            Dim radio_link As String = INIPara.WertLesen("Radio", "Senderlink" & xx.ToString, "", 1024)
            If radio_link.Length <> 0 And radio_bez.Length <> 0 Then
                radio_sender_max = radio_sender_max + 1
                radio_senderliste_bezeichnung(radio_sender_max) = radio_bez
                radio_senderliste_link(radio_sender_max) = radio_link

            End If
        Next
        '-------------------------------------------------------------------------------------------
        radio_sender_akt = CInt(Val(INIPara.WertLesen("Radio", "Aktuell", "1", 1024)))
        ' The selected station must lie between 1 and radio_sender_max; otherwise the first
        ' station is used.
        If radio_sender_akt > radio_sender_max Or radio_sender_akt < 1 Then radio_sender_akt = 1

        ' Volume must be 0 to 100; otherwise it falls back to 50.
        radio_volume = CInt(Val(INIPara.WertLesen("Radio", "Volume", "50", 1024)))
        If radio_volume > 100 Or radio_volume < 0 Then radio_volume = 50
        '-----------------------Equalizer------------------------------------------------------------
        xx = CInt(Val(INIPara.WertLesen("Equalizer", "anzeigen", "0", 1024)))
        If xx = 0 Then
            equalizer_anzeigen = False
        Else
            equalizer_anzeigen = True
        End If


        ' The on/off state is read without a range check, while balance is limited to -100..100
        ' and falls back to 0.
        equalizer_status = CInt(Val(INIPara.WertLesen("Equalizer", "EQ_on", "0", 1024)))
        equalizer_bal = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-Balance", "0", 1024)))
        If equalizer_bal > 100 Or equalizer_bal < -100 Then equalizer_bal = 0

        ' Each of the seven bands must lie within -15..15; an out-of-range value resets that band
        ' to 0.
        equalizer_1 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-1", "0", 1024)))
        If equalizer_1 > 15 Or equalizer_1 < -15 Then equalizer_1 = 0

        equalizer_2 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-2", "0", 1024)))
        If equalizer_2 > 15 Or equalizer_2 < -15 Then equalizer_2 = 0

        equalizer_3 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-3", "0", 1024)))
        If equalizer_3 > 15 Or equalizer_3 < -15 Then equalizer_3 = 0

        equalizer_4 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-4", "0", 1024)))
        If equalizer_4 > 15 Or equalizer_4 < -15 Then equalizer_4 = 0

        equalizer_5 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-5", "0", 1024)))
        If equalizer_5 > 15 Or equalizer_5 < -15 Then equalizer_5 = 0

        equalizer_6 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-6", "0", 1024)))
        If equalizer_6 > 15 Or equalizer_6 < -15 Then equalizer_6 = 0

        equalizer_7 = CInt(Val(INIPara.WertLesen("Equalizer", "EQ-7", "0", 1024)))
        If equalizer_7 > 15 Or equalizer_7 < -15 Then equalizer_7 = 0

        ' The accepted range is 30 to 100, so 20, for example, falls back to 50.
        test_volume = CInt(Val(INIPara.WertLesen("Test", "Volume", "50", 1024)))
        If test_volume > 100 Or test_volume < 30 Then test_volume = 50
        '-------------------------------------------------------------------------------------
        xx = CInt(Val(INIPara.WertLesen("Starter", "anzeigen", "1", 1024)))
        If xx = 0 Then
            starter_anzeigen = False
        Else
            starter_anzeigen = True
        End If

        ' Each launcher slot reads its link first, because the tooltip's default is that link
        ' string. Slots 1 and 2 default to shortcuts under the install folder, slot 3 defaults to
        ' the file explorer with a parameter, and slots 4 to 6 default to empty, so the second
        ' launcher row is hidden unless configured.
        starter_Link(0) = INIPara.WertLesen("Starter", "Starter1_link", "%Application_Path%\Starter\SSD\Lautsprecher.lnk", 1024)
        starter_Parameter(0) = INIPara.WertLesen("Starter", "Starter1_parameter", "", 1024)
        starter_Tooltip(0) = INIPara.WertLesen("Starter", "Starter1_Tooltip", starter_Link(0), 1024)
        starter_Icon(0) = INIPara.WertLesen("Starter", "Starter1_icon", "%Application_Path%\Starter\_Speaker.ico", 1024)

        starter_Link(1) = INIPara.WertLesen("Starter", "Starter2_link", "%Application_Path%\Starter\SSD\Headset.lnk", 1024)
        starter_Parameter(1) = INIPara.WertLesen("Starter", "Starter2_parameter", "", 1024)
        starter_Tooltip(1) = INIPara.WertLesen("Starter", "Starter2_Tooltip", starter_Link(1), 1024)
        starter_Icon(1) = INIPara.WertLesen("Starter", "Starter2_icon", "%Application_Path%\Starter\_Headphone.ico", 1024)


        starter_Link(2) = INIPara.WertLesen("Starter", "Starter3_link", "c:\Windows\explorer.exe", 1024)
        starter_Parameter(2) = INIPara.WertLesen("Starter", "Starter3_parameter", "/e,C:\", 1024)
        starter_Tooltip(2) = INIPara.WertLesen("Starter", "Starter3_Tooltip", starter_Link(2), 1024)
        ' An empty icon path fails File.Exists in anzeigen_starter, so this slot's icon is taken
        ' from its link instead.
        starter_Icon(2) = INIPara.WertLesen("Starter", "Starter3_icon", "", 1024)


        starter_Link(3) = INIPara.WertLesen("Starter", "Starter4_link", "", 1024)
        starter_Parameter(3) = INIPara.WertLesen("Starter", "Starter4_parameter", "", 1024)
        starter_Tooltip(3) = INIPara.WertLesen("Starter", "Starter4_Tooltip", starter_Link(3), 1024)
        starter_Icon(3) = INIPara.WertLesen("Starter", "Starter4_icon", "", 1024)

        starter_Link(4) = INIPara.WertLesen("Starter", "Starter5_link", "", 1024)
        starter_Parameter(4) = INIPara.WertLesen("Starter", "Starter5_parameter", "", 1024)
        starter_Tooltip(4) = INIPara.WertLesen("Starter", "Starter5_Tooltip", starter_Link(4), 1024)
        starter_Icon(4) = INIPara.WertLesen("Starter", "Starter5_icon", "", 1024)

        starter_Link(5) = INIPara.WertLesen("Starter", "Starter6_link", "", 1024)
        starter_Parameter(5) = INIPara.WertLesen("Starter", "Starter6_parameter", "", 1024)
        starter_Tooltip(5) = INIPara.WertLesen("Starter", "Starter6_Tooltip", starter_Link(5), 1024)
        starter_Icon(5) = INIPara.WertLesen("Starter", "Starter6_icon", "", 1024)
        '---------------------------------------------------------------------------
        xx = CInt(Val(INIPara.WertLesen("Hardware", "anzeigen", "1", 1024)))
        If xx = 0 Then
            hardware_anzeigen = False
        Else
            hardware_anzeigen = True
        End If

    End Sub


End Class
