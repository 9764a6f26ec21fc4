' Saves the widget's settings to an INI file beside the executable and, on each tick of the
' refresh timer, downloads remote status images, crops and rearranges them, and shows them in the
' form's picture boxes. Variable_speichern reads the form's shared setting fields and writes them
' section by section, storing each Boolean as 0 or 1. The tick handler calls TS_Bild_laden, then
' Info_Bild_laden, then AMS_Bild_laden when it is enabled; each one downloads synchronously with
' its own WebClient and shows a no-connection state when the download or decode fails.
' TS_Bild_laden keeps the previous image so that Image_Vergleich can compare a fixed pixel region
' and play a sound when it changes.
Partial Public Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Writes settings only when einstellungen_speichern is 1 and otherwise returns without
    ''' touching the file; each key is written separately through WertSchreiben, so the file
    ''' reflects the field values at the moment of the call.
    ''' </summary>
    Private Sub Variable_speichern()


        ' Scratch value reused for every Boolean flag: it is reset to 0, set to 1 when the flag is
        ' True, then written, so True is stored as "1" and False as "0".
        Dim Int_speicher As Integer
        Dim myini_datei As New INIDatei

        If einstellungen_speichern = 1 Then

            ' The file lives in the executable's directory, so the settings belong to the
            ' installation folder rather than to a user profile.
            myini_datei.Pfad = My.Application.Info.DirectoryPath + "\TS-Viewer-Desktop.ini"

            'Grundeinstellung
            myini_datei.WertSchreiben("Grundeinstellung", "TS-Posx", CStr(pos_x))
            myini_datei.WertSchreiben("Grundeinstellung", "TS-Posy", CStr(pos_y))
            myini_datei.WertSchreiben("Grundeinstellung", "Zwischenabstand", CStr(zwischenabstand))


            Int_speicher = 0
            If Int_Vordergrund Then Int_speicher = 1
            myini_datei.WertSchreiben("Grundeinstellung", "TS-Vordergrund", CStr(Int_speicher))

            Int_speicher = 0
            If suchen_nach_update Then Int_speicher = 1
            myini_datei.WertSchreiben("Grundeinstellung", "Update", CStr(Int_speicher))

            ' Each list entry is trimmed and stored under the key F0, F1, ... in list order, so
            ' three entries give F0, F1 and F2.
            For a As Integer = 0 To myLB_struktur.Items.Count - 1
                myini_datei.WertSchreiben("Grundeinstellung", "F" + a.ToString, Trim(myLB_struktur.Items(a).ToString))
            Next

            ' Time -------------------------------------------------
            Int_speicher = 0
            If zeit_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Time", "anzeigen", CStr(Int_speicher))

            myini_datei.WertSchreiben("Time", "Zeit-Font", CStr(uhr_font))

            Int_speicher = 0
            If gong Then Int_speicher = 1
            myini_datei.WertSchreiben("Time", "Zeit_gong", CStr(Int_speicher))


            ' Stoppuhr --------------------------------------------
            Int_speicher = 0
            If stoppuhr_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Stoppuhr", "anzeigen", CStr(Int_speicher))

            ' TS-Viewer -------------------------------------------
            Int_speicher = 0
            If ts_pic_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("TS-Viewer", "anzeigen", CStr(Int_speicher))

            ' ts_nr is the same value that TS_Bild_laden puts into its download address.
            myini_datei.WertSchreiben("TS-Viewer", "TS-Nr1", Trim(ts_nr))

            ' ts_zoom selects the crop layout in TS_Bild_laden: 0, 1, or any other value.
            myini_datei.WertSchreiben("TS-Viewer", "TSzoom", CStr(ts_zoom))

            Int_speicher = 0
            If ts_akustik Then Int_speicher = 1
            myini_datei.WertSchreiben("TS-Viewer", "TSakustik", CStr(Int_speicher))


            ' TS3-Account -----------------------------------------------------------------------------------
            myini_datei.WertSchreiben("TS-Viewer", "TS3-Server", ts_server)
            myini_datei.WertSchreiben("TS-Viewer", "TS3-Port", ts_port)
            myini_datei.WertSchreiben("TS-Viewer", "TS3-Nickname", ts_nickname)
            myini_datei.WertSchreiben("TS-Viewer", "TS3-password", ts_password)

            ' AMS-Server -------------------------------------------
            Int_speicher = 0
            If ams_server_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("AMS-Server", "anzeigen", CStr(Int_speicher))

            myini_datei.WertSchreiben("AMS-Server", "PNG-Adresse1", CStr(ams_server_png_adresse1))
            myini_datei.WertSchreiben("AMS-Server", "Link-Adresse1", CStr(ams_server_link1))

            myini_datei.WertSchreiben("AMS-Server", "PNG-Adresse2", CStr(ams_server_png_adresse2))
            myini_datei.WertSchreiben("AMS-Server", "Link-Adresse2", CStr(ams_server_link2))


            ' HiddenFiles --------------------------------------------------------------
            Int_speicher = 0
            If hidden_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("HiddenFiles", "anzeigen", CStr(Int_speicher))


            ' Systeminfo --------------------------------------------------------------
            Int_speicher = 0
            If system_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Systeminfo", "anzeigen", CStr(Int_speicher))
            ' Laufwerk_text (0 bis 5)
            For vv As Integer = 0 To 5
                ' The six drive texts at array indices 0 to 5 are stored one-based, as
                ' Systeminfo_Laufwerk1 to Systeminfo_Laufwerk6.
                myini_datei.WertSchreiben("Systeminfo", "Systeminfo_Laufwerk" & (vv + 1).ToString, Laufwerk_text(vv))
            Next
            myini_datei.WertSchreiben("Systeminfo", "Systeminfo_Netzwerk", Netzweradapter)

            ' Traffic-in-out
            Int_speicher = 0
            If traffic_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Traffic", "anzeigen", CStr(Int_speicher))
            myini_datei.WertSchreiben("Traffic", "Type", CStr(traffic_diagramm_type))
            myini_datei.WertSchreiben("Traffic", "maxDownloadAnzeige", CStr(traffic_max_download_anzeige))

            ' Radio
            Int_speicher = 0
            If radio_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Radio", "anzeigen", CStr(Int_speicher))
            myini_datei.WertSchreiben("Radio", "Aktuell", CStr(radio_sender_akt))

            myini_datei.WertSchreiben("Radio", "Volume", CStr(radio_volume))
            ' Writes a fixed descriptive entry into the file that states the station limit.
            myini_datei.WertSchreiben("Radio", "Senderbezeichnung Info", "max. 20 Sender #1 bis #20")
            ' The radio arrays are read from index 1 to 20, so index 0 of each is not saved;
            ' station 7 goes to Senderbezeichnung7 and Senderlink7.
            For zz As Integer = 1 To 20
                myini_datei.WertSchreiben("Radio", "Senderbezeichnung" + zz.ToString, radio_senderliste_bezeichnung(zz))
                myini_datei.WertSchreiben("Radio", "Senderlink" + zz.ToString, radio_senderliste_link(zz))
            Next

            ' Equalizer
            Int_speicher = 0
            If equalizer_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Equalizer", "anzeigen", CStr(Int_speicher))
            myini_datei.WertSchreiben("Equalizer", "EQ_on", CStr(equalizer_status))
            myini_datei.WertSchreiben("Equalizer", "EQ-Balance", CStr(equalizer_bal))

            myini_datei.WertSchreiben("Equalizer", "EQ-1", CStr(equalizer_1))
            myini_datei.WertSchreiben("Equalizer", "EQ-2", CStr(equalizer_2))
            myini_datei.WertSchreiben("Equalizer", "EQ-3", CStr(equalizer_3))
            myini_datei.WertSchreiben("Equalizer", "EQ-4", CStr(equalizer_4))
            myini_datei.WertSchreiben("Equalizer", "EQ-5", CStr(equalizer_5))
            myini_datei.WertSchreiben("Equalizer", "EQ-6", CStr(equalizer_6))
            myini_datei.WertSchreiben("Equalizer", "EQ-7", CStr(equalizer_7))

            ' Test
            myini_datei.WertSchreiben("Test", "Volume", CStr(test_volume))

            ' Starter -------------------------------------------------------------------------
            Int_speicher = 0
            If starter_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Starter", "anzeigen", CStr(Int_speicher))

            ' Starter slots 0 to 5 map to the keys Starter1 to Starter6, each with its link,
            ' parameter, tooltip and icon.
            myini_datei.WertSchreiben("Starter", "Starter1_link", starter_Link(0))
            myini_datei.WertSchreiben("Starter", "Starter1_parameter", starter_Parameter(0))
            myini_datei.WertSchreiben("Starter", "Starter1_Tooltip", starter_Tooltip(0))
            myini_datei.WertSchreiben("Starter", "Starter1_icon", starter_Icon(0))

            myini_datei.WertSchreiben("Starter", "Starter2_link", starter_Link(1))
            myini_datei.WertSchreiben("Starter", "Starter2_parameter", starter_Parameter(1))
            myini_datei.WertSchreiben("Starter", "Starter2_Tooltip", starter_Tooltip(1))
            myini_datei.WertSchreiben("Starter", "Starter2_icon", starter_Icon(1))

            myini_datei.WertSchreiben("Starter", "Starter3_link", starter_Link(2))
            myini_datei.WertSchreiben("Starter", "Starter3_parameter", starter_Parameter(2))
            myini_datei.WertSchreiben("Starter", "Starter3_Tooltip", starter_Tooltip(2))
            myini_datei.WertSchreiben("Starter", "Starter3_icon", starter_Icon(2))

            myini_datei.WertSchreiben("Starter", "Starter4_link", starter_Link(3))
            myini_datei.WertSchreiben("Starter", "Starter4_parameter", starter_Parameter(3))
            myini_datei.WertSchreiben("Starter", "Starter4_Tooltip", starter_Tooltip(3))
            myini_datei.WertSchreiben("Starter", "Starter4_icon", starter_Icon(3))

            myini_datei.WertSchreiben("Starter", "Starter5_link", starter_Link(4))
            myini_datei.WertSchreiben("Starter", "Starter5_parameter", starter_Parameter(4))
            myini_datei.WertSchreiben("Starter", "Starter5_Tooltip", starter_Tooltip(4))
            myini_datei.WertSchreiben("Starter", "Starter5_icon", starter_Icon(4))

            myini_datei.WertSchreiben("Starter", "Starter6_link", starter_Link(5))
            myini_datei.WertSchreiben("Starter", "Starter6_parameter", starter_Parameter(5))
            myini_datei.WertSchreiben("Starter", "Starter6_Tooltip", starter_Tooltip(5))
            myini_datei.WertSchreiben("Starter", "Starter6_icon", starter_Icon(5))


            ' Hardware
            Int_speicher = 0
            If hardware_anzeigen Then Int_speicher = 1
            myini_datei.WertSchreiben("Hardware", "anzeigen", CStr(Int_speicher))

        End If

    End Sub

    Private Sub PictureBox_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_close.Click
        Me.Close()

    End Sub

    Private Sub PictureBox_einstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_einstellungen.Click
        ' Shows the default instance of Form_Optionen non-modally, so this form keeps running and
        ' refreshing while the options window is open.
        My.Forms.Form_Optionen.Show()

    End Sub


    ''' <summary>
    ''' Runs on the UI thread, and each called method uses the blocking DownloadData, so the form
    ''' does not respond until every download has finished or failed. The AMS image is fetched only
    ''' when ams_server_anzeigen is True.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1_ts_refresh.Tick

        TS_Bild_laden()
        Info_Bild_laden()

        If ams_server_anzeigen Then
            AMS_Bild_laden()
        End If
    End Sub

    ''' <summary>
    ''' Downloads the server signature image, cuts it to the layout chosen by ts_zoom and shows it.
    ''' From the second successful load on, it compares the new image with the previous one to
    ''' decide whether to play a change sound.
    ''' </summary>
    Private Sub TS_Bild_laden()

        Dim tsclient As New Net.WebClient
        ' Records which layout was built (1, 3 or 2) so that Image_Vergleich picks the matching
        ' pixel region.
        Dim image_vergleich_variante As Integer = 0
        Dim PictureBox_vergleich_server As New PictureBox

        ' A throwaway PictureBox holds a reference to the current image before it is replaced, so
        ' the old image can be compared with the new one and disposed afterwards.
        PictureBox_vergleich_server.Image = PictureBox_Server.Image


        ' ts_nr is inserted untrimmed, so the stored value decides which server image is fetched.
        ts_url = "https://www.tsviewer.com/promotion/dynamic_sig/sig.php/clan120x283_all/" & ts_nr & ".png"

        Try

            ' Any failure from here through the cropping, such as no network or a source too small
            ' for a crop rectangle, jumps to the Catch. The Catch only shows the three
            ' no-connection labels and leaves the last image in place.
            Dim theData As Byte() = tsclient.DownloadData(ts_url)
            Dim ms As New System.IO.MemoryStream(theData)
            Dim bild As Image = Image.FromStream(ms)

            Label_no_con1.Visible = False
            Label_no_con2.Visible = False
            Label_no_con3.Visible = False

            ' The height is first taken from the raw image, then overwritten below with the height
            ' of the layout that was built.
            PictureBox_Server.Height = bild.Height
            PictureBox_Server.Width = breite

            ' Layout 0 keeps the top 120×259 pixels unchanged; a smaller source makes Clone throw,
            ' which ends in the Catch.
            If ts_zoom = 0 Then
                Dim bmp = New Bitmap(bild) 'your original image
                Dim rect = New Rectangle(0, 0, 120, 259)
                Dim cropImage As Bitmap = bmp.Clone(rect, bmp.PixelFormat)
                Dim bm As New Bitmap(cropImage.Width, cropImage.Height)
                Dim gm As Graphics = Graphics.FromImage(bm)
                gm.DrawImage(cropImage, 0, 0)
                PictureBox_Server.Height = cropImage.Height
                PictureBox_Server.Image = bm
                gm.Dispose() : cropImage.Dispose() : bmp.Dispose()
                image_vergleich_variante = 1
            ElseIf ts_zoom = 1 Then
                Dim bmp = New Bitmap(bild) 'your original image
                ' Layout 1 stacks three bands, source rows 0–16, 53–103 and 159–257, into one
                ' 120×167 picture (17 + 51 + 99).
                Dim rect1 = New Rectangle(0, 0, 120, 17)
                Dim cropImage1 As Bitmap = bmp.Clone(rect1, bmp.PixelFormat)
                Dim rect2 = New Rectangle(0, 53, 120, 51)
                Dim cropImage2 As Bitmap = bmp.Clone(rect2, bmp.PixelFormat)
                Dim rect3 = New Rectangle(0, 159, 120, 99)
                Dim cropImage3 As Bitmap = bmp.Clone(rect3, bmp.PixelFormat)

                ' The target height is the sum of the three bands, and each band is drawn directly
                ' below the one before it.
                Dim bm As New Bitmap(cropImage1.Width, cropImage1.Height + cropImage2.Height + cropImage3.Height)
                Dim gm As Graphics = Graphics.FromImage(bm)

                gm.DrawImage(cropImage1, 0, 0)
                gm.DrawImage(cropImage2, 0, cropImage1.Height)
                gm.DrawImage(cropImage3, 0, cropImage1.Height + cropImage2.Height)

                PictureBox_Server.Height = cropImage1.Height + cropImage2.Height + cropImage3.Height
                PictureBox_Server.Image = bm
                gm.Dispose() : cropImage1.Dispose() : cropImage2.Dispose() : cropImage3.Dispose() : bmp.Dispose()
                image_vergleich_variante = 3
            Else
                Dim bmp = New Bitmap(bild) 'your original image
                Dim rect1 = New Rectangle(0, 0, 120, 17)
                Dim cropImage1 As Bitmap = bmp.Clone(rect1, bmp.PixelFormat)
                Dim rect2 = New Rectangle(0, 53, 120, 51)
                Dim cropImage2 As Bitmap = bmp.Clone(rect2, bmp.PixelFormat)
                ' Layout 2 takes a 100×80 area starting at x 3 for the third band and enlarges it
                ' by 1.4 to 140×112, so the result is 17 + 51 + 112 = 180 pixels high.
                Dim rect3 = New Rectangle(3, 159, 100, 80)
                Dim cropImage3 As Bitmap = bmp.Clone(rect3, bmp.PixelFormat)

                Dim Image3_groesse As New Bitmap(CInt(cropImage3.Width * 1.4), CInt(cropImage3.Height * 1.4))

                Dim Image3_vergrößert As Graphics = Graphics.FromImage(Image3_groesse)
                ' The scaled band is drawn one pixel wider and taller than its target bitmap, so
                ' it reaches the right and bottom edges.
                Image3_vergrößert.DrawImage(cropImage3, 0, 0, Image3_groesse.Width + 1, Image3_groesse.Height + 1)

                ' The canvas is only 120 wide, the width of the first band, so the 140-wide
                ' enlarged band is cut off on the right.
                Dim bm As New Bitmap(cropImage1.Width, cropImage1.Height + cropImage2.Height + Image3_groesse.Height)
                Dim gm As Graphics = Graphics.FromImage(bm)

                gm.DrawImage(cropImage1, 0, 0)
                gm.DrawImage(cropImage2, 0, cropImage1.Height)
                gm.DrawImage(Image3_groesse, 0, cropImage1.Height + cropImage2.Height)

                PictureBox_Server.Height = cropImage1.Height + cropImage2.Height + Image3_groesse.Height
                PictureBox_Server.Image = bm
                gm.Dispose() : Image3_vergrößert.Dispose() : Image3_groesse.Dispose()
                cropImage1.Dispose() : cropImage2.Dispose() : cropImage3.Dispose() : bmp.Dispose()
                image_vergleich_variante = 2

            End If
            ' The decoded download is no longer needed once the cropped copy is shown.
            bild.Dispose()

            ' The first successful load only clears first_start, so no sound plays when the
            ' program starts.
            If first_start Then
                first_start = False
            Else

                ' A sound is considered only when ts_akustik is on and is_mp3 is False.
                If ts_akustik Then
                    If is_mp3 = False Then
                        'Image vergleichen über alte Variable PictureBox_vergleich_server
                        If Image_Vergleich(PictureBox_Server.Image, PictureBox_vergleich_server.Image, image_vergleich_variante) = False Then

                            ' Runs when Image_Vergleich reports a difference. mp3_abspielen
                            ' returns the clip length in seconds, which is raised to at least 10,
                            ' so a 4-second clip gives a 10000 ms timer and a 25-second clip gives
                            ' 25000 ms.
                            mp3_dauer_in_sek = mp3_abspielen("ts_change.mp3")
                            If mp3_dauer_in_sek <= 10 Then mp3_dauer_in_sek = 10
                            ' Disabling the timer before changing Interval and enabling it again
                            ' restarts the countdown with the new length.
                            Timer4_stop_mp3.Enabled = False
                            Timer4_stop_mp3.Interval = CInt(mp3_dauer_in_sek * 1000)
                            Timer4_stop_mp3.Enabled = True
                        End If
                    End If
                End If

            End If
            ' The previous image is released here, after the new one is shown and compared.
            If PictureBox_vergleich_server.Image IsNot Nothing Then PictureBox_vergleich_server.Image.Dispose()

        Catch ex As Exception
            Label_no_con1.Visible = True
            Label_no_con2.Visible = True
            Label_no_con3.Visible = True
        End Try
        tsclient.Dispose()

    End Sub

    ''' <summary>
    ''' Downloads one or two server status images, crops three small areas from each, shrinks them
    ''' to 80 percent and draws them onto a background bitmap from the resources. The first server
    ''' goes in the top row and the second 20 pixels lower.
    ''' </summary>
    Private Sub AMS_Bild_laden()

        Dim tsclient As New Net.WebClient

        ' With no first address nothing is downloaded and the current picture stays; the second
        ' address is never used on its own.
        If Len(ams_server_png_adresse1) = 0 Then
            Exit Sub
        End If

        Try
            Dim theData As Byte() = tsclient.DownloadData(ams_server_png_adresse1)
            Dim ms As New System.IO.MemoryStream(theData)
            Dim bild As Image = Image.FromStream(ms)

            Label_no_con_ams.Visible = False
            PictureBox_AMS.Height = bild.Height
            PictureBox_AMS.Width = breite

            Dim bmp = New Bitmap(bild)

            ' Each area is cloned and scaled by 0.8 with CInt rounding: 110×18 becomes 88×14,
            ' 35×18 becomes 28×14, and 12×13 becomes 10×10.
            Dim rect0 = New Rectangle(5, 6, 110, 18)
            Dim cropImage0 As Bitmap = bmp.Clone(rect0, bmp.PixelFormat)
            Dim zeile0_neu_x As Integer = CInt(cropImage0.Width * 0.8)
            Dim zeile0_neu_y As Integer = CInt(cropImage0.Height * 0.8)
            Dim bm0 As New Bitmap(zeile0_neu_x, zeile0_neu_y)
            Dim gm0 As Graphics = Graphics.FromImage(bm0)
            gm0.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            gm0.DrawImage(cropImage0, New Rectangle(0, 0, zeile0_neu_x, zeile0_neu_y))

            Dim rect1 = New Rectangle(65, 33, 35, 18)
            Dim cropImage As Bitmap = bmp.Clone(rect1, bmp.PixelFormat)
            Dim zeile1_neu_x As Integer = CInt(cropImage.Width * 0.8)
            Dim zeile1_neu_y As Integer = CInt(cropImage.Height * 0.8)
            Dim bm As New Bitmap(zeile1_neu_x, zeile1_neu_y)
            Dim gm As Graphics = Graphics.FromImage(bm)
            gm.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            gm.DrawImage(cropImage, New Rectangle(0, 0, zeile1_neu_x, zeile1_neu_y))

            Dim rect2 = New Rectangle(158, 40, 12, 13)
            Dim cropImage2 As Bitmap = bmp.Clone(rect2, bmp.PixelFormat)
            Dim neu_breite2 As Integer = CInt(cropImage2.Width * 0.8)
            Dim neu_Höhe2 As Integer = CInt(cropImage2.Height * 0.8)
            Dim bm2 As New Bitmap(neu_breite2, neu_Höhe2)
            Dim gm2 As Graphics = Graphics.FromImage(bm2)
            gm2.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            gm2.DrawImage(cropImage2, New Rectangle(0, 0, neu_breite2, neu_Höhe2))

            'Hintergrund laden
            Dim bild1 As New Bitmap(My.Resources.W1_120x50_ark)
            ' bild1 is a new Bitmap copied from the resource, so drawing through grafik leaves the
            ' resource image unchanged.
            Dim grafik As Graphics = Graphics.FromImage(bild1)

            ' Drawing the image
            grafik.DrawImage(bm0, 8, 6)
            grafik.DrawImage(bm, 70, 7)
            ' The icon is right-aligned: with breite 120, the 10-wide icon lands at x 105, five
            ' pixels from the edge.
            grafik.DrawImage(bm2, breite - bm2.Width - 5, 9)

            ' The old picture is disposed before bild1 replaces it; bild1 stays in use as the
            ' displayed image and is not disposed here.
            PictureBox_AMS.Image.Dispose()
            PictureBox_AMS.Image = bild1
            gm0.Dispose() : gm.Dispose() : gm2.Dispose() : bm0.Dispose() : bm.Dispose() : bm2.Dispose()
            cropImage0.Dispose() : cropImage.Dispose() : cropImage2.Dispose() : bmp.Dispose() : bild.Dispose()

            ' Len returns 0 for an empty address, which converts to False, so the second server is
            ' drawn only when an address is present.
            If Len(ams_server_png_adresse2) Then
                ' A failure in this second download or decode goes to the same Catch, after the
                ' first server's row has already been shown.
                Dim theData2 As Byte() = tsclient.DownloadData(ams_server_png_adresse2)
                Dim ms2 As New System.IO.MemoryStream(theData2)

                Dim bild2 As Image = Image.FromStream(ms2)
                Dim bmp2 = New Bitmap(bild2)
                Dim rect0b = New Rectangle(5, 6, 110, 18)
                Dim cropImage0b As Bitmap = bmp2.Clone(rect0b, bmp2.PixelFormat)
                Dim zeile0_neu_xb As Integer = CInt(cropImage0b.Width * 0.8)
                Dim zeile0_neu_yb As Integer = CInt(cropImage0b.Height * 0.8)
                Dim bm0b As New Bitmap(zeile0_neu_xb, zeile0_neu_yb)
                Dim gm0b As Graphics = Graphics.FromImage(bm0b)
                gm0b.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                gm0b.DrawImage(cropImage0b, New Rectangle(0, 0, zeile0_neu_xb, zeile0_neu_yb))

                Dim rect1b = New Rectangle(65, 33, 35, 18)
                Dim cropImageb As Bitmap = bmp2.Clone(rect1b, bmp2.PixelFormat)
                Dim zeile1_neu_xb As Integer = CInt(cropImageb.Width * 0.8)
                Dim zeile1_neu_yb As Integer = CInt(cropImageb.Height * 0.8)
                Dim bmb As New Bitmap(zeile1_neu_xb, zeile1_neu_yb)
                Dim gmb As Graphics = Graphics.FromImage(bmb)
                gmb.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                gmb.DrawImage(cropImageb, New Rectangle(0, 0, zeile1_neu_xb, zeile1_neu_yb))

                Dim rect2b = New Rectangle(158, 40, 12, 13)
                Dim cropImage2b As Bitmap = bmp2.Clone(rect2b, bmp2.PixelFormat)
                Dim neu_breite2b As Integer = CInt(cropImage2b.Width * 0.8)
                Dim neu_Höhe2b As Integer = CInt(cropImage2b.Height * 0.8)
                Dim bm2b As New Bitmap(neu_breite2b, neu_Höhe2b)
                Dim gm2b As Graphics = Graphics.FromImage(bm2b)
                gm2b.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                gm2b.DrawImage(cropImage2b, New Rectangle(0, 0, neu_breite2b, neu_Höhe2b))

                ' The second server gets the same crops and scaling, drawn 20 pixels lower (y 26,
                ' 27 and 29 instead of 6, 7 and 9).
                grafik.DrawImage(bm0b, 8, 26)
                grafik.DrawImage(bmb, 70, 27)
                grafik.DrawImage(bm2b, breite - bm2b.Width - 5, 29)

                PictureBox_AMS.Image = bild1
                gm0b.Dispose() : gmb.Dispose() : gm2b.Dispose() : bm0b.Dispose() : bmb.Dispose() : bm2b.Dispose()
                cropImage0b.Dispose() : cropImageb.Dispose() : cropImage2b.Dispose() : bmp2.Dispose() : bild2.Dispose()

            End If
            ' grafik is released only after both rows are drawn, because the second server's bands
            ' reuse it.
            grafik.Dispose()

            'Original Grösse

            PictureBox_AMS.Height = 50
            ' Whatever size was downloaded, the box ends at height 50 and the form width breite.
            PictureBox_AMS.Width = breite

        Catch ex As Exception
            ' The Catch applies the same fixed size and puts the exception text into the tooltip
            ' of the no-connection label.
            PictureBox_AMS.Height = 50
            PictureBox_AMS.Width = breite
            Label_no_con_ams.Visible = True
            ToolTip1.SetToolTip(Label_no_con_ams, ex.Message)

        End Try
        tsclient.Dispose()

    End Sub

    ''' <summary>
    ''' Fetches an info image from TSViewer_update_url joined with info_adresse and shows its top
    ''' 120×80 area. Success or failure is tracked in info so that neu_anzeigen is raised only when
    ''' that state changes.
    ''' </summary>
    Private Sub Info_Bild_laden()


        Dim tsclient As New Net.WebClient

        ' The box is made visible before each attempt, so a working download reappears after an
        ' earlier failure hid it.
        PictureBox_Info.Visible = True

        Try
            Dim theData As Byte() = tsclient.DownloadData(TSViewer_update_url & info_adresse)
            Dim ms As New System.IO.MemoryStream(theData)
            Dim bild As Image = Image.FromStream(ms)

            PictureBox_Info.Height = bild.Height
            PictureBox_Info.Width = breite

            Dim bmp = New Bitmap(bild) 'your original image
            Dim rect = New Rectangle(0, 0, 120, 80)
            Dim cropImage As Bitmap = bmp.Clone(rect, bmp.PixelFormat)
            Dim bm As New Bitmap(cropImage.Width, cropImage.Height)
            Dim gm As Graphics = Graphics.FromImage(bm)
            gm.DrawImage(cropImage, 0, 0)
            PictureBox_Info.Height = cropImage.Height
            ' The previous bitmap is disposed before it is replaced, so each tick releases the
            ' last one.
            If PictureBox_Info.Image IsNot Nothing Then PictureBox_Info.Image.Dispose()
            PictureBox_Info.Image = bm
            gm.Dispose() : cropImage.Dispose() : bmp.Dispose() : bild.Dispose()

            ' info is 1 after a success and 2 after a failure; neu_anzeigen is set to 1 only on a
            ' change, for example from 0 or 2 to 1, and not on repeated successes.
            If info <> 1 Then
                neu_anzeigen = 1
            End If
            info = 1
        Catch ex As Exception
            PictureBox_Info.Visible = False
            ' Likewise, a repeated failure leaves neu_anzeigen alone, while the first failure at
            ' start or after a success sets it.
            If info <> 2 Then
                neu_anzeigen = 1
            End If
            info = 2

        End Try
        tsclient.Dispose()
    End Sub

    ''' <summary>
    ''' Compares two images pixel by pixel inside a fixed rectangle and returns True when every
    ''' pixel there matches. Both inputs are first copied into new Bitmaps, so GetPixel can be used
    ''' whatever the image type.
    ''' </summary>
    Public Function Image_Vergleich(ByVal img1 As Image, ByVal img2 As Image, ByVal variante As Integer)
        Dim bm1 As New Bitmap(img1)
        Dim bm2 As New Bitmap(img2)
        Dim start_x1 As Integer
        Dim start_y1 As Integer
        Dim end_x2 As Integer
        Dim end_y2 As Integer

        ' Layout 1 (ts_zoom 0, uncropped) checks x 72–103 and y 84–94, 32×11 = 352 pixels; layouts
        ' 2 and 3 check x 72–119 and y 47–60, 672 pixels. In the stacked layouts, rows 17–67 come
        ' from source rows 53–103, so y 47–60 covers source rows 83–96, about the same area.
        If variante = 1 Then
            start_x1 = 72
            start_y1 = 84
            end_x2 = 103
            end_y2 = 94
        Else
            start_x1 = 72
            start_y1 = 47
            end_x2 = 119
            end_y2 = 60
        End If

        ' The region must lie inside both images. After a layout change the previous image can be
        ' smaller; GetPixel then throws, a message box appears and the result is True, so no sound
        ' plays.
        Try
            'ins Image schauen - sobald ein anders Pixel, ist das Image anders
            For x As Integer = start_x1 To end_x2

                For y As Integer = start_y1 To end_y2
                    ' The first pixel that differs ends the scan with False.
                    If bm1.GetPixel(x, y).Equals(bm2.GetPixel(x, y)) Then

                    Else
                        Return (False)
                    End If
                Next
            Next
            Return (True)

        Catch ex As Exception
            MsgBox("Fehler: Image vergleichen nicht möglich")
            Return (True)
        Finally
            ' Finally releases both copies on every path, including the early returns from inside
            ' the loops.
            bm1.Dispose() : bm2.Dispose()
        End Try

    End Function


End Class
