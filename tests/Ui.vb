<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps the way the program runs: on a single-threaded apartment thread of their own,
''' which owns every form and control it makes. A timer on that thread answers modal windows and acts
''' on what it sees, as a user would.
''' </summary>
Friend Class Ui

    ''' <summary>Each rule acts once, when it returns True.</summary>
    Private ReadOnly Rules As New List(Of Func(Of Boolean))
    Private Failure As Exception

    ''' <summary>Runs the steps on a new UI thread and rethrows what they throw.</summary>
    Friend Shared Sub Run(steps As Action(Of Ui))
        ' Every start checks for updates: at the tests' own server, which offers the running version, so no
        ' update, unless a test says so. This is the program's own version, as Application.ProductVersion
        ' gives it to the program.
        talratra.My.MySettings.Default("GuncellemeAdresi") = UpdateServer.Address
        UpdateServer.Surum = GetType(AnaFrm).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyInformationalVersionAttribute), False).Cast(Of Reflection.AssemblyInformationalVersionAttribute).Single().InformationalVersion
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Dim user As New Ui
                Dim timer As Timer = Nothing
                Try
                    timer = New Timer With {.Interval = 100}
                    AddHandler timer.Tick, AddressOf user.Look
                    timer.Start()
                    steps(user)
                    failure = user.Failure
                Catch ex As Exception
                    failure = If(user.Failure, ex)
                Finally
                    timer?.Dispose()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        If Not thread.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish.")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Shows the program's main form, its default instance on this thread, as a later start with these
    ''' saved paths; ffmpeg is Debian's unless told, the x264 preset file the one shipped beside the program.
    ''' </summary>
    Friend Shared Function ShowMain(Optional source As String = "", Optional target As String = "", Optional ffmpeg As String = "/usr/bin/ffmpeg") As AnaFrm
        Dim settings = talratra.My.MySettings.Default
        settings.ProgramsBaslangicinda = False
        settings.ffMPegDsyYeri = ffmpeg
        settings.x264PresetDsyYeri = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "libx264-hq.ffpreset")
        settings.KaynakDsyYolu = source
        settings.HedefKlasorYolu = target
        settings.Comboindexi = 0
        settings.MesajGoster = False
        settings.SesVer = False
        Dim main = talratra.My.MyProject.Forms.AnaFrm
        main.Show()
        Return main
    End Function

    ''' <summary>The next window shown whose title contains the text gets the answer.</summary>
    Friend Sub Answer(title As String, reply As Action(Of Form))
        Answer(Function(f) f.Text.Contains(title), reply)
    End Sub

    Friend Sub Answer(shown As Func(Of Form, Boolean), reply As Action(Of Form))
        Rules.Add(Function()
                      Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Visible AndAlso shown(o))
                      If f Is Nothing Then Return False
                      reply(f)
                      Return True
                  End Function)
    End Sub

    ''' <summary>Answers a message box with the button that gives this result; the function tells whether it came.</summary>
    Friend Function Press(title As String, result As DialogResult) As Func(Of Boolean)
        Return Press(Function(f) f.Text.Contains(title), result)
    End Function

    Friend Function Press(shown As Func(Of Form, Boolean), result As DialogResult) As Func(Of Boolean)
        Dim answered = False
        Answer(shown, Sub(f)
                          answered = True
                          Click(f, result)
                      End Sub)
        Return Function() answered
    End Function

    ''' <summary>Answers Mono's file dialog: types the path as the file name and presses Open or Save.</summary>
    Friend Sub ChooseFile(title As String, path As String)
        ' The dialog may open at the Desktop folder, which the tests' fresh home lacks.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Answer(title, Sub(f)
                          All(Of ComboBox)(f).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                          All(Of Button)(f).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                      End Sub)
    End Sub

    Friend Shared Sub Click(f As Form, result As DialogResult)
        ' Mono's message boxes leave DialogResult unset on their buttons: they are known by their text.
        All(Of Button)(f).First(Function(b) b.DialogResult = result OrElse b.Text.Replace("&", "") = result.ToString()).PerformClick()
    End Sub

    ''' <summary>The controls of that type in a window, at any depth.</summary>
    Friend Shared Function All(Of T As Control)(c As Control) As IEnumerable(Of T)
        Return c.Controls.OfType(Of T).Concat(c.Controls.Cast(Of Control).SelectMany(Function(child) All(Of T)(child)))
    End Function

    ''' <summary>Pumps messages until the condition holds.</summary>
    Friend Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException("Waited in vain.")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Records every text a control or tool strip item shows, from the text it has now.</summary>
    Friend Shared Function Texts(item As Control) As List(Of String)
        Dim seen As New List(Of String) From {item.Text}
        AddHandler item.TextChanged, Sub() seen.Add(item.Text)
        Return seen
    End Function

    Friend Shared Function Texts(item As ToolStripItem) As List(Of String)
        Dim seen As New List(Of String) From {item.Text}
        AddHandler item.TextChanged, Sub() seen.Add(item.Text)
        Return seen
    End Function

    Private Sub Look(sender As Object, e As EventArgs)
        If Failure IsNot Nothing Then
            ' A failed check closes every window, so that the test ends with it.
            For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                open.Dispose()
            Next
            Return
        End If
        For Each rule In Rules.ToList()
            Try
                If rule() Then
                    Rules.Remove(rule)
                    Return
                End If
            Catch ex As Exception
                Failure = ex
                Return
            End Try
        Next
    End Sub
End Class
