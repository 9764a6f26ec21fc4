Imports System.IO
Imports TSViewer
Imports TSViewer.Tests.Hilfe

Public Class WebTests

    ''' <summary>
    ''' Path under the Web folder that mirrors a URL's host and segments; the tests read, overwrite
    ''' or delete this file, so each one restores it afterwards.
    ''' </summary>
    Private Shared ReadOnly Bild As String = Path.Combine(Web, "www.tsviewer.com", "promotion", "dynamic_sig", "sig.php", "clan120x283_all", "000000.png")
    Private Shared ReadOnly Banner As String = Path.Combine(Web, "ark-servers.net", "server", "354142", "banners", "half-banner-1.png")

    <Fact>
    Public Sub TS_Bild_in_den_drei_Zoomstufen_und_Infobild()
        UI(Sub()
               Dim f As Form_TS_Viewer = Starten()
               Assert.True(f.PictureBox_Info.Visible)
               Assert.Equal(80, f.PictureBox_Info.Height)
               Assert.Equal(New Size(120, 50), f.PictureBox_AMS.Image.Size)
               Assert.False(f.Label_no_con_ams.Visible)
               ' References to the current images are kept so that, after Timer1_Tick, the test
               ' can check that each was disposed: Image.Width on a disposed image throws
               ' ArgumentException.
               Dim alte As Image() = {f.PictureBox_Server.Image, f.PictureBox_Info.Image, f.PictureBox_AMS.Image}
               Aufruf(f, "Timer1_Tick")
               For Each alt As Image In alte
                   Assert.Throws(Of ArgumentException)(Function() alt.Width)
               Next
               ' Each pair is zoom level and expected height, so level 1 calls
               ' ToolStripMenuItem1_Click and then expects 259 pixels for both the box and its
               ' image.
               For Each stufe As Integer() In {New Integer() {1, 259}, New Integer() {2, 167}, New Integer() {3, 180}}
                   Aufruf(f, "ToolStripMenuItem" & stufe(0) & "_Click")
                   Aufruf(f, "Timer2_Tick")
                   Assert.Equal(stufe(1), f.PictureBox_Server.Height)
                   Assert.Equal(stufe(1), f.PictureBox_Server.Image.Height)
                   Assert.False(f.Label_no_con1.Visible)
               Next
               Schliessen()
           End Sub)
    End Sub

    <Fact>
    Public Sub Geaendertes_TS_Bild_spielt_den_Wechselton()
        ' Original bytes are kept so that the Finally block puts the file back even when an
        ' assertion fails.
        Dim original As Byte() = File.ReadAllBytes(Bild)
        Try
            UI(Sub()
                   Dim f As Form_TS_Viewer = Starten()
                   Aufruf(f, "TS_Bild_laden")
                   Assert.False(Variablen.is_mp3)
                   ' The file is replaced with a solid red 120 by 283 image, so the second load
                   ' sees content different from the first.
                   Using neu As New Bitmap(120, 283)
                       Graphics.FromImage(neu).Clear(Color.Red)
                       neu.Save(Bild, Imaging.ImageFormat.Png)
                   End Using
                   Aufruf(f, "TS_Bild_laden")
                   Assert.True(Variablen.is_mp3)
                   Assert.True(f.Timer4_stop_mp3.Enabled)
                   ' 10000 ms is ten seconds.
                   Assert.Equal(10000, f.Timer4_stop_mp3.Interval)
                   Aufruf(f, "Timer4_stop_mp3_Tick")
                   Schliessen()
               End Sub)
        Finally
            File.WriteAllBytes(Bild, original)
        End Try
    End Sub

    <Fact>
    Public Sub Fehlende_Bilder_zeigen_No_Connection_mit_dem_Fehler()
        Dim bild_original As Byte() = File.ReadAllBytes(Bild)
        Dim banner_original As Byte() = File.ReadAllBytes(Banner)
        ' Both files are deleted before the form starts, so that its first load already fails.
        File.Delete(Bild)
        File.Delete(Banner)
        Try
            UI(Sub()
                   Dim f As Form_TS_Viewer = Starten()
                   Assert.True(f.Label_no_con1.Visible)
                   Assert.True(f.Label_no_con_ams.Visible)
                   Assert.Contains("404", f.ToolTip1.GetToolTip(f.Label_no_con_ams))
                   ' 50 is the same height the banner image has in the first test.
                   Assert.Equal(50, f.PictureBox_AMS.Height)
                   Schliessen()
               End Sub)
        Finally
            File.WriteAllBytes(Bild, bild_original)
            File.WriteAllBytes(Banner, banner_original)
        End Try
    End Sub

End Class
