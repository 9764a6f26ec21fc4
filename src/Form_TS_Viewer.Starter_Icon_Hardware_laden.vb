' Part of the main form: two launcher picture boxes start external programs set in the
' starter_Link and starter_Parameter arrays, a helper turns a file's first icon into a bitmap, and
' a routine fills ListBox_hardware with OpenHardwareMonitor readings and screen geometry. Both
' launchers follow the same path: resolve the application directory placeholder, check that the
' file exists, start it, and report any failure in a message box. Hardware_laden enables hardware
' types on the shared computer object and calls Open before walking its hardware collection.
Imports System
Imports System.Runtime.InteropServices    'Für DLL-Importe
Imports System.Text                      'Für Stringbuffer
Imports System.Drawing.Drawing2D

Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports OpenHardwareMonitor




Partial Public Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.


    Private Sub pb_starter5_Click(sender As Object, e As EventArgs) Handles pb_starter5.Click
        ' Slot index 4 belongs to the fifth starter box. Len returns 0 for Nothing as well as for
        ' an empty string, so an unset link reaches the error branch.
        If Len(starter_Link(4)) > 0 Then
            ' The placeholder lets a stored link point inside the program's own folder, e.g.
            ' "%Application_Path%\tool.exe" becomes the install directory plus "\tool.exe".
            Dim programm As String = starter_Link(4).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
            ' The existence check gives a clearer message than the exception Process.Start would
            ' throw for a missing file.
            If System.IO.File.Exists(programm) Then
                Try
                    ' Arguments are passed only when a parameter string is set for the same slot.
                    If Len(starter_Parameter(4)) > 0 Then
                        System.Diagnostics.Process.Start(programm, starter_Parameter(4))
                    Else
                        System.Diagnostics.Process.Start(programm)
                    End If
                Catch ex As Exception
                    ' Other start failures, such as access being denied, are caught here and shown
                    ' rather than ending the handler.
                    MsgBox(ex.Message)
                End Try

            Else
                MsgBox("Fehler: Datei nicht vorhanden" & vbNewLine & programm)
            End If
        Else
            MsgBox("Fehler: Link nicht vorhanden")
        End If
    End Sub

    Private Sub pb_starter6_Click(sender As Object, e As EventArgs) Handles pb_starter6.Click
        ' Same flow as the fifth starter, using slot index 5.
        If Len(starter_Link(5)) > 0 Then
            Dim programm As String = starter_Link(5).Replace("%Application_Path%", My.Application.Info.DirectoryPath)
            If System.IO.File.Exists(programm) Then
                Try
                    If Len(starter_Parameter(5)) > 0 Then
                        System.Diagnostics.Process.Start(programm, starter_Parameter(5))
                    Else
                        System.Diagnostics.Process.Start(programm)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            Else
                MsgBox("Fehler: Datei nicht vorhanden" & vbNewLine & programm)
            End If
        Else
            MsgBox("Fehler: Link nicht vorhanden")
        End If
    End Sub

    ''' <summary>
    ''' Returns the file's first icon, index 0, as a bitmap. Any failure yields a 1x1 bitmap, so
    ''' callers always receive an Image and never Nothing.
    ''' </summary>
    Private Function extract_icon(datei As String) As Image
        If (System.IO.File.Exists(datei)) Then
            Dim IconeProvisoire As IntPtr = ExtractIcon(Me.Handle, datei, 0)
            ' A handle value of 0 or 1 is treated as "no usable icon" and falls through to the
            ' placeholder bitmap.
            If IconeProvisoire <> 0 And IconeProvisoire <> 1 Then
                Dim Ico As System.Drawing.Icon = Drawing.Icon.FromHandle(IconeProvisoire)
                Return Ico.ToBitmap
            End If
        End If
        Return New Drawing.Bitmap(1, 1)
    End Function


    ''' <summary>
    ''' Rebuilds the list from scratch, so it can be called again without piling up duplicate
    ''' entries.
    ''' </summary>
    Private Sub Hardware_laden()
        ListBox_hardware.Items.Clear()
        computer.GPUEnabled = True
        computer.CPUEnabled = True
        computer.MainboardEnabled = True
        ' The hardware types must be enabled before Open, because Open determines which hardware
        ' appears in the Hardware collection.
        computer.Open()

        For i As Integer = 0 To computer.Hardware.Count - 1
            With computer.Hardware(i)
                ' Update refreshes the sensor values; without it the readings below could be stale
                ' or empty.
                .Update()
                If .HardwareType = Hardware.HardwareType.Mainboard Then ListBox_hardware.Items.Add(.Name & "")
                If .HardwareType = Hardware.HardwareType.CPU Then ListBox_hardware.Items.Add(.Name & "")
                If .HardwareType = Hardware.HardwareType.GpuNvidia Then
                    ListBox_hardware.Items.Add(.Name & "")
                    ' Sensors are matched by exact name, so a sensor named differently by the
                    ' library is skipped silently. Each line shows the current value, then the
                    ' recorded maximum.
                    For k As Integer = 0 To .Sensors.Count - 1
                        With .Sensors(k)
                            If .SensorType = Hardware.SensorType.Temperature Then
                                If .Name = "GPU Core" Then ListBox_hardware.Items.Add(" Temp.(°C) " & .Value.ToString & " / " & .Max.ToString)
                            End If
                            If .SensorType = Hardware.SensorType.Fan Then
                                If .Name = "GPU" Then ListBox_hardware.Items.Add(" Fan(RPM)  " & .Value.ToString & " / " & .Max.ToString)
                            End If
                            If .SensorType = Hardware.SensorType.Control Then
                                If .Name = "GPU Fan" Then ListBox_hardware.Items.Add(" Fan(%)    " & .Value.ToString & " / " & .Max.ToString)
                            End If

                            If .SensorType = Hardware.SensorType.SmallData Then
                                ' Int truncates the memory figure, e.g. 4095.7 becomes "4095 MB".
                                If .Name = "GPU Memory Total" Then ListBox_hardware.Items.Add(" Memory Total " & Int(.Value).ToString & " MB")
                            End If
                            If .SensorType = Hardware.SensorType.SmallData Then
                                If .Name = "GPU Memory Used" Then ListBox_hardware.Items.Add(" Memory Used  " & Int(.Value).ToString & " MB")
                            End If
                            If .SensorType = Hardware.SensorType.SmallData Then
                                If .Name = "GPU Memory Free" Then ListBox_hardware.Items.Add(" Memory Free  " & Int(.Value).ToString & " MB")
                            End If

                        End With
                    Next
                End If


                ' The ATI branch differs from the Nvidia one: it adds board power and looks for a
                ' fan speed sensor named "GPU Fan", not "GPU".
                If .HardwareType = Hardware.HardwareType.GpuAti Then
                    ListBox_hardware.Items.Add(.Name & "")
                    For k As Integer = 0 To .Sensors.Count - 1
                        With .Sensors(k)
                            If .SensorType = Hardware.SensorType.Temperature Then
                                If .Name = "GPU Core" Then ListBox_hardware.Items.Add(" Temp.(°C) " & .Value.ToString & " / " & .Max.ToString)
                            End If
                            If .SensorType = Hardware.SensorType.Power Then
                                If .Name = "GPU Total" Then ListBox_hardware.Items.Add(" Power (W) " & .Value.ToString & " / " & .Max.ToString)
                            End If
                            If .SensorType = Hardware.SensorType.Fan Then
                                If .Name = "GPU Fan" Then ListBox_hardware.Items.Add(" Fan(RPM)  " & .Value.ToString & " / " & .Max.ToString)
                            End If
                            If .SensorType = Hardware.SensorType.Control Then
                                If .Name = "GPU Fan" Then ListBox_hardware.Items.Add(" Fan(%)    " & .Value.ToString & " / " & .Max.ToString)
                            End If
                        End With
                    Next
                End If
            End With
        Next
        Dim Screens() As Screen = Screen.AllScreens
        ' Shows the number of screens next to the form's stored pos_x and pos_y, then one line per
        ' screen with its width and height.
        ListBox_hardware.Items.Add("Anz BS: " & Screens.Length.ToString & " / " & pos_x.ToString & " / " & pos_y.ToString)
        For i As Integer = 0 To Screens.Length - 1
            ListBox_hardware.Items.Add(i.ToString & " " & Screens(i).Bounds.Width.ToString & "/" & Screens(i).Bounds.Height.ToString)
        Next
        ListBox_hardware.Items.Add("Scr l/r " & Scr_left.ToString & " / " & Scr_right.ToString)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the designer
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
