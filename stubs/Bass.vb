' Stand-in for the Un4seen.Bass audio library and its native sound engine. It opens and decodes
' for real (MP3 files through NLayer, streams through .NET's web request) and plays to a silent
' device: each play and stop prints one line to standard output.
Imports System.IO
Imports System.Net

Namespace Un4seen.Bass

    Public Enum BASSConfig
        BASS_CONFIG_NET_BUFFER = 12
        BASS_CONFIG_NET_PREBUF = 15
        BASS_CONFIG_NET_PLAYLIST = 21
        BASS_CONFIG_DEV_DEFAULT = 36
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    <Flags>
    Public Enum BASSFlag
        BASS_STREAM_PRESCAN = &H20000
        BASS_STREAM_AUTOFREE = &H40000
    End Enum

    Public Enum BASSAttribute
        BASS_ATTRIB_VOL = 2
        BASS_ATTRIB_PAN = 3
    End Enum

    Public Enum BASSFXType
        BASS_FX_DX8_PARAMEQ = 7
    End Enum

    Public Structure BASS_DX8_PARAMEQ
        Public fCenter As Single
        Public fBandwidth As Single
        Public fGain As Single
    End Structure

    Public NotInheritable Class BassNet
        ''' <summary>Checks no key and unlocks nothing.</summary>
        Public Shared Sub Registration(ByVal eMail As String, ByVal registrationKey As String)
        End Sub
    End Class

    Public NotInheritable Class Bass

        Private Class Kanal
            Public Quelle As String
            Public Antwort As WebResponse
            Public Laenge As Long = -1
            Public BytesProSekunde As Double
            Public Lautstaerke As Single = 1
            Public Balance As Single
            Public Effekte As New Dictionary(Of Integer, Object)
        End Class

        Private Shared ReadOnly Kanaele As New Dictionary(Of Integer, Kanal)
        Private Shared naechster_handle As Integer = &H10000
        Private Shared initialisiert As Boolean

        ''' <summary>
        ''' Ignores both arguments and returns True, so buffer, prebuffer, playlist and
        ''' default-device settings have no effect here, whereas BASS applies them to later streams.
        ''' </summary>
        Public Shared Function BASS_SetConfig(ByVal option_ As BASSConfig, ByVal newValue As Integer) As Boolean
            Return True
        End Function

        ''' <summary>Opens the stand-in's silent output device.</summary>
        Public Shared Function BASS_Init(ByVal device As Integer, ByVal freq As Integer, ByVal flags As BASSInit, ByVal win As IntPtr) As Boolean
            ' Ignores device, frequency and window and succeeds again on a repeated call, where
            ' BASS returns False with BASS_ERROR_ALREADY.
            initialisiert = True
            Return True
        End Function

        Public Shared Function BASS_StreamCreateFile(ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As BASSFlag) As Integer
            If Not initialisiert Then Return 0
            Try
                ' Only MPEG audio that NLayer reads opens here, and offset and length are ignored;
                ' BASS also opens WAV, AIFF and OGG files and can start at an offset.
                Using mp3 As New NLayer.MpegFile(file)
                    Dim k As New Kanal With {.Quelle = file, .BytesProSekunde = mp3.SampleRate * mp3.Channels * 2}
                    ' Without BASS_STREAM_PRESCAN the length stays -1, whereas BASS still gives a
                    ' length for a file stream.
                    If (flags And BASSFlag.BASS_STREAM_PRESCAN) <> 0 Then k.Laenge = CLng(mp3.Duration.TotalSeconds * k.BytesProSekunde)
                    Return Anlegen(k)
                End Using
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>Returns a handle while the station answers with audio (an MP3 frame or ID3 tag).</summary>
        Public Shared Function BASS_StreamCreateURL(ByVal url As String, ByVal offset As Integer, ByVal flags As BASSFlag, ByVal proc As Object, ByVal user As IntPtr) As Integer
            If Not initialisiert Then Return 0
            Dim antwort As WebResponse = Nothing
            Try
                antwort = WebRequest.Create(url).GetResponse()
                Dim anfang(2) As Byte
                Dim gelesen As Integer = antwort.GetResponseStream().Read(anfang, 0, 3)
                Dim id3 As Boolean = gelesen = 3 And anfang(0) = AscW("I"c) And anfang(1) = AscW("D"c) And anfang(2) = AscW("3"c)
                Dim frame As Boolean = gelesen >= 2 AndAlso anfang(0) = &HFF AndAlso (anfang(1) And &HE0) = &HE0
                If Not (id3 Or frame) Then
                    antwort.Close()
                    Return 0
                End If
                Return Anlegen(New Kanal With {.Quelle = url, .Antwort = antwort})
            Catch ex As Exception
                If antwort IsNot Nothing Then antwort.Close()
                Return 0
            End Try
        End Function

        Public Shared Function BASS_ChannelPlay(ByVal handle As Integer, ByVal restart As Boolean) As Boolean
            If Not Kanaele.ContainsKey(handle) Then Return False
            Dim k As Kanal = Kanaele(handle)
            Dim dauer As String = "Stream"
            If k.Laenge >= 0 Then dauer = BASS_ChannelBytes2Seconds(handle, k.Laenge).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & " s"
            Console.WriteLine("BASS play " & handle & ": " & k.Quelle & " (" & dauer & ", volume " & CInt(k.Lautstaerke * 100) & ", pan " & CInt(k.Balance * 100) & ")")
            Return True
        End Function

        Public Shared Function BASS_ChannelStop(ByVal handle As Integer) As Boolean
            If Not Kanaele.ContainsKey(handle) Then Return False
            Console.WriteLine("BASS stop " & handle & ": " & Kanaele(handle).Quelle)
            If Kanaele(handle).Antwort IsNot Nothing Then Kanaele(handle).Antwort.Close()
            Return True
        End Function

        Public Shared Function BASS_StreamFree(ByVal handle As Integer) As Boolean
            If Not Kanaele.ContainsKey(handle) Then Return False
            If Kanaele(handle).Antwort IsNot Nothing Then Kanaele(handle).Antwort.Close()
            Kanaele.Remove(handle)
            Return True
        End Function

        Public Shared Function BASS_ChannelSetAttribute(ByVal handle As Integer, ByVal attrib As BASSAttribute, ByVal value As Single) As Boolean
            If Not Kanaele.ContainsKey(handle) Then Return False
            If attrib = BASSAttribute.BASS_ATTRIB_VOL Then Kanaele(handle).Lautstaerke = value
            If attrib = BASSAttribute.BASS_ATTRIB_PAN Then Kanaele(handle).Balance = value
            Return True
        End Function

        Public Shared Function BASS_ChannelSetFX(ByVal handle As Integer, ByVal type As BASSFXType, ByVal priority As Integer) As Integer
            If Not Kanaele.ContainsKey(handle) Then Return 0
            Dim fx As Integer = Anlegen(Nothing)
            ' Type and priority are ignored: every effect is kept as an empty parameter-EQ entry,
            ' and nothing changes the sound.
            Kanaele(handle).Effekte(fx) = New BASS_DX8_PARAMEQ
            Return fx
        End Function

        Public Shared Function BASS_ChannelRemoveFX(ByVal handle As Integer, ByVal fx As Integer) As Boolean
            If Not Kanaele.ContainsKey(handle) Then Return False
            Return Kanaele(handle).Effekte.Remove(fx)
        End Function

        Public Shared Function BASS_FXSetParameters(ByVal handle As Integer, ByVal par As Object) As Boolean
            For Each k As Kanal In Kanaele.Values
                If k.Effekte.ContainsKey(handle) Then
                    k.Effekte(handle) = par
                    Return True
                End If
            Next
            Return False
        End Function

        Public Shared Function BASS_ChannelGetLength(ByVal handle As Integer) As Long
            If Not Kanaele.ContainsKey(handle) Then Return -1
            Return Kanaele(handle).Laenge
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(ByVal handle As Integer, ByVal pos As Long) As Double
            If Not Kanaele.ContainsKey(handle) Or pos < 0 Then Return -1
            If Kanaele(handle).BytesProSekunde = 0 Then Return -1
            Return pos / Kanaele(handle).BytesProSekunde
        End Function

        ' Hands out the next handle; a channel is kept under it, an effect (Nothing) only counts.
        Private Shared Function Anlegen(ByVal k As Kanal) As Integer
            naechster_handle += 1
            If k IsNot Nothing Then Kanaele(naechster_handle) = k
            Return naechster_handle
        End Function

    End Class

End Namespace
