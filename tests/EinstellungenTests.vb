Imports System.IO
Imports TSViewer
Imports TSViewer.Tests.Hilfe

''' <summary>
''' Tests of the settings handling: what a start writes into the INI file beside the program, what
''' it reads back from it, what exiting saves, and how INIDatei edits a file. Every form step runs
''' through UI, and Starten first replaces the INI with the given text, or removes it.
''' </summary>
Public Class EinstellungenTests

    ' Each panel lies above the next one.
    Private Shared Sub Untereinander(ParamArray felder As Control())
        ' Starting at 1 compares each control with the one before it. With fewer than two
        ' controls, nothing is checked. Equal tops fail, because the comparison is strict.
        For i As Integer = 1 To felder.Length - 1
            ' The message names both panels, so a failure shows which neighbouring pair is out of
            ' order.
            Assert.True(felder(i - 1).Top < felder(i).Top, felder(i - 1).Name & " über " & felder(i).Name)
        Next
    End Sub

    <Fact>
    Public Sub Erster_Start_legt_INI_an_und_ordnet_die_Felder_nach_F0_bis_F7()
        ' Starten() with no text deletes the INI. The defaults seen here therefore come from the
        ' program alone.
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' IniWert reads the file on disk, so this passes only if the start itself writes
               ' TS-default=8, before any exit.
               Assert.Equal("8", IniWert("Grundeinstellung", "TS-default"))
               Untereinander(f.PictureBox_uhr, f.PictureBox_stoppuhr, f.PictureBox_Server, f.PictureBox_CPU1, f.PictureBox_Traffic, f.PictureBox_Radio, f.PictureBox_starter, f.PictureBox_Hardware)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Werte_aus_der_INI_zeigen_sich_im_Programm()
        UI(Sub()
               ' F0 to F7 list the panels in reverse of the default order. Anzeigen=0 under [time]
               ' should hide the time label, and Volume=70 should reach the volume slider.
               Dim f As Form_TS_Viewer = Starten("[Grundeinstellung]" & vbLf & "TS-default=8" & vbLf &
                   "F0=Hardware" & vbLf & "F1=Starter" & vbLf & "F2=RadioEQ" & vbLf & "F3=Traffic" & vbLf &
                   "F4=System" & vbLf & "F5=Teamviewer" & vbLf & "F6=Stoppuhr" & vbLf & "F7=Uhr" & vbLf &
                   "[time]" & vbLf & "Anzeigen=0" & vbLf & "[Radio]" & vbLf & "Volume=70" & vbLf)
               Assert.Equal(70, f.GTrackBar_VOL.Value)
               Assert.False(f.Label_Zeit.Visible)
               ' The INI names are matched to controls here: System is PictureBox_CPU1, Teamviewer
               ' is PictureBox_Server and RadioEQ is PictureBox_Radio. PictureBox_uhr is not part
               ' of this check.
               Untereinander(f.PictureBox_Hardware, f.PictureBox_starter, f.PictureBox_Radio, f.PictureBox_Traffic, f.PictureBox_CPU1, f.PictureBox_Server, f.PictureBox_stoppuhr)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Uhr_Kontextmenue_wechselt_Format_und_Stoppuhr_und_speichert_beim_Beenden()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               ' Timer2_Tick is what redraws the label, so each menu click is followed by a tick
               ' before the text or visibility is checked.
               Aufruf(f, "ToolStripMenuItem5_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.Matches("^\d\d:\d\d:\d\d$", f.Label_Zeit.Text)
               ' On this fresh start the stopwatch is shown, so the first click of
               ' ToolStripMenuItem6 hides it. After the restart, the same click shows it again,
               ' from the saved hidden state.
               Aufruf(f, "ToolStripMenuItem6_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.False(f.PictureBox_stoppuhr.Visible)
               ' The saved values are read from the file, so the exit handler has to write both
               ' keys.
               Aufruf(f, "BeendenToolStripMenuItem_Click")
               Assert.Equal("1", IniWert("Time", "Zeit-Font"))
               Assert.Equal("0", IniWert("Stoppuhr", "anzeigen"))
               Schliessen()
               ' The restart reuses the saved file but sets Zeit-Font back to 0. The expected
               ' format drops the seconds, while the saved Stoppuhr anzeigen=0 is kept.
               f = Starten(File.ReadAllText(INI).Replace("Zeit-Font=1", "Zeit-Font=0"))
               Aufruf(f, "ToolStripMenuItem6_Click")
               Aufruf(f, "Timer2_Tick")
               Assert.Matches("^\d\d:\d\d$", f.Label_Zeit.Text)
               Assert.True(f.PictureBox_stoppuhr.Visible)
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Alte_Banner_Schluessel_sind_nach_dem_Start_geloescht()
        ' The loops add 2 × 6 = 12 keys, from PNG-Adresse1_1-0 to PNG-Adresse1_2-5, next to the
        ' lower TS-default=7.
        Dim alt As String = "[Grundeinstellung]" & vbLf & "TS-default=7" & vbLf & "[AMS-Server]" & vbLf
        For i As Integer = 1 To 2
            For j As Integer = 0 To 5
                alt &= "PNG-Adresse1_" & i & "-" & j & "=x" & vbLf
            Next
        Next
        UI(Sub()
               Starten(alt & "Link-Adresse1=http://link.example/" & vbLf)
               Schliessen()
           End Sub)
        ' The file is checked after UI returns, so the start and close have finished writing. The
        ' 12 keys must be gone, the Link-Adresse1 key in the same section must stay, and
        ' TS-default must be raised to 8.
        Assert.DoesNotContain("PNG-Adresse1_", File.ReadAllText(INI))
        Assert.Equal("http://link.example/", IniWert("AMS-Server", "Link-Adresse1"))
        Assert.Equal("8", IniWert("Grundeinstellung", "TS-default"))
    End Sub

    <Fact>
    Public Sub Updates_aus_fragt_den_Update_Server_beim_Start_nicht()
        ' The test runs once with updates off and once with them on. Only the request for
        ' update.txt should differ.
        For Each update As String In {"0", "1"}
            Dim zeile As String = Nothing
            ' This empties the log, so requests made by earlier tests cannot match below.
            Do While WebLog.TryDequeue(zeile)
            Loop
            UI(Sub()
                   Starten("[Grundeinstellung]" & vbLf & "TS-default=8" & vbLf & "Update=" & update & vbLf)
                   Schliessen()
               End Sub)
            ' The request for Info_TS-Viewer.png marks that the start's web requests have reached
            ' the server. This loop has no time limit.
            Do Until WebLog.Any(Function(z) z.Contains("Info_TS-Viewer.png"))
                Threading.Thread.Sleep(50)
            Loop
            ' update.txt must have been requested exactly when Update=1.
            Assert.Equal(update = "1", WebLog.Any(Function(z) z.Contains("update.txt")))
        Next
    End Sub

    <Fact>
    Public Sub INIDatei_liest_ohne_Gross_Klein_kuerzt_und_schreibt_an_Ort_und_Stelle()
        ' The file lies in the test's temp folder and does not exist yet.
        Dim datei As New INIDatei With {.Pfad = Path.Combine(Web, "regeln.ini")}
        ' A missing file gives the default, "weg".
        Assert.Equal("weg", datei.WertLesen("A", "x", "weg", 1024))
        File.WriteAllText(datei.Pfad, "; Kopf" & vbLf & "[Eins]" & vbLf & "Name = Wert" & vbLf & "Lang=abcdef" & vbLf & vbLf & "[Zwei]" & vbLf & "Name=zwei" & vbLf)
        ' The section and key match regardless of case. The spaces around "=" are trimmed, so
        ' "Name = Wert" reads as "Wert".
        Assert.Equal("Wert", datei.WertLesen("eins", "NAME", "", 1024))
        ' A size of 4 gives at most 3 characters, so "abcdef" reads as "abc".
        Assert.Equal("abc", datei.WertLesen("Eins", "Lang", "", 4))
        Assert.Equal("zwei", datei.WertLesen("Zwei", "Name", "", 1024))
        ' A missing section gives the default, "fehlt".
        Assert.Equal("fehlt", datei.WertLesen("Drei", "Name", "fehlt", 1024))
        ' The existing line is rewritten in place as "name=neu", with the spelling of the key
        ' given to WertSchreiben. "Dazu" is added at the end of [Eins], before the blank line. The
        ' missing section [Drei] is appended at the end of the file.
        datei.WertSchreiben("EINS", "name", "neu")
        datei.WertSchreiben("Eins", "Dazu", "1")
        datei.WertSchreiben("Drei", "Neu", "3")
        datei.SchlüsselLöschen("eins", "LANG")
        ' The comment line and the blank line survive. Lang is gone, and [Zwei] is untouched.
        Assert.Equal({"; Kopf", "[Eins]", "name=neu", "Dazu=1", "", "[Zwei]", "Name=zwei", "[Drei]", "Neu=3"}, File.ReadAllLines(datei.Pfad))
    End Sub

End Class
