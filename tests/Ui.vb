<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps the way the program runs: on a single-threaded apartment thread of their own,
''' which owns every form and control it makes. Modal windows on that thread are answered from a timer,
''' as a user would answer them.
''' </summary>
Friend Class Ui

    Private ReadOnly Rules As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private Failure As Exception

    ''' <summary>Runs the steps on a new UI thread and rethrows what they throw.</summary>
    Friend Shared Sub Run(steps As Action(Of Ui))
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

    ''' <summary>The next window shown whose title contains the text gets the answer.</summary>
    Friend Sub Answer(title As String, reply As Action(Of Form))
        Answer(Function(f) f.Text.Contains(title), reply)
    End Sub

    Friend Sub Answer(shown As Func(Of Form, Boolean), reply As Action(Of Form))
        Rules.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(shown, reply))
    End Sub

    ''' <summary>Answers a message box with the button that gives this result.</summary>
    Friend Sub Press(title As String, result As DialogResult)
        Answer(title, Sub(f) Click(f, result))
    End Sub

    Friend Shared Sub Click(f As Form, result As DialogResult)
        ' Mono's message boxes leave DialogResult unset on their buttons: they are known by their text.
        Buttons(f).First(Function(b) b.DialogResult = result OrElse b.Text.Replace("&", "") = result.ToString()).PerformClick()
    End Sub

    Friend Shared Function Buttons(c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button).Concat(c.Controls.Cast(Of Control).SelectMany(AddressOf Buttons))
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

    Private Sub Look(sender As Object, e As EventArgs)
        If Failure IsNot Nothing Then
            ' A failed check closes every window, so that the test ends with it.
            For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                open.Dispose()
            Next
            Return
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Seen.Contains(f) Then Continue For
            Dim rule = Rules.FirstOrDefault(Function(r) r.Key(f))
            If rule.Key Is Nothing Then Continue For
            Seen.Add(f)
            Rules.Remove(rule)
            Try
                rule.Value.Invoke(f)
            Catch ex As Exception
                Failure = ex
            End Try
            Return
        Next
    End Sub
End Class
