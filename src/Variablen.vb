''' <summary>
''' Holds the program's shared state as public module fields: window position and layout values,
''' display toggles, clock and alarm settings, server connection values, disk and traffic samples,
''' radio and equalizer settings, update source details and launcher entries. Because it is a
''' Module, every member is shared and reachable from anywhere in the project without qualification,
''' so all code reads and writes one copy. Initializers run once when the module is first used;
''' fields without one start at 0, False or Nothing.
''' </summary>
Public Module Variablen
    Public pos_x As Integer = 100
    Public pos_y As Integer = 100
    Public zwischenabstand As Integer = 5
    Public aktuelle_height As Integer
    Public aktuelle_height_max As Integer
    Public breite As Integer
    Public gesamtbreite As Integer
    Public spalte As Integer
    Public li_pos As Integer
    Public pos_radio_height As Integer = 100
    Public pos_uhr_height As Integer = 100
    ''' <summary>
    ''' Starts as Nothing, so a ListBox must be assigned here before any of its members are used.
    ''' </summary>
    Public myLB_struktur As ListBox
    Public test_volume As Integer
    ''' <summary>
    ''' Has no As clause, so it is an Object field holding a string rather than a String field like
    ''' the two below it.
    ''' </summary>
    Public TSViewer_akt_version = "81"
    Public TSViewer_Version_Text As String = " (c) 2024 SampleDev"
    Public TSViewer_Version As String = ""
    Public neu_anzeigen As Integer = 0
    Public verschieben As Integer = 0
    Public info As Integer = 0
    Public Int_Vordergrund As Boolean = False
    Public Int_Optionen As Boolean = False
    Public suchen_nach_update As Boolean = True
    Public einstellungen_speichern As Integer = 0
    Public is_mp3 As Boolean = False
    Public test_mp3 As Integer = -1
    Public zeit_anzeigen As Boolean = True
    Public uhr_font As Integer = 0
    Public font_max As Integer = 1
    Public gong As Boolean = True
    Public alarm As Boolean = False
    Public alarm_stunden As Integer
    Public alarm_minuten As Integer
    Public stoppuhr_anzeigen As Boolean = True
    Public ts_pic_anzeigen As Boolean = True
    Public ts_nr As String
    Public ts_url As String
    Public ts_zoom As Integer
    Public ts_server As String
    Public ts_port As String
    Public ts_nickname As String
    Public ts_password As String
    Public Int_Minuten As Integer = 120000
    Public ts_akustik As Boolean = True
    Public ams_server_anzeigen As Boolean = True
    ''' <summary>
    ''' These four fields also lack an As clause and are therefore Object fields holding strings.
    ''' </summary>
    Public ams_server_png_adresse1 = "https://teamspeak-servers.org/server/15273/banners/half-banner-1.png"
    Public ams_server_link1 = "https://teamspeak-servers.org/server/15273/"
    Public ams_server_png_adresse2 = "https://ark-servers.net/server/354142/banners/half-banner-1.png"
    Public ams_server_link2 = "https://ark-servers.net/server/354142/"
    Public hidden_anzeigen As Boolean = True
    Public status_hidden As Integer = 0
    Public system_anzeigen As Boolean = True
    ''' <summary>
    ''' Read once at module initialization, so later changes in the processor count are not picked
    ''' up.
    ''' </summary>
    Public cpu_anzahl As Integer = System.Environment.ProcessorCount
    ''' <summary>
    ''' VB array bounds are upper indices, so laufwerk and Laufwerk_text each have six slots, 0
    ''' through 5.
    ''' </summary>
    Public laufwerk(5) As Integer
    Public Laufwerk_text(5) As String
    Public refresh_disk As Integer = 60
    Public refresh_disk_akt As Integer = 0
    Public traffic_anzeigen As Boolean = True
    Public Netzweradapter As String = ""
    Public Netz_Traffic As Integer
    Public traffic_diagramm_type As Integer = 0
    Public traffic_max_download_anzeige As Integer = 0
    ''' <summary>
    ''' Eleven slots each, 0 to 10; UInt64 holds values up to about 1.8e19, far beyond Integer's
    ''' limit of 2,147,483,647.
    ''' </summary>
    Public traffic_up_wert(10) As UInt64
    Public traffic_down_wert(10) As UInt64
    Public traffic_sekunden As Integer = 0
    Public radio_anzeigen As Boolean = True
    Public radio_volume As Integer
    Public radio_volume_mute As Integer
    Public radio_sender_akt As Integer
    Public radio_sender_max As Integer
    Public radio_status As Integer = 0
    Public Radio_change As Integer
    Public radio_status_mute As Integer = 0
    ''' <summary>
    ''' Thirty-one slots each, indices 0 to 30, paired by index between link and label.
    ''' </summary>
    Public radio_senderliste_link(30) As String
    Public radio_senderliste_bezeichnung(30) As String
    Public equalizer_anzeigen As Boolean = False
    Public equalizer_status As Integer
    Public equalizer_bal As Integer
    Public equalizer_1 As Integer
    Public equalizer_2 As Integer
    Public equalizer_3 As Integer
    Public equalizer_4 As Integer
    Public equalizer_5 As Integer
    Public equalizer_6 As Integer
    Public equalizer_7 As Integer
    Public ftp_ftpuser As String = "<FTP_USER>"
    Public ftp_ftppw As String = "<FTP_PASSWORD>"
    Public TSViewer_update_url As String = "http://updates.example/TS-Viewer/"
    Public TSViewer_update_versionsfile As String = "update.txt"
    Public TSViewer_update_file As String = "TS-Viewer_Desktop-BassDll_Vxx.zip"
    Public TSViewer_update As Boolean = True
    Public info_adresse As String = "Info_TS-Viewer.png"
    Public Scr_left As Integer
    Public Scr_right As Integer
    Public Scr_width As Integer
    Public Scr_height As Integer
    Public starter_anzeigen As Boolean = True
    ''' <summary>
    ''' Four parallel arrays of seven slots, 0 to 6, where one index describes one launcher entry.
    ''' </summary>
    Public starter_Link(6) As String
    Public starter_Parameter(6) As String
    Public starter_Tooltip(6) As String
    Public starter_Icon(6) As String
    Public hardware_anzeigen As Boolean = True
End Module
