Imports System.IO
Imports talratra.My

''' <summary>The main window's actions besides encoding, each through its own handler.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub PickingTheSourceSetsTheTargetInTheSavedFolder()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   ' The target field's text after loading is taken as the folder that the new
                   ' target name goes into.
                   Dim savedFolder = main.HedefKlasorYoluTxt.Text
                   ' The answer is registered before the click, because the file dialog is up
                   ' while the click runs; clip4-160x120.mp4 loses its extension and gains
                   ' "_Encoded".
                   user.ChooseFile("Yeniden kodlamak için Kaynak Video", Clip(4))
                   main.KaynakSecBtn.PerformClick()
                   Assert.Equal(Clip(4), main.KaynakDosyaYoluTxt.Text)
                   Assert.False(main.KaynakSecBtn.Enabled)
                   Assert.True(main.CombodanUzantiSec.Visible)
                   Assert.Equal(Path.Combine(savedFolder, "clip4-160x120_Encoded"), main.HedefKlasorYoluTxt.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TargetFolderKeepsTheNameAndBecomesTheDefault()
        Dim folder = NewFolder()
        Ui.Run(Sub(user)
                   ' The saved target ends in ".avi"; picking the folder keeps the name without
                   ' that extension, so folder/klip_Encoded.avi becomes folder/klip_Encoded.
                   Dim main = Ui.ShowMain(target:=Path.Combine(folder, "klip_Encoded.avi"))
                   ' The user takes the folder the dialog opens at.
                   user.Answer(Function(f) Ui.All(Of TreeView)(f).Any(), Sub(f) Ui.Click(f, DialogResult.OK))
                   main.KlasorSecBtn.PerformClick()
                   main.cDizinSec.PerformClick()
                   Assert.Equal(Path.Combine(folder, "klip_Encoded"), main.HedefKlasorYoluTxt.Text)
                   ' Değerleri Sıfırla goes back to the saved folder.
                   main.tsDegerSıfırla.PerformClick()
                   ' The reset falls back to the folder the pick stored, without the file name,
                   ' which shows that the pick saved that folder as the default.
                   Assert.Equal(folder, main.HedefKlasorYoluTxt.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TargetFileIsTakenWithoutItsExtension()
        Dim folder = NewFolder()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(target:=Path.Combine(folder, "klip_Encoded"))
                   ' The chosen name's ".mp4" is dropped, and the format adds its own extension at
                   ' start.
                   user.ChooseFile("Video kaydetmek için dosya Adı", Path.Combine(folder, "yeni.mp4"))
                   main.cDosyaSec.PerformClick()
                   Assert.Equal(Path.Combine(folder, "yeni"), main.HedefKlasorYoluTxt.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FormatAndEndOfEncodeOptionsAreSaved()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   main.CombodanUzantiSec.SelectedIndex = 12
                   main.tsMesajGoster.PerformClick()
                   main.tsSesliMesajVer.PerformClick()
                   ' The index is written to the settings as soon as it is selected, without
                   ' closing the window.
                   Assert.Equal(12, MySettings.Default.Comboindexi)
                   Assert.True(MySettings.Default.MesajGoster)
                   Assert.True(MySettings.Default.SesVer)
                   ' A second click turns SesVer off again, so each click writes the toggled
                   ' value.
                   main.tsSesliMesajVer.PerformClick()
                   Assert.False(MySettings.Default.SesVer)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningTheResultNeedsTheEncodedFile()
        Dim target = Path.Combine(NewFolder(), "klip_Encoded")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), target)
                   ' Without the encoded file, the click shows the missing-file box instead of
                   ' opening anything.
                   Dim missing = user.Press("Dosya yok", DialogResult.OK)
                   main.tsDosyaAc.PerformClick()
                   Assert.True(missing())
                   ' With the file there it goes to Process.Start, which has no program for it here.
                   File.WriteAllText(target & ".avi", "")
                   Dim opened = user.Press("Varsayılan Program olmayabilir", DialogResult.OK)
                   main.tsDosyaAc.PerformClick()
                   Assert.True(opened())
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningTheFolderRunsExplorerOnTheFile()
        Dim target = Path.Combine(NewFolder(), "klip_Encoded")
        ' An explorer of the test's own, first on PATH, writes down what it was asked.
        Dim bin = NewFolder()
        ' The script writes its arguments to "asked", chmod makes it executable, and putting bin
        ' first on PATH means this explorer is found before any other.
        File.WriteAllText(Path.Combine(bin, "explorer"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & Path.Combine(bin, "asked") & """" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer")).WaitForExit()
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        ' PATH is restored in the Finally block so that later tests do not run this script.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            Ui.Run(Sub(user)
                       Dim main = Ui.ShowMain(Clip(4), target)
                       user.Press("Dosya Yok...", DialogResult.OK)
                       main.tsKlasorAc.PerformClick()
                       ' With no file the explorer is never run, so "asked" does not exist.
                       Assert.False(File.Exists(Path.Combine(bin, "asked")))
                       File.WriteAllText(target & ".avi", "")
                       main.tsKlasorAc.PerformClick()
                       ' The explorer runs as a separate process, so the test waits both for the
                       ' file to appear and for it to hold text, since it can exist before echo
                       ' writes to it.
                       Ui.WaitFor(Function() File.Exists(Path.Combine(bin, "asked")) AndAlso File.ReadAllText(Path.Combine(bin, "asked")) <> "")
                       ' The explorer receives a single argument, "/select," followed by the full
                       ' path with its extension.
                       Assert.Equal("/select," & target & ".avi", File.ReadAllText(Path.Combine(bin, "asked")).Trim())
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
    End Sub

    <Fact>
    Public Sub ResetClearsTheForm()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(4), "/tmp/cikti/klip_Encoded")
                   main.txtFFMpegOutput.AppendText("ffmpeg log")
                   ' The reset clears the source, the log and the length, enables source picking
                   ' again, and disables start.
                   main.tsDegerSıfırla.PerformClick()
                   Assert.Equal("", main.KaynakDosyaYoluTxt.Text)
                   Assert.Equal("", main.txtFFMpegOutput.Text)
                   Assert.Equal("Uzunluk: n/a", main.tsUzunluk.Text)
                   Assert.Equal("Durum : Boşta", main.tsDurumLbl.Text)
                   Assert.True(main.KaynakSecBtn.Enabled)
                   Assert.False(main.tsBasla.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheHelpMessage()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   Dim shown = user.Press("İlk Başlama Yardım Mesajı", DialogResult.OK)
                   main.tsYardimMesajiAc.PerformClick()
                   Assert.True(shown())
               End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheToolbarMovesTheWindow()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   Dim start = main.Location
                   ' The mouse handlers are protected, so reflection raises them on the toolbar: a
                   ' press at (10,5) and a move to (15,7) should shift the window by (5,2).
                   Dim raise = Sub(name As String, e As MouseEventArgs) GetType(ToolStrip).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.tsUstToolTipBar, {e})
                   raise("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0))
                   raise("OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 7, 0))
                   Assert.Equal(New Drawing.Point(start.X + 5, start.Y + 2), main.Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingDuringAnEncodeAsksAndTheSettingsAreSaved()
        Dim target = Path.Combine(NewFolder(), "uzun_Encoded")
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain(Clip(60, "640x480"), target)
                   main.CombodanUzantiSec.SelectedIndex = 9
                   ' A set size lets the test check that FormBoyutu is saved on close.
                   main.Size = New Drawing.Size(680, 330)
                   Dim asked = user.Press("Hala Kodlama olabilir", DialogResult.No)
                   ' Once the encode has moved, the user closes the window, says No, and then cancels.
                   AddHandler main.tsDahiliPozisyon.TextChanged, Sub()
                                                                      ' asked() makes the close happen only once:
                                                                      ' TextChanged keeps firing, and once the question
                                                                      ' has been answered the handler returns.
                                                                      If main.tsPBKodlama.Value = 0 OrElse asked() Then Return
                                                                      ' Closing during the encode shows the question; the
                                                                      ' No answer leaves the window open, as IsDisposed
                                                                      ' confirms.
                                                                      main.Close()
                                                                      main.tsiptal.PerformClick()
                                                                  End Sub
                   ' The asserts follow without a wait, so the close and the cancel both happen
                   ' before this click returns.
                   main.tsBasla.PerformClick()
                   Assert.True(asked())
                   Assert.False(main.IsDisposed)
                   ' The settings are saved on the close attempt even though the user answered No.
                   Assert.Equal(Clip(60, "640x480"), MySettings.Default.KaynakDsyYolu)
                   Assert.Equal(target, MySettings.Default.HedefKlasorYolu)
                   Assert.Equal(New Drawing.Size(680, 330), MySettings.Default.FormBoyutu)
               End Sub)
    End Sub

    <Fact>
    Public Sub PathFieldsShowTheFullPathAsTooltip()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   main.KaynakDosyaYoluTxt.Text = "/tmp/girdi/uzun bir yol/klip.mp4"
                   main.HedefKlasorYoluTxt.Text = "/tmp/cikti/uzun bir yol/klip_Encoded"
                   ' Each tooltip holds the field's full text.
                   Assert.Equal("/tmp/girdi/uzun bir yol/klip.mp4", main.tTip.GetToolTip(main.KaynakDosyaYoluTxt))
                   Assert.Equal("/tmp/cikti/uzun bir yol/klip_Encoded", main.tTip.GetToolTip(main.HedefKlasorYoluTxt))
               End Sub)
    End Sub
End Class
