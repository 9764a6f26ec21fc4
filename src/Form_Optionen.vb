''' <summary>
''' Options dialog that copies shared settings into its controls when it loads and writes the edited
''' values back when OK is pressed. On load it places itself beside Form_TS_Viewer. It fills the
''' drive boxes, a network adapter list, the checkboxes and a checked list that mirrors the order
''' and visibility flags of myLB_struktur. OK copies everything back, sets neu_anzeigen and
''' einstellungen_speichern to 1 and rebuilds myLB_struktur in the order arranged with the move
''' buttons. Cancel only closes, but test_volume and test_mp3 are changed live by the trackbar and
''' the sound buttons, so cancelling does not undo those two.
''' </summary>
Public Class Form_Optionen
    ' Lade Form
    ' ##########################################################################################################################################
    Private Sub Form_Optionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBorderStyle = FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False

        'Optionen an Form_TS_Viewer position anpassen
        Dim pos_y = Variablen.pos_y
        ' If the dialog's bottom plus a 100 pixel margin would pass the working area, it is moved
        ' up to end 100 pixels above Scr_height, and never above 0. Example: pos_y 700, height
        ' 400, working area 1040: 1200 > 1040, so with Scr_height 1040 pos_y becomes 540.
        If pos_y + Me.Height + 100 > My.Computer.Screen.WorkingArea.Height Then
            pos_y = Variablen.Scr_height - Me.Height - 100
            If pos_y < 0 Then pos_y = 0
        End If
        ' Prefer the left side of the viewer when the dialog still ends right of Scr_left,
        ' otherwise open it to the right of the viewer.
        If Variablen.pos_x - Me.Width > Variablen.Scr_left Then
            ' Example: Scr_left -1920, pos_x 100, width 300: -200 > -1920 passes the outer test,
            ' but the viewer sits at x >= 0 and the left edge would be -200, so the dialog goes to
            ' the right instead.
            If Variablen.pos_x >= 0 And Variablen.pos_x - Me.Width < 0 Then                                                                                                             ' Form_Optionen soll nicht links aus dem Bildschirm schauen
                Me.Location = New System.Drawing.Point(Variablen.pos_x + Form_TS_Viewer.Width, pos_y)
            Else
                Me.Location = New System.Drawing.Point(Variablen.pos_x - Me.Width, pos_y)
            End If
        Else
            Me.Location = New System.Drawing.Point(Variablen.pos_x + Form_TS_Viewer.Width, pos_y)
        End If

        'Werte zuordnen
        l_Version.Text = TSViewer_Version
        ' Centres the version label horizontally at y 30; the division result is converted to
        ' Integer for the Point.
        l_Version.Location = New System.Drawing.Point((Me.Width - l_Version.Width) / 2, 30)

        TextBox1.Text = ts_nr

        ' Laufwerk_text must hold at least six entries, one per drive text box; entries are shown
        ' upper-cased.
        tb_LW1.Text = Laufwerk_text(0).ToUpper
        tb_LW2.Text = Laufwerk_text(1).ToUpper
        tb_LW3.Text = Laufwerk_text(2).ToUpper
        tb_LW4.Text = Laufwerk_text(3).ToUpper
        tb_LW5.Text = Laufwerk_text(4).ToUpper
        tb_LW6.Text = Laufwerk_text(5).ToUpper

        'Netzwerk-Adapter-Kombobox 
        Dim pc As New PerformanceCounterCategory("Network Interface")
        Dim instanzen As String()
        ' Lists every instance name of the Windows "Network Interface" performance counter
        ' category.
        instanzen = pc.GetInstanceNames
        For Each instanz As String In instanzen
            cb_netzwerk.Items.Add(instanz)
        Next instanz
        If Len(Netzweradapter) > 0 Then
            ' FindStringExact returns -1 when the stored adapter is no longer present, which
            ' leaves the combo box with no selection.
            cb_netzwerk.SelectedIndex = cb_netzwerk.FindStringExact(Netzweradapter)
        End If

        TextBox2.Text = traffic_max_download_anzeige

        CheckBox_Vordergrund.Checked = Int_Vordergrund
        CheckBox_updates.Checked = suchen_nach_update
        CheckBox_gong.Checked = gong

        ' ts_zoom is used directly as an item position in the zoom combo box, so it must lie
        ' inside its range.
        ComboBox_zoom.SelectedItem = ComboBox_zoom.Items(ts_zoom)
        CheckBox_akustik.Checked = ts_akustik
        CheckBox_ark.Checked = ams_server_anzeigen

        CheckBox_hidden_files.Checked = hidden_anzeigen

        tb_ts3Server.Text = ts_server
        tb_ts3Port.Text = ts_port
        tb_ts3Nickname.Text = ts_nickname
        tb_ts3pw.Text = ts_password

        TrackBar1.Value = test_volume

        'Add to CheckedListBox
        For i As Integer = 0 To myLB_struktur.Items.Count - 1
            ' Items are copied in myLB_struktur order, so index i is the same entry in both lists
            ' and SetItemChecked(i, ...) hits the item just added.
            CLB_structur2.Items.Add(myLB_struktur.Items(i))
            If myLB_struktur.Items(i).ToString = "Uhr" Then
                CLB_structur2.SetItemChecked(i, zeit_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "Teamviewer" Then
                CLB_structur2.SetItemChecked(i, ts_pic_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "System" Then
                CLB_structur2.SetItemChecked(i, system_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "Traffic" Then
                CLB_structur2.SetItemChecked(i, traffic_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "RadioEQ" Then
                CLB_structur2.SetItemChecked(i, radio_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "Starter" Then
                CLB_structur2.SetItemChecked(i, starter_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "Stoppuhr" Then
                CLB_structur2.SetItemChecked(i, stoppuhr_anzeigen)
            ElseIf myLB_struktur.Items(i).ToString = "Hardware" Then
                CLB_structur2.SetItemChecked(i, hardware_anzeigen)
            Else
                ' An unknown entry is still added, but it stays unchecked and only triggers this
                ' message.
                MsgBox("Fehler: CheckedListBox Eintrag nicht gefunden")
            End If
        Next
    End Sub

    ' Ende Lade Form
    ' ##########################################################################################################################################
    Private Sub Button_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Abbrechen.Click, Button2.Click
        ' Closes without writing anything back; Button2 is wired to the same handler.
        Me.Close()

    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click, Button3.Click
        ts_nr = Trim(TextBox1.Text)

        ' Val reads the leading number and gives 0 for empty text.
        traffic_max_download_anzeige = Val(TextBox2.Text)
        Laufwerk_text(0) = Trim(tb_LW1.Text).ToUpper
        Laufwerk_text(1) = Trim(tb_LW2.Text).ToUpper
        Laufwerk_text(2) = Trim(tb_LW3.Text).ToUpper
        Laufwerk_text(3) = Trim(tb_LW4.Text).ToUpper
        Laufwerk_text(4) = Trim(tb_LW5.Text).ToUpper
        Laufwerk_text(5) = Trim(tb_LW6.Text).ToUpper

        ' Both flags are set on every OK, even when nothing was changed.
        neu_anzeigen = 1
        einstellungen_speichern = 1

        Int_Vordergrund = CheckBox_Vordergrund.Checked
        suchen_nach_update = CheckBox_updates.Checked
        ' Without a selection the previously stored adapter is kept.
        If cb_netzwerk.SelectedItem IsNot Nothing Then Netzweradapter = cb_netzwerk.SelectedItem.ToString
        gong = CheckBox_gong.Checked
        ' The index stored here is what the load code uses as an item position in the zoom combo
        ' box.
        ts_zoom = ComboBox_zoom.SelectedIndex
        ts_akustik = CheckBox_akustik.Checked
        ams_server_anzeigen = CheckBox_ark.Checked

        ts_server = tb_ts3Server.Text.Trim
        ts_port = tb_ts3Port.Text.Trim
        ts_nickname = tb_ts3Nickname.Text.Trim
        ts_password = tb_ts3pw.Text.Trim

        hidden_anzeigen = CheckBox_hidden_files.Checked

        'Copy to ListBox
        myLB_struktur.Items.Clear()
        ' AddRange copies the items in their current order, so the order chosen with btnPrev and
        ' btnNext becomes the new myLB_struktur order.
        myLB_struktur.Items.AddRange(CLB_structur2.Items)
        For i As Integer = 0 To CLB_structur2.Items.Count - 1
            ' In each single-line If the Else belongs to the inner If, so a flag changes only on
            ' its own entry; names outside these eight leave all flags untouched.
            If CLB_structur2.Items(i).ToString = "Uhr" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then zeit_anzeigen = True Else zeit_anzeigen = False
            If CLB_structur2.Items(i).ToString = "Stoppuhr" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then stoppuhr_anzeigen = True Else stoppuhr_anzeigen = False
            If CLB_structur2.Items(i).ToString = "Teamviewer" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then ts_pic_anzeigen = True Else ts_pic_anzeigen = False
            If CLB_structur2.Items(i).ToString = "System" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then system_anzeigen = True Else system_anzeigen = False

            If CLB_structur2.Items(i).ToString = "Traffic" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then traffic_anzeigen = True Else traffic_anzeigen = False
            If CLB_structur2.Items(i).ToString = "RadioEQ" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then radio_anzeigen = True Else radio_anzeigen = False
            If CLB_structur2.Items(i).ToString = "Starter" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then starter_anzeigen = True Else starter_anzeigen = False
            If CLB_structur2.Items(i).ToString = "Hardware" Then If CLB_structur2.GetItemCheckState(i) = CheckState.Checked Then hardware_anzeigen = True Else hardware_anzeigen = False
        Next

        ' The same value is already written live in TrackBar1_Scroll.
        test_volume = TrackBar1.Value

        Me.Close()
    End Sub

    'Move Up and Down
    Private Sub lb_MovePrev(sender As CheckedListBox)
        With sender
            'Fetch the selected index and state.
            Dim intIndex As Integer = .SelectedIndex
            ' The check state is read before the move because RemoveAt discards it and Insert adds
            ' the item unchecked. The callers ensure that SelectedIndex is not -1.
            Dim csState As CheckState = .GetItemCheckState(intIndex)
            ' The top item cannot move up and is left as it is.
            If intIndex > 0 Then
                'Store the selected item.
                Dim itm = .SelectedItem
                'Remove it.
                .Items.RemoveAt(intIndex)
                'Insert it one position up, i.e. smaller index.
                .Items.Insert(intIndex - 1, itm)
                'Reselect last item moved.
                .SelectedIndex = intIndex - 1
                'Restore the state.
                .SetItemChecked(intIndex - 1, csState)
            End If
        End With
    End Sub

    Private Sub lb_MoveNext(sender As CheckedListBox)
        With sender
            'Fetch the selected index and state.
            Dim intIndex As Integer = .SelectedIndex
            Dim csState As CheckState = .GetItemCheckState(intIndex)
            ' The last item cannot move down and is left as it is.
            If intIndex < .Items.Count - 1 Then
                'Store the selected item.
                Dim itm = .SelectedItem
                'Remove it.
                .Items.RemoveAt(intIndex)
                'Insert it one position down, i.e. larger index.
                .Items.Insert(intIndex + 1, itm)
                'Reselect last item moved.
                .SelectedIndex = intIndex + 1
                'Restore the state.
                .SetItemChecked(intIndex + 1, csState)
            End If
        End With
    End Sub

    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        ' Runs only with a selected item, since the move code reads the state at SelectedIndex.
        If CLB_structur2.SelectedIndex >= 0 Then lb_MovePrev(CLB_structur2)
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If CLB_structur2.SelectedIndex >= 0 Then lb_MoveNext(CLB_structur2)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Restores the default layout: eight entries in fixed order, all checked; indices 0 to 7
        ' match the entries in the order they are added.
        CLB_structur2.Items.Clear()
        CLB_structur2.Items.Add("Uhr")
        CLB_structur2.Items.Add("Stoppuhr")
        CLB_structur2.Items.Add("Teamviewer")
        CLB_structur2.Items.Add("System")
        CLB_structur2.Items.Add("Traffic")
        CLB_structur2.Items.Add("RadioEQ")
        CLB_structur2.Items.Add("Starter")
        CLB_structur2.Items.Add("Hardware")
        CLB_structur2.SetItemChecked(0, True)
        CLB_structur2.SetItemChecked(1, True)
        CLB_structur2.SetItemChecked(2, True)
        CLB_structur2.SetItemChecked(3, True)
        CLB_structur2.SetItemChecked(4, True)
        CLB_structur2.SetItemChecked(5, True)
        CLB_structur2.SetItemChecked(6, True)
        CLB_structur2.SetItemChecked(7, True)
    End Sub

    Private Sub bt_gong_Click(sender As Object, e As EventArgs) Handles bt_gong.Click
        ' Each sound button toggles its own code in test_mp3 (1 to 4); pressing the same button
        ' again resets it to 0, and another button switches to that button's code. The change
        ' takes effect at once, not only on OK.
        If test_mp3 = 1 Then test_mp3 = 0 Else test_mp3 = 1
    End Sub

    Private Sub bt_alarm_Click(sender As Object, e As EventArgs) Handles bt_alarm.Click
        If test_mp3 = 2 Then test_mp3 = 0 Else test_mp3 = 2
    End Sub

    Private Sub bt_ts_change_Click(sender As Object, e As EventArgs) Handles bt_ts_change.Click
        If test_mp3 = 3 Then test_mp3 = 0 Else test_mp3 = 3
    End Sub

    Private Sub bt_post_Click(sender As Object, e As EventArgs) Handles bt_post.Click
        If test_mp3 = 4 Then test_mp3 = 0 Else test_mp3 = 4
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        test_volume = TrackBar1.Value
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Only ASCII 48 to 57 (digits 0 to 9) and 8 (backspace) pass; any other key is marked
        ' handled and is not typed.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8
            Case Else : e.Handled = True
        End Select
    End Sub
End Class
