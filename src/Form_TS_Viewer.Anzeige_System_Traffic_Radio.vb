' Stacks the system, network-traffic and radio/equalizer panels of the form down one column,
' placing each panel at li_pos and aktuelle_height. All three methods share the layout state
' aktuelle_height, li_pos, spalte, gesamtbreite and aktuelle_height_max, so each panel starts
' where the previously laid-out one ended, and the call order sets the stacking order. A method
' whose show flag is True positions its controls, makes them visible and advances aktuelle_height.
' When the flag is False, it only hides its controls and leaves the height untouched. When a panel
' would pass Scr_height - 50 while spalte is still 0, layout moves once to a second column, and no
' later check moves it again.
Partial Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"


#End Region

    Private Sub anzeigen_systeminfo()
        If system_anzeigen = True Then
            ' Column break: 180 is the height reserved for the system block, which grows by 90,
            ' plus 12 for each shown drive, plus 17 when hidden_anzeigen is set, plus 6 and
            ' zwischenabstand. For example, with Scr_height 768 and aktuelle_height 560, the test
            ' 740 > 718 holds. With breite 120, li_pos then becomes 130 and gesamtbreite becomes
            ' 250. The test requires spalte = 0, so once in the second column a panel is placed
            ' even if it runs past the limit.
            If (aktuelle_height + 180 > Scr_height - 50) And (spalte = 0) Then 'neue Spalte
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                ' Keeps the height reached in the first column before it is reset to 25 for the
                ' top of the second column.
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            PictureBox_CPU1.Location = New Point(li_pos, aktuelle_height)
            ' A new Bitmap is built from the resource on every call, so each layout pass replaces
            ' the previous image object.
            PictureBox_CPU1.Image = New System.Drawing.Bitmap(My.Resources.W1_120x90_system_start)
            PictureBox_CPU1.Height = 90
            PictureBox_CPU1.Width = breite

            pb_tm.Image = New System.Drawing.Bitmap(My.Resources.tm_off)
            ' Puts the small icon 22 px in from the right edge of the header, 2 px below its top.
            pb_tm.Location = New Point(li_pos + breite - 22, aktuelle_height + 2)

            lb_System_CPU.Location = New Point(li_pos + 7, aktuelle_height + 17)
            lb_System_CPU.Font = myFont0
            pb_System_CPU_back.BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_back_kl_2)
            pb_System_CPU_front.BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_front_kl_2)
            pb_System_CPU_back.Width = 35
            pb_System_CPU_back.Height = 6
            pb_System_CPU_front.Height = 6
            ' Back and front bars share one location, 42 px in from the panel's left edge, which
            ' leaves 7 px to the right edge of the 35-px back bar. Only the heights of the front
            ' bars are set here, and their widths are left as they are.
            pb_System_CPU_back.Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 21)
            pb_System_CPU_front.Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 21)

            ' Inset 9 px on the left and 7 px on the right: 9 + (breite - 16) = breite - 7.
            pb_CPU5_back.Width = breite - 16
            pb_CPU5_back.Height = 29
            pb_CPU5_back.Location = New Point(li_pos + 9, aktuelle_height + 32)

            lb_System_MEM_Gesamt.Location = New Point(li_pos + 7, aktuelle_height + 63)
            lb_System_MEM_aktuell.Location = New Point(li_pos + 7, aktuelle_height + 76)
            lb_System_MEM_Gesamt.Font = myFont0
            lb_System_MEM_aktuell.Font = myFont0
            pb_System_MEM_back.BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_back_kl_2)
            pb_System_MEM_front.BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_front_kl_2)
            pb_System_MEM_back.Width = 35
            pb_System_MEM_back.Height = 6
            pb_System_MEM_front.Height = 6
            pb_System_MEM_back.Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 79)
            pb_System_MEM_front.Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 79)

            ' Advances past the 90-px header before the drive rows, so the first drive row starts
            ' directly below it.
            aktuelle_height += PictureBox_CPU1.Height

            ' Systeminfo and set_hidden_status run after the header controls are positioned and
            ' before they are made visible. hidden_anzeigen is read only later in this method,
            ' after both calls.
            Systeminfo()
            set_hidden_status()

            PictureBox_CPU1.Visible = True
            PictureBox_CPU1.Refresh()
            pb_tm.Visible = True
            lb_System_CPU.Visible = True
            lb_System_MEM_aktuell.Visible = True
            lb_System_MEM_Gesamt.Visible = True
            pb_System_CPU_back.Visible = True
            ' Each bar comes to the front after the header picture, back bar before front bar, so
            ' the front bar is drawn over the back bar and both sit above the background.
            pb_System_CPU_back.BringToFront()
            pb_System_CPU_front.Visible = True
            pb_System_CPU_front.BringToFront()
            pb_CPU5_back.Visible = True
            pb_System_MEM_back.Visible = True
            pb_System_MEM_back.BringToFront()
            pb_System_MEM_front.Visible = True
            pb_System_MEM_front.BringToFront()

            ' Six fixed drive slots, 0 to 5. A slot is laid out only when laufwerk(g) is -1; any
            ' other value hides all four of its controls and adds no height.
            For g = 0 To 5
                If laufwerk(g) = -1 Then
                    myPictureBoxArray_Laufwerke(g).Image = New System.Drawing.Bitmap(My.Resources.W1_120x12_system_mitte)
                    myPictureBoxArray_Laufwerke(g).Width = PictureBox_CPU1.Width
                    myPictureBoxArray_Laufwerke(g).Height = 12
                    myPictureBoxArray_Laufwerke(g).Location = New Point(li_pos, aktuelle_height)
                    myPictureBoxArray_Laufwerke(g).Visible = True
                    ' The label and the bars share the row's y, so they are brought to front to
                    ' stay above the row's background picture.
                    myLabelArray_Laufwerke(g).Location = New Point(li_pos + 7, aktuelle_height)
                    myLabelArray_Laufwerke(g).Font = myFont0
                    myLabelArray_Laufwerke(g).Visible = True
                    myLabelArray_Laufwerke(g).BringToFront()
                    myPictureBoxArray_L_back(g).BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_back_kl_2)
                    myPictureBoxArray_L_front(g).BackgroundImage = New System.Drawing.Bitmap(My.Resources.balken_front_kl_2)
                    myPictureBoxArray_L_back(g).Width = 35
                    myPictureBoxArray_L_back(g).Height = 6
                    myPictureBoxArray_L_front(g).Height = 6

                    ' Same 42-px right inset as the CPU and memory bars, 4 px down inside the
                    ' 12-px row.
                    myPictureBoxArray_L_back(g).Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 4)
                    myPictureBoxArray_L_front(g).Location = New Point(li_pos + PictureBox_CPU1.Width - 42, aktuelle_height + 4)
                    myPictureBoxArray_L_back(g).Visible = True
                    myPictureBoxArray_L_front(g).Visible = True
                    myPictureBoxArray_L_back(g).BringToFront()
                    myPictureBoxArray_L_front(g).BringToFront()

                    ' Each shown drive adds exactly one 12-px row; with all six shown the rows add
                    ' 72 px.
                    aktuelle_height += 12
                Else
                    myLabelArray_Laufwerke(g).Visible = False
                    myPictureBoxArray_Laufwerke(g).Visible = False
                    myPictureBoxArray_L_back(g).Visible = False
                    myPictureBoxArray_L_front(g).Visible = False
                End If
            Next
            ' Optional 17-px row; lb_System_Hidden_schalter sits 42 px in from the right edge, in
            ' line with the bars above.
            If hidden_anzeigen = True Then
                pb_CPU1_Mitte7.Image = New System.Drawing.Bitmap(My.Resources.W1_120x12_system_mitte_hidden)
                pb_CPU1_Mitte7.Location = New Point(li_pos, aktuelle_height)
                pb_CPU1_Mitte7.Width = PictureBox_CPU1.Width
                pb_CPU1_Mitte7.Height = 17
                pb_CPU1_Mitte7.Visible = True

                lb_System_Hidden_aktuell.Location = New Point(li_pos + 7, aktuelle_height + 5)
                lb_System_Hidden_aktuell.Font = myFont0
                lb_System_Hidden_aktuell.Visible = True
                lb_System_Hidden_aktuell.BringToFront()
                lb_System_Hidden_schalter.Location = New Point(li_pos + breite - 42, aktuelle_height + 5)
                lb_System_Hidden_schalter.Font = myFont0_bold
                lb_System_Hidden_schalter.Visible = True
                lb_System_Hidden_schalter.BringToFront()

                aktuelle_height += 17
            Else
                pb_CPU1_Mitte7.Visible = False
                lb_System_Hidden_aktuell.Visible = False
                lb_System_Hidden_schalter.Visible = False
            End If

            ' The 6-px end piece closes the panel at whatever height the optional rows reached.
            pb_CPU1_ende.Image = New System.Drawing.Bitmap(My.Resources.W1_120x6_system_ende)
            pb_CPU1_ende.Width = PictureBox_CPU1.Width
            pb_CPU1_ende.Height = 6
            pb_CPU1_ende.Location = New Point(li_pos, aktuelle_height)
            pb_CPU1_ende.Visible = True

            ' Adds zwischenabstand so the next panel starts below a gap.
            aktuelle_height += 6 + zwischenabstand
        Else
            ' Hidden path: every control of the system block is hidden and aktuelle_height is not
            ' changed, so the next panel takes this block's place.
            PictureBox_CPU1.Visible = False
            lb_System_CPU.Visible = False
            lb_System_MEM_aktuell.Visible = False
            lb_System_MEM_Gesamt.Visible = False
            pb_System_CPU_back.Visible = False
            pb_System_CPU_front.Visible = False
            pb_System_MEM_back.Visible = False
            pb_System_MEM_front.Visible = False
            pb_CPU5_back.Visible = False

            For g = 0 To 5
                myLabelArray_Laufwerke(g).Visible = False
                myPictureBoxArray_Laufwerke(g).Visible = False
                myPictureBoxArray_L_back(g).Visible = False
                myPictureBoxArray_L_front(g).Visible = False
            Next
            pb_CPU1_ende.Visible = False
            pb_CPU1_Mitte7.Visible = False
            lb_System_Hidden_aktuell.Visible = False
            lb_System_Hidden_schalter.Visible = False
            pb_tm.Visible = False

        End If
    End Sub

    Private Sub anzeigen_traffic()
        If traffic_anzeigen = True Then
            ' Same column-break rule, with 55 reserved for the 45-px traffic panel.
            If (aktuelle_height + 55 > Scr_height - 50) And (spalte = 0) Then 'neue Spalte
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            ' Len returns 0 for both an empty string and Nothing, so either case skips the
            ' InstanceName assignment and sets Netz_Traffic to 0. A non-empty adapter name sets
            ' Netz_Traffic to -1.
            If Len(Netzweradapter) > 0 Then
                PC_NET_up.InstanceName = Netzweradapter
                PC_NET_down.InstanceName = Netzweradapter
                Netz_Traffic = -1
            Else
                Netz_Traffic = 0
            End If

            PictureBox_Traffic.Location = New Point(li_pos, aktuelle_height)
            PictureBox_Traffic.Image = New System.Drawing.Bitmap(My.Resources.W1_120x45_Traffic)
            PictureBox_Traffic.Height = 45
            PictureBox_Traffic.Width = breite
            lb_NET_up.Font = myFont0
            ' Both labels sit 23 px in from the left, 12 px apart vertically, at offsets 15 and 27
            ' inside the 45-px image.
            lb_NET_up.Location = New Point(li_pos + 23, aktuelle_height + 15)
            lb_NET_down.Font = myFont0
            lb_NET_down.Location = New Point(li_pos + 23, aktuelle_height + 27)

            PictureBox_Traffic.Visible = True
            lb_NET_up.Visible = True
            lb_NET_down.Visible = True
            lb_NET_up.BringToFront()
            lb_NET_down.BringToFront()

            ' Advance by the panel height plus the gap, e.g. 45 + zwischenabstand.
            aktuelle_height += PictureBox_Traffic.Height + zwischenabstand

        Else
            PictureBox_Traffic.Visible = False
            lb_NET_up.Visible = False
            lb_NET_down.Visible = False

        End If
    End Sub

    Private Sub anzeigen_radio()
        If radio_anzeigen = True Then
            ' Same column-break rule, with 80 reserved for the 70-px radio panel. The equalizer
            ' below makes its own check.
            If (aktuelle_height + 80 > Scr_height - 50) And (spalte = 0) Then 'neue Spalte
                gesamtbreite = breite + 10 + breite
                spalte = 1
                li_pos = breite + 10
                aktuelle_height_max = aktuelle_height
                aktuelle_height = 25
            End If

            PictureBox_Radio.Location = New Point(li_pos, aktuelle_height)
            ' Records pos_y plus the radio panel's current y within the form. This has to be read
            ' before aktuelle_height is advanced.
            pos_radio_height = pos_y + aktuelle_height
            PictureBox_Radio.Image = New System.Drawing.Bitmap(My.Resources.W1_120x70_radio)
            PictureBox_Radio.Height = 70
            PictureBox_Radio.Width = breite

            GTrackBar_VOL.Location = New Point(li_pos + 3, aktuelle_height + 29)
            GTrackBar_VOL.Width = breite - 6
            ' Loads the stored volume into the slider each time the panel is laid out.
            GTrackBar_VOL.Value = radio_volume
            GTrackBar_VOL.BringToFront()

            ' radio_status 0 shows the play image and any other value shows the stop image. The
            ' hidden path below resets radio_status to 0, so the play image appears the next time
            ' the panel is shown.
            If radio_status = 0 Then
                pb_Radio_on.Image = New System.Drawing.Bitmap(My.Resources.wmp_play)     'auf off
            Else
                pb_Radio_on.Image = New System.Drawing.Bitmap(My.Resources.wmp_stop)     'auf on
            End If

            If equalizer_status = 0 Then
                pb_EQ_on.Image = New System.Drawing.Bitmap(My.Resources.EQ)
            Else
                pb_EQ_on.Image = New System.Drawing.Bitmap(My.Resources.EQ_aktiv)
            End If

            If radio_status_mute = 0 Then
                pb_Radio_Speaker_off.Image = New System.Drawing.Bitmap(My.Resources.wmp_mute_on)
            Else
                pb_Radio_Speaker_off.Image = New System.Drawing.Bitmap(My.Resources.wmp_mute_off3)
            End If

            pb_Radio_on.Location = New Point(li_pos + 9, aktuelle_height + 41)
            pb_Radio_Speaker_off.Location = New Point(li_pos + breite - 28, aktuelle_height + 41)
            pb_EQ_on.Location = New Point(li_pos + breite - 56, aktuelle_height + 41)
            ' radio_sender_akt indexes radio_senderliste_bezeichnung directly, so it must be a
            ' valid index of that list.
            lb_Radiosender.Text = radio_senderliste_bezeichnung(radio_sender_akt)
            lb_Radiosender.Font = myFont0
            ' Right-aligned with a 5-px margin. Text and Font are set first because this line
            ' reads the label's Width at this point. For example, with li_pos 0, breite 120 and
            ' Width 60, x is 55.
            lb_Radiosender.Location = New Point((li_pos + breite - lb_Radiosender.Width - 5), aktuelle_height + 15)

            PictureBox_Radio.Visible = True
            GTrackBar_VOL.Visible = True
            pb_Radio_on.Visible = True
            pb_Radio_Speaker_off.Visible = True
            pb_EQ_on.Visible = True
            lb_Radiosender.Visible = True

            ' Called after the radio controls are visible and before the height is advanced.
            set_radio_Status()

            ' Only the 70-px panel height is added here. zwischenabstand is added once after the
            ' optional equalizer, so radio and equalizer stay joined with no gap between them.
            aktuelle_height += PictureBox_Radio.Height

            If equalizer_anzeigen = True Then            'Radio-EQ anzeigen
                ' The equalizer makes its own column test with 100 reserved for its 85-px panel.
                ' It can therefore move to the second column while the radio panel stays at the
                ' bottom of the first.
                If (aktuelle_height + 100 > Scr_height - 50) And (spalte = 0) Then 'neue Spalte
                    gesamtbreite = breite + 10 + breite
                    spalte = 1
                    li_pos = breite + 10
                    aktuelle_height_max = aktuelle_height
                    aktuelle_height = 25
                End If

                PictureBox_Equalizer.Location = New Point(li_pos, aktuelle_height)
                PictureBox_Equalizer.Image = New System.Drawing.Bitmap(My.Resources.W1_120x85_EQ)
                PictureBox_Equalizer.Width = breite
                PictureBox_Equalizer.Height = 85

                ' Seven 12-px band sliders and a 60-px balance slider. Band widths are set on
                ' every pass, but only the band heights are set here, to 58.
                GTrackBar_7.Width = 12
                GTrackBar_6.Width = 12
                GTrackBar_5.Width = 12
                GTrackBar_4.Width = 12
                GTrackBar_3.Width = 12
                GTrackBar_2.Width = 12
                GTrackBar_1.Width = 12
                GTrackBar_BAL.Width = 60

                GTrackBar_7.Height = 58
                GTrackBar_6.Height = 58
                GTrackBar_5.Height = 58
                GTrackBar_4.Height = 58
                GTrackBar_3.Height = 58
                GTrackBar_2.Height = 58
                GTrackBar_1.Height = 58

                ' Band sliders are spaced 16 px apart, from li_pos + 7 for GTrackBar_1 to li_pos +
                ' 103 for GTrackBar_7. That puts the right edge of band 7 at 115, which is inside
                ' breite when breite is 120.
                GTrackBar_7.Location = New Point(li_pos + 103, aktuelle_height + 2)
                GTrackBar_6.Location = New Point(li_pos + 87, aktuelle_height + 2)
                GTrackBar_5.Location = New Point(li_pos + 71, aktuelle_height + 2)
                GTrackBar_4.Location = New Point(li_pos + 55, aktuelle_height + 2)
                GTrackBar_3.Location = New Point(li_pos + 39, aktuelle_height + 2)
                GTrackBar_2.Location = New Point(li_pos + 23, aktuelle_height + 2)
                GTrackBar_1.Location = New Point(li_pos + 7, aktuelle_height + 2)
                ' The balance slider sits below the bands, at y + 66, between the on switch at x +
                ' 9 and the clear button at x + 94.
                GTrackBar_BAL.Location = New Point(li_pos + 32, aktuelle_height + 66)

                ' Stored values are pushed into the sliders on each layout pass, so any slider
                ' position not saved into equalizer_1..7 or equalizer_bal is overwritten here.
                GTrackBar_7.Value = equalizer_7
                GTrackBar_6.Value = equalizer_6
                GTrackBar_5.Value = equalizer_5
                GTrackBar_4.Value = equalizer_4
                GTrackBar_3.Value = equalizer_3
                GTrackBar_2.Value = equalizer_2
                GTrackBar_1.Value = equalizer_1
                GTrackBar_BAL.Value = equalizer_bal

                ' Uses the same equalizer_status flag as pb_EQ_on above, so the two equalizer
                ' images always show the same state.
                If equalizer_status = 0 Then
                    pb_Equalizer_on.Image = New System.Drawing.Bitmap(My.Resources.on_off)
                Else
                    pb_Equalizer_on.Image = New System.Drawing.Bitmap(My.Resources.on_on)
                End If

                pb_Equalizer_on.Location = New Point(li_pos + 9, aktuelle_height + 60)
                pb_Equalizer_Clear.Location = New Point(li_pos + 94, aktuelle_height + 60)

                PictureBox_Equalizer.Visible = True
                GTrackBar_7.Visible = True
                GTrackBar_6.Visible = True
                GTrackBar_5.Visible = True
                GTrackBar_4.Visible = True
                GTrackBar_3.Visible = True
                GTrackBar_2.Visible = True
                GTrackBar_1.Visible = True
                GTrackBar_BAL.Visible = True

                ' All eight sliders come to the front so they are drawn above
                ' PictureBox_Equalizer, which shares their area.
                GTrackBar_7.BringToFront()
                GTrackBar_6.BringToFront()
                GTrackBar_5.BringToFront()
                GTrackBar_4.BringToFront()
                GTrackBar_3.BringToFront()
                GTrackBar_2.BringToFront()
                GTrackBar_1.BringToFront()
                GTrackBar_BAL.BringToFront()

                pb_Equalizer_on.Visible = True
                pb_Equalizer_Clear.Visible = True
                aktuelle_height += PictureBox_Equalizer.Height
            Else
                ' Equalizer hidden while the radio is shown: its controls are hidden and no height
                ' is added for it.
                PictureBox_Equalizer.Visible = False
                GTrackBar_7.Visible = False
                GTrackBar_6.Visible = False
                GTrackBar_5.Visible = False
                GTrackBar_4.Visible = False
                GTrackBar_3.Visible = False
                GTrackBar_2.Visible = False
                GTrackBar_1.Visible = False
                GTrackBar_BAL.Visible = False
                pb_Equalizer_on.Visible = False
                pb_Equalizer_Clear.Visible = False
            End If

            ' A single gap follows the radio block, whether or not the equalizer was shown.
            aktuelle_height += zwischenabstand
        Else
            ' Hiding the radio panel also stops playback and sets radio_status to 0, so the radio
            ' does not keep playing while its controls are hidden.
            stop_radio()                                'Radio stoppen
            radio_status = 0
            PictureBox_Radio.Visible = False
            GTrackBar_VOL.Visible = False
            lb_Radiosender.Visible = False
            pb_Radio_on.Visible = False
            pb_Radio_Speaker_off.Visible = False
            pb_EQ_on.Visible = False
            ' The equalizer is hidden here as well, because it is only shown as part of the radio
            ' block.
            PictureBox_Equalizer.Visible = False
            GTrackBar_7.Visible = False
            GTrackBar_6.Visible = False
            GTrackBar_5.Visible = False
            GTrackBar_4.Visible = False
            GTrackBar_3.Visible = False
            GTrackBar_2.Visible = False
            GTrackBar_1.Visible = False
            GTrackBar_BAL.Visible = False
            pb_Equalizer_on.Visible = False
            pb_Equalizer_Clear.Visible = False
        End If
    End Sub
End Class
