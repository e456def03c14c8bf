Imports System.IO
Imports talratra.My

Public Class EncodeTests

    <Fact>
    Public Sub StartEncodesTheSourceAndResetsTheForm()
        ' The target has no extension because the chosen format adds one; the default format,
        ' index 0, writes ".avi".
        Dim target = Path.Combine(NewFolder(), "klip_Encoded")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), target)
                   Dim log = Ui.Texts(main.txtFFMpegOutput)
                   ' Texts records every value a label takes during the run, because the form
                   ' resets these labels when it finishes; the asserts check that history, not the
                   ' final text.
                   Dim lengths = Ui.Texts(main.tsUzunluk), progress = Ui.Texts(main.Lblilerleme), positions = Ui.Texts(main.tsDahiliPozisyon)
                   Dim elapsed = Ui.Texts(main.LblSure), remaining = Ui.Texts(main.LblKalanSure), states = Ui.Texts(main.tsDurumLbl)

                   main.tsBasla.PerformClick()
                   ' Waits for both conditions, because the source field is cleared by the reset
                   ' that follows the done status.
                   Ui.WaitFor(Function() states.Contains("Durum: Tamamlandı!") AndAlso main.KaynakDosyaYoluTxt.Text = "")

                   Assert.True(New FileInfo(target & ".avi").Length > 0)
                   ' The Duration line is ffmpeg's own output, copied into the log box.
                   Assert.Contains(log, Function(t) t.Contains("Duration: 00:00:04"))
                   Assert.Contains("Uzunluk: 00:00:04", lengths)
                   Assert.Contains("İlerleme Barı: 100%", progress)
                   Assert.Contains("Pozisyon: 00:00:04", positions)
                   Assert.Contains(elapsed, Function(t) t.StartsWith("Geçen Süre:00:00:"))
                   Assert.Contains("Kalan Süre: 00:00:00", remaining)
                   ' At the end the form is reset.
                   Assert.Equal("Durum : Boşta", main.tsDurumLbl.Text)
                   Assert.Equal("", main.txtFFMpegOutput.Text)
                   Assert.False(main.tsBasla.Enabled)
                   Assert.False(main.tsiptal.Enabled)
               End Sub)
    End Sub

    ''' <summary>A format whose command passes "-threads 1", and the h.264 format with its preset file.</summary>
    <Theory>
    <InlineData(2, ".flv")>
    <InlineData(9, ".mp4")>
    Public Sub OtherFormatsWriteTheirFile(format As Integer, extension As String)
        Dim target = Path.Combine(NewFolder(), "klip_Encoded")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), target)
                   Dim states = Ui.Texts(main.tsDurumLbl)
                   ' The format is chosen before the start; each index in the InlineData goes with
                   ' the extension its output file gets.
                   main.CombodanUzantiSec.SelectedIndex = format
                   main.tsBasla.PerformClick()
                   Ui.WaitFor(Function() states.Contains("Durum: Tamamlandı!"))
                   Assert.True(New FileInfo(target & extension).Length > 0)
               End Sub)
    End Sub

    ''' <summary>The length and progress read from the log, with the time as older and today's ffmpeg print it.</summary>
    <Theory>
    <InlineData("time=41.60")>
    <InlineData("time=00:00:41.60")>
    Public Sub ProgressIsReadFromTheLog(time As String)
        Dim log = Path.Combine(NewFolder(), "log.txt")
        ' The log gives a length of 83.45 s and a position of 41.60 s: 41.60 / 83.45 is about
        ' 49.85%, shown as 50%, and 41.60 s shows as 00:00:42.
        File.WriteAllText(log, "  Duration: 00:01:23.45, start: 0.000000, bitrate: 1 kb/s" & vbLf &
                          $"frame=  100 fps=0.0 q=0.0 size=     100kB {time} bitrate= 100.0kbits/s speed=1x" & vbLf)
        Ui.Run(Sub(user)
                   ' A script from beside the tests runs in ffmpeg's place, and the written log is
                   ' passed as the source.
                   Dim main = Ui.ShowMain(log, Path.Combine(NewFolder(), "klip_Encoded"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ffmpeg-log.sh"))
                   Dim lengths = Ui.Texts(main.tsUzunluk), progress = Ui.Texts(main.Lblilerleme), positions = Ui.Texts(main.tsDahiliPozisyon)
                   ' There is no wait after the click, so the labels must already be set when
                   ' PerformClick returns.
                   main.tsBasla.PerformClick()
                   Assert.Contains("Uzunluk: 00:01:23", lengths)
                   Assert.Contains("İlerleme Barı: 50%", progress)
                   Assert.Contains("Pozisyon: 00:00:42", positions)
               End Sub)
    End Sub

    ''' <summary>ffmpeg that fails, here on a source it cannot read, ends with no final report.</summary>
    <Fact>
    Public Sub FailingFfmpegIsNotReportedAsDone()
        Dim source = Path.Combine(NewFolder(), "bozuk.mp4")
        ' The file holds text, not video, so ffmpeg cannot read it and fails.
        File.WriteAllText(source, "video değil")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(source, Path.Combine(NewFolder(), "klip_Encoded"))
                   Dim states = Ui.Texts(main.tsDurumLbl)
                   main.tsBasla.PerformClick()
                   ' Waits on the cleared source field rather than on a status, because the done
                   ' status must never appear.
                   Ui.WaitFor(Function() main.KaynakDosyaYoluTxt.Text = "")
                   Assert.DoesNotContain("Durum: Tamamlandı!", states)
                   ' A failed run ends with the same status text that a cancel produces.
                   Assert.Contains("Durum: Kodlama iptal edildi", states)
               End Sub)
    End Sub

    <Fact>
    Public Sub IptalStopsFfmpeg()
        Dim target = Path.Combine(NewFolder(), "uzun_Encoded")
        Ui.Run(Sub(user)
                   ' A 60-second 640x480 clip encoded with format 9 runs long enough for the
                   ' cancel to arrive while the encode is still going.
                   Dim main = Ui.ShowMain(Clip(60, "640x480"), target)
                   Dim states = Ui.Texts(main.tsDurumLbl)
                   main.CombodanUzantiSec.SelectedIndex = 9
                   ' The user presses iptal once the encode has moved.
                   AddHandler main.tsDahiliPozisyon.TextChanged, Sub() If main.tsPBKodlama.Value > 0 Then main.tsiptal.PerformClick()
                   main.tsBasla.PerformClick()
                   Ui.WaitFor(Function() states.Contains("Durum: Kodlama iptal edildi") AndAlso main.KaynakDosyaYoluTxt.Text = "")
                   ' The cancel shows two different status texts, and both must appear.
                   Assert.Contains("Durum: Operasyon İptal Edildi!", states)
                   Assert.DoesNotContain("Durum: Tamamlandı!", states)
                   Assert.True(main.tsBasla.Enabled = False AndAlso main.tsiptal.Enabled = False)
               End Sub)
    End Sub
End Class
