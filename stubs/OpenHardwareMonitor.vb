' Stand-in for the OpenHardwareMonitor library, which reads sensors through a Windows kernel
' driver. It reports this machine's parts from what Linux tells: the mainboard from
' /sys/class/dmi/id, the processor from /proc/cpuinfo, graphics cards and their sensors from
' /sys/class/drm. A part whose file is missing is left out.
Imports System.IO

Namespace OpenHardwareMonitor.Hardware

    Public Enum HardwareType
        Mainboard
        CPU
        GpuNvidia
        GpuAti
    End Enum

    Public Enum SensorType
        Temperature
        Fan
        Control
        SmallData
        Power
    End Enum

    Public Class Sensor
        Public Property SensorType As SensorType
        Public Property Name As String
        Public Property Value As Single?
        Public Property Max As Single?
        Friend Datei As String
        Friend Faktor As Single

        Friend Sub Lesen()
            Value = Nothing
            If File.Exists(Datei) Then Value = CSng(Val(File.ReadAllText(Datei).Trim)) * Faktor
            If Value.HasValue AndAlso (Not Max.HasValue OrElse Value > Max) Then Max = Value
        End Sub
    End Class

    Public Class GenericHardware
        Public Property HardwareType As HardwareType
        Public Property Name As String
        Public ReadOnly Property Sensors As New List(Of Sensor)

        Public Sub Update()
            For Each s As Sensor In Sensors
                s.Lesen()
            Next
        End Sub
    End Class

    Public Class Computer
        Public Property GPUEnabled As Boolean
        Public Property CPUEnabled As Boolean
        Public Property MainboardEnabled As Boolean
        Public ReadOnly Property Hardware As New List(Of GenericHardware)
        Private geoeffnet As Boolean

        Public Sub Open()
            If geoeffnet Then Exit Sub
            geoeffnet = True
            Const dmi As String = "/sys/class/dmi/id/"
            ' The mainboard and processor are added without sensors here; the library attaches
            ' temperature, fan and voltage readings to them through its driver.
            If MainboardEnabled And File.Exists(dmi & "board_vendor") And File.Exists(dmi & "board_name") Then
                Hinzufuegen(HardwareType.Mainboard, File.ReadAllText(dmi & "board_vendor").Trim & " " & File.ReadAllText(dmi & "board_name").Trim)
            End If
            If CPUEnabled And File.Exists("/proc/cpuinfo") Then
                For Each zeile As String In File.ReadAllLines("/proc/cpuinfo")
                    If zeile.StartsWith("model name") Then
                        Hinzufuegen(HardwareType.CPU, zeile.Substring(zeile.IndexOf(":") + 1).Trim)
                        Exit For
                    End If
                Next
            End If
            If GPUEnabled And Directory.Exists("/sys/class/drm") Then
                For Each karte As String In Directory.GetDirectories("/sys/class/drm", "card?")
                    Grafikkarte_hinzufuegen(karte & "/device/")
                Next
            End If
        End Sub

        Private Function Hinzufuegen(ByVal typ As HardwareType, ByVal name As String) As GenericHardware
            Dim teil As New GenericHardware With {.HardwareType = typ, .Name = name}
            Hardware.Add(teil)
            Return teil
        End Function

        Private Sub Grafikkarte_hinzufuegen(ByVal geraet As String)
            If Not File.Exists(geraet & "vendor") Then Exit Sub
            Dim hersteller As String = File.ReadAllText(geraet & "vendor").Trim.ToLower
            Dim typ As HardwareType
            ' Only the two vendor ids tested here give a card, so other graphics cards are left
            ' out, and the name carries the numeric device id instead of the model name that the
            ' library reports.
            If hersteller = "0x10de" Then
                typ = HardwareType.GpuNvidia
            ElseIf hersteller = "0x1002" Then
                typ = HardwareType.GpuAti
            Else
                Exit Sub
            End If
            Dim name As String = If(typ = HardwareType.GpuNvidia, "NVIDIA", "AMD")
            If File.Exists(geraet & "device") Then name &= " " & File.ReadAllText(geraet & "device").Trim
            Dim karte As GenericHardware = Hinzufuegen(typ, name)
            Dim hwmon As String = geraet & "hwmon"
            If Directory.Exists(hwmon) Then
                For Each h As String In Directory.GetDirectories(hwmon)
                    Sensor_hinzufuegen(karte, SensorType.Temperature, "GPU Core", h & "/temp1_input", 0.001F)
                    Sensor_hinzufuegen(karte, SensorType.Fan, If(typ = HardwareType.GpuNvidia, "GPU", "GPU Fan"), h & "/fan1_input", 1)
                    Sensor_hinzufuegen(karte, SensorType.Control, "GPU Fan", h & "/pwm1", 100.0F / 255)
                    Sensor_hinzufuegen(karte, SensorType.Power, "GPU Total", h & "/power1_average", 0.000001F)
                Next
            End If
            Sensor_hinzufuegen(karte, SensorType.SmallData, "GPU Memory Total", geraet & "mem_info_vram_total", 1.0F / 1048576)
            Sensor_hinzufuegen(karte, SensorType.SmallData, "GPU Memory Used", geraet & "mem_info_vram_used", 1.0F / 1048576)
        End Sub

        Private Sub Sensor_hinzufuegen(ByVal karte As GenericHardware, ByVal typ As SensorType, ByVal name As String, ByVal datei As String, ByVal faktor As Single)
            If File.Exists(datei) Then karte.Sensors.Add(New Sensor With {.SensorType = typ, .Name = name, .Datei = datei, .Faktor = faktor})
        End Sub
    End Class

End Namespace
