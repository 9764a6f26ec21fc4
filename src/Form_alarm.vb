''' <summary>
''' Form_alarm is a borderless dialog for setting or clearing an alarm time held in shared
''' variables. On load it places itself beside Form_TS_Viewer using the shared screen and position
''' values. It then fills the hour and minute lists and shows either the stored alarm or the current
''' time. An extra minute offset, when non-zero, is added to the chosen time. Only OK writes alarm,
''' alarm_stunden, alarm_minuten and neu_anzeigen back; both other exits just close.
''' </summary>
Public Class Form_alarm


    Private Sub Form_alarm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim jetzt As DateTime = Now

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False

        Dim x As Integer
        Dim y As Integer = pos_uhr_height
        ' The form goes left of the viewer when it fits inside Scr_left; otherwise it goes right
        ' of the viewer.
        If pos_x - Me.Width > Scr_left Then
            ' When pos_x is on a non-negative screen but the form would start below zero, it is
            ' placed on the right instead.
            If pos_x >= 0 And (pos_x - Me.Width) < 0 Then
                x = pos_x + Form_TS_Viewer.Width
            Else
                x = pos_x - Me.Width
            End If
        Else
            x = pos_x + Form_TS_Viewer.Width
        End If

        ' Keeps a 60-pixel margin above Scr_height by moving the form up when it would run past
        ' the bottom.
        If y + Me.Height + 60 > Scr_height Then
            y = Scr_height - Me.Height - 60
        End If

        Me.Location = New Point(x, y)

        CheckBox_alarm.Checked = alarm

        For i = 0 To 23 Step 1
            cb_stunden.Items.Add(Format(i, "00"))
        Next

        For i = 0 To 59 Step 1
            cb_minuten.Items.Add(Format(i, "00"))
        Next
        For i = 0 To 59 Step 1
            cb_inMinuten.Items.Add(Format(i, "00"))
        Next


        ' The offset starts at 00, so OK uses the picked time unless an offset is chosen.
        cb_inMinuten.SelectedIndex = (cb_inMinuten.FindStringExact("00"))

        If alarm Then

            cb_stunden.SelectedIndex = cb_stunden.FindStringExact(Format(alarm_stunden, "00"))
            cb_minuten.SelectedIndex = cb_minuten.FindStringExact(Format(alarm_minuten, "00"))
        Else
            cb_stunden.SelectedIndex = cb_stunden.FindStringExact(Format(jetzt.Hour, "00"))
            cb_minuten.SelectedIndex = cb_minuten.FindStringExact(Format(jetzt.Minute, "00"))
        End If

    End Sub
    Private Sub pb_exit_Click(sender As Object, e As EventArgs) Handles pb_exit.Click
        Me.Close()
    End Sub

    Private Sub pb_exit_MouseHover(sender As Object, e As EventArgs) Handles pb_exit.MouseHover
        ' The old image is disposed before the hover icon replaces it.
        pb_exit.Image.Dispose()
        pb_exit.Image = My.Resources.icon_beenden2
    End Sub
    Private Sub pb_exit_MouseLeave(sender As Object, e As EventArgs) Handles pb_exit.MouseLeave
        pb_exit.Image.Dispose()
        pb_exit.Image = My.Resources.icon_beenden
    End Sub
    Private Sub Button_abbruch_Click(sender As Object, e As EventArgs) Handles Button_abbruch.Click
        Me.Close()
    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        neu_anzeigen = 1
        alarm = CheckBox_alarm.Checked
        If alarm Then

            Dim min As Integer
            Dim std As Integer
            ' With a 23:50 start and a 15-minute offset, min is 65, then std becomes 24 and wraps
            ' to 0, giving 00:05. One subtraction is enough because min is at most 118.
            If Val(cb_inMinuten.SelectedItem.ToString) <> 0 Then

                min = CInt(Val(cb_minuten.SelectedItem.ToString) + Val(cb_inMinuten.SelectedItem.ToString))
                std = CInt(Val(cb_stunden.SelectedItem.ToString))

                If min > 59 Then
                    std = std + 1
                    min = min - 60
                    If std > 23 Then std = std - 24
                End If

            Else

                std = CInt(Val(cb_stunden.SelectedItem.ToString))
                min = CInt(Val(cb_minuten.SelectedItem.ToString))
            End If

            alarm_stunden = std
            alarm_minuten = min

        End If

        Me.Close()
    End Sub

    Private Sub cb_inMinuten_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_inMinuten.SelectedIndexChanged
        ' The checkbox follows the offset only while no alarm is active, so an existing alarm is
        ' not switched off here.
        If alarm = False Then
            If Val(cb_inMinuten.SelectedItem.ToString) <> 0 Then
                CheckBox_alarm.Checked = True
            Else
                CheckBox_alarm.Checked = False
            End If
        End If
    End Sub
End Class
