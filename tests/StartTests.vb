Imports talratra.My

Public Class StartTests

    ''' <summary>Starts the program as mono does, through My.Application, and closes its main form once shown.</summary>
    Private Shared Function Start(user As Ui, shown As Action(Of AnaFrm)) As AnaFrm
        ' The main form My.Application makes is this thread's default instance.
        Dim main = MyProject.Forms.AnaFrm
        ' Shown sets loaded, and the rule waits for it, so the checks run only on a form that has
        ' finished loading.
        Dim loaded = False
        AddHandler main.Shown, Sub() loaded = True
        user.Answer(Function(f) f Is main AndAlso loaded,
                    Sub(f)
                        shown(main)
                        ' Closing the main form ends Application.Run, which lets Start return.
                        main.Close()
                    End Sub)
        ' Blocks until the main form closes; it is given no command-line arguments.
        MyProject.Application.Run(New String() {})
        ' Fails if the form was never shown, for example when the run ended early.
        Assert.True(loaded)
        Return main
    End Function

    <Fact>
    Public Sub LaterStartRestoresTheSavedSettings()
        Dim settings = MySettings.Default
        ' False makes this a later start, so the saved values are loaded.
        settings.ProgramsBaslangicinda = False
        settings.KaynakDsyYolu = "/tmp/girdi/klip.mp4"
        settings.HedefKlasorYolu = "/tmp/cikti/klip_Encoded"
        ' Index 3 is expected to show as ".flv - hd".
        settings.Comboindexi = 3
        settings.MesajGoster = True
        settings.SesVer = True
        settings.FormBoyutu = New Drawing.Size(660, 320)
        Ui.Run(Sub(user)
                   Start(user, Sub(main)
                                   Assert.Equal("/tmp/girdi/klip.mp4", main.KaynakDosyaYoluTxt.Text)
                                   Assert.False(main.KaynakSecBtn.Enabled)
                                   Assert.Equal("/tmp/cikti/klip_Encoded", main.HedefKlasorYoluTxt.Text)
                                   Assert.Equal(".flv - hd", main.CombodanUzantiSec.SelectedItem)
                                   Assert.True(main.tsMesajGoster.Checked)
                                   Assert.True(main.tsSesliMesajVer.Checked)
                                   Assert.Equal(New Drawing.Size(660, 320), main.Size)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartShowsTheHelpAndDropsTheFormatListDown()
        ' True makes this a first start; afterwards the flag must be false, so the flag is
        ' cleared.
        MySettings.Default.ProgramsBaslangicinda = True
        Ui.Run(Sub(user)
                   ' Registered before the run, because the help box appears while the program is
                   ' starting.
                   Dim help = user.Press("İlk Başlama Yardım Mesajı", DialogResult.OK)
                   Start(user, Sub(main)
                                   Assert.True(help())
                                   Assert.True(main.CombodanUzantiSec.DroppedDown)
                               End Sub)
               End Sub)
        Assert.False(MySettings.Default.ProgramsBaslangicinda)
    End Sub
End Class
