''' <summary>
''' Checks the about window that the main window's menu item opens, and how the program handles a
''' click on its web link. Each test runs inside Ui.Run, whose timer fires the rules registered
''' beforehand while a window is up. The first rule compares the about window's position with the
''' main window's right edge and checks its fixed label texts, then clicks BtnTamam. The link test
''' raises the link's click through reflection and expects the message box shown when Process.Start
''' fails.
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub AboutBoxTellsOfTheProgramBesideTheMainWindow()
        Ui.Run(Sub(user)
                   Dim main = Ui.ShowMain()
                   Dim about As FrmHkk = Nothing
                   ' Registered before the menu click: the asserts after the click read about
                   ' without waiting, so this rule has to run while the click is still in
                   ' progress.
                   user.Answer(Function(f) TypeOf f Is FrmHkk, Sub(f)
                                                                    about = f
                                                                    Assert.Equal(main.Top, about.Top)
                                                                    ' The right edges line up: a main window at Left 100
                                                                    ' and Width 600, with an about window 400 wide, puts
                                                                    ' about.Left at 300.
                                                                    Assert.Equal(main.Left + main.Width - about.Width, about.Left)
                                                                    Assert.Equal("About Video Dönüştürücü", about.Text)
                                                                    Assert.Equal("Video Dönüştürücü", about.LblProgEtiketi.Text)
                                                                    Assert.Equal("Version 1.0.0.0", about.LblVersiyon.Text)
                                                                    Assert.Equal("Copyright © BRIROREN", about.LblEtiket.Text)
                                                                    Assert.Equal("BRIROREN", about.LblSrktAdi.Text)
                                                                    Assert.StartsWith("Yüksek kalite ffmpeg", about.BilgiTxt.Text)
                                                                    ' The size is a whole number that varies, so only
                                                                    ' the pattern is checked.
                                                                    Assert.Matches("^Program Boyutu :\d+ MB$", about.Label1.Text)
                                                                    about.BtnTamam.PerformClick()
                                                                End Sub)
                   main.tsHakkinda.PerformClick()
                   Assert.NotNull(about)
                   Assert.False(about.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamLinkGoesToProcessStart()
        Ui.Run(Sub(user)
                   ' Process.Start has no browser for the address here: the link's own Catch tells so.
                   Dim told = user.Press("Web Açılış Sorunu", DialogResult.OK)
                   Dim about As New FrmHkk
                   about.Show()
                   ' LinkClicked is raised only through the protected OnLinkClicked, so reflection
                   ' calls it with the label's first link, as a mouse click would.
                   GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(about.LblWebLink, {New LinkLabelLinkClickedEventArgs(about.LblWebLink.Links(0))})
                   Assert.True(told())
               End Sub)
    End Sub
End Class
