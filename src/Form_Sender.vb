''' <summary>
''' Shows a list of radio station names beside the viewer window and lets the user pick one. On load
''' it places itself left or right of pos_x and fills the list from radio_senderliste_bezeichnung. A
''' valid pick stores the 1-based station in radio_sender_akt and sets Radio_change and
''' einstellungen_speichern to 1 before closing.
''' </summary>
Public Class Form_Sender

    Private Sub Form_Sender_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sd As Integer
        Dim x_pos As Integer
        Dim y_pos As Integer

        Me.Width = lb_sender.Width + 8
        y_pos = pos_radio_height
        '************** Position für X nach Drehung **************
        If pos_x - Me.Width > Scr_left Then ' Rechtes Monitor
            ' Example: pos_x=100, width 300: 100-300=-200 crosses zero, so the form goes right of
            ' Form_TS_Viewer instead.
            If pos_x >= 0 And pos_x - Me.Width < 0 Then
                x_pos = pos_x + Form_TS_Viewer.Width
            Else
                x_pos = pos_x - Me.Width
            End If
        Else ' Linker Monitor
            x_pos = pos_x + Form_TS_Viewer.Width
        End If
        ' Keeps the bottom edge at least 100 pixels above Scr_height.
        If y_pos + Me.Height + 100 > Scr_height Then y_pos = Scr_height - Me.Height - 100

        Location = New Point(x_pos, y_pos)
        lb_sender.Items.Clear()
        ' Starts at 1, so list index i maps to station i+1.
        For sd = 1 To radio_sender_max
            lb_sender.Items.Add(radio_senderliste_bezeichnung(sd))
        Next
    End Sub

    Private Sub pb_exit_Click(sender As Object, e As EventArgs) Handles pb_exit.Click
        Me.Close()
    End Sub


    Private Sub pb_exit_MouseHover(sender As Object, e As EventArgs) Handles pb_exit.MouseHover
        ' Frees the current image before replacing it.
        pb_exit.Image.Dispose()
        pb_exit.Image = My.Resources.Resources.icon_beenden2
    End Sub
    Private Sub pb_exit_MouseLeave(sender As Object, e As EventArgs) Handles pb_exit.MouseLeave
        pb_exit.Image.Dispose()
        pb_exit.Image = My.Resources.Resources.icon_beenden
    End Sub


    Private Sub lb_sender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lb_sender.SelectedIndexChanged

        ' An invalid selection still sets the save flag but leaves radio_sender_akt unchanged.
        If lb_sender.SelectedIndex < 0 Or lb_sender.SelectedIndex + 1 > radio_sender_max Then
            einstellungen_speichern = 1
        Else
            einstellungen_speichern = 1
            radio_sender_akt = lb_sender.SelectedIndex + 1
            Radio_change = 1
        End If
        Me.Close()
    End Sub

End Class
