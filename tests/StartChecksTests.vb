Imports System.IO
Imports talratra.My

''' <summary>What Başlat checks before it runs ffmpeg: each failed check stops the start.</summary>
Public Class StartChecksTests

    <Fact>
    Public Sub MissingTargetFolderStops()
        Ui.Run(Sub(user)
                   ' The folder does not exist, so the start has to stop at this check.
                   Dim main = Ui.ShowMain(Clip(4), "/yok/klasor/klip_Encoded")
                   Dim asked = user.Press("Dizin Yolunu Bulamadı", DialogResult.OK)
                   main.tsBasla.PerformClick()
                   Assert.True(asked())
                   ' After the box is answered, the status stays idle and start stays enabled.
                   Assert.Equal("Durum : Boşta", main.tsDurumLbl.Text)
                   Assert.True(main.tsBasla.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingFfmpegIsAskedForAndKept()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), Path.Combine(NewFolder(), "klip_Encoded"))
                   ' Set after ShowMain, because ShowMain writes its own ffmpeg path.
                   MySettings.Default.ffMPegDsyYeri = "/yok/ffmpeg.exe"
                   ' Yes leads to the file dialog, and the path chosen there is stored in the
                   ' settings.
                   user.Press("Kodlama Kütüphane bulunamadı", DialogResult.Yes)
                   user.ChooseFile("ffmpeg.exe' yi nerede", "/usr/bin/ffmpeg")
                   main.tsBasla.PerformClick()
                   Assert.Equal("/usr/bin/ffmpeg", MySettings.Default.ffMPegDsyYeri)
                   ' Start must be pressed again.
                   Assert.Equal("Durum : Boşta", main.tsDurumLbl.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExistingOutputIsKeptWhenTheUserSaysNo()
        Dim folder = NewFolder()
        Dim target = Path.Combine(folder, "klip_Encoded")
        File.WriteAllText(target & ".avi", "eski")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), Path.Combine(folder, "baska"))
                   ' Unchecked so that the program asks before writing over an existing file.
                   main.tsAyniDsyVarUstuneYazsinmi.Checked = False
                   ' The target is picked after the start, without the extension that the format adds.
                   user.ChooseFile("Video kaydetmek için dosya Adı", target)
                   main.cDosyaSec.PerformClick()
                   ' The question's title contains the full path including ".avi"; answering No
                   ' keeps the old file.
                   Dim asked = user.Press(target & ".avi", DialogResult.No)
                   main.tsBasla.PerformClick()
                   Assert.True(asked())
                   Assert.Equal("Durum : Boşta", main.tsDurumLbl.Text)
               End Sub)
        ' Checked after Ui.Run, once every form is disposed, to show the content is still the old
        ' one.
        Assert.Equal("eski", File.ReadAllText(target & ".avi"))
    End Sub
End Class
