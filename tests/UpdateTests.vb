''' <summary>The update check that AnaFrm_Load runs at every start, against the tests' own server.</summary>
Public Class UpdateTests

    <Fact>
    Public Sub RunningVersionInSurumTellsOfTheUpdate()
        Ui.Run(Sub(user)
                   ' The program's own version, as Application.ProductVersion gives it to the program.
                   Dim version = GetType(AnaFrm).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion
                   UpdateServer.Surum = "sürüm " & version & vbLf
                   Dim told = user.Press(Function(f) f.GetType().Name = "MessageBoxForm", DialogResult.OK)
                   Dim main = Ui.ShowMain()
                   Assert.True(told())
                   Assert.Equal("Güncelleme Geldi", main.Label1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The other branch sends the hidden WebBrowser1 to setup.exe; Mono has no browser engine here, so
    ''' only the quiet start can be seen.
    ''' </summary>
    <Fact>
    Public Sub WithoutTheVersionTheStartIsQuiet()
        Dim asked = UpdateServer.Requests.GetOrAdd("/surum.txt", 0)
        Ui.Run(Sub(user)
                   UpdateServer.Surum = "0.0.0.1"
                   Dim main = Ui.ShowMain()
                   Assert.Equal(1, Application.OpenForms.Count)
                   Assert.Equal("", main.Label1.Text)
               End Sub)
        Assert.Equal(asked + 1, UpdateServer.Requests("/surum.txt"))
    End Sub
End Class
