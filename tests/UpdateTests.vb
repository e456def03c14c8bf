''' <summary>The update check that AnaFrm_Load runs at every start, against the tests' own server.</summary>
Public Class UpdateTests

    ''' <summary>
    ''' The update also sends the hidden WebBrowser1 to setup.exe; Mono has no browser engine here, so that
    ''' cannot be seen.
    ''' </summary>
    <Fact>
    Public Sub AnotherVersionInSurumTellsOfTheUpdate()
        Ui.Run(Sub(user)
                   UpdateServer.Surum = "sürüm 9.9.9.9" & vbLf
                   Dim told = user.Press(Function(f) f.GetType().Name = "MessageBoxForm", DialogResult.OK)
                   Dim main = Ui.ShowMain()
                   Assert.True(told())
                   Assert.Equal("Güncelleme Geldi", main.Label1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRunningVersionInSurumStartsQuietly()
        Dim asked = UpdateServer.Requests.GetOrAdd("/surum.txt", 0)
        Ui.Run(Sub(user)
                   ' Ui.Run has the server offer the running version.
                   Dim main = Ui.ShowMain()
                   Assert.Equal(1, Application.OpenForms.Count)
                   Assert.Equal("", main.Label1.Text)
               End Sub)
        Assert.Equal(asked + 1, UpdateServer.Requests("/surum.txt"))
    End Sub

    ''' <summary>The README's start sets the update address in the built talratra.exe.config; the started program must ask there.</summary>
    <Fact>
    Public Sub TheStartedProgramAsksTheAddressInItsConfigFile()
        Dim folder = Media.NewFolder()
        For Each built In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(built, IO.Path.Combine(folder, IO.Path.GetFileName(built)), True)
        Next
        Dim config = IO.Path.Combine(folder, "talratra.exe.config")
        IO.File.WriteAllText(config, Text.RegularExpressions.Regex.Replace(IO.File.ReadAllText(config), "<value>.*</value>", $"<value>{UpdateServer.Address}</value>"))
        Dim asked = UpdateServer.Requests.GetOrAdd("/surum.txt", 0)
        Using program = Process.Start("mono", """" & IO.Path.Combine(folder, "talratra.exe") & """")
            Try
                Ui.WaitFor(Function() UpdateServer.Requests("/surum.txt") > asked, 60)
                Assert.Equal(asked + 1, UpdateServer.Requests("/surum.txt"))
            Finally
                program.Kill()
            End Try
        End Using
    End Sub
End Class
