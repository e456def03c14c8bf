''' <summary>Inputs for the encode tests, made with ffmpeg once a run, and folders for their outputs.</summary>
Friend Module Media

    Friend ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "talratra-tests")

    ''' <summary>A test picture with a tone, of the given length and size.</summary>
    Friend Function Clip(seconds As Integer, Optional size As String = "160x120") As String
        Dim path = IO.Path.Combine(Folder, $"clip{seconds}-{size}.mp4")
        If Not IO.File.Exists(path) Then
            IO.Directory.CreateDirectory(Folder)
            Dim info As New ProcessStartInfo("ffmpeg", $"-v error -y -f lavfi -i testsrc=duration={seconds}:size={size}:rate=25 -f lavfi -i sine=duration={seconds} -shortest -c:v mpeg4 ""{path}.part.mp4""") With {.UseShellExecute = False}
            Using ffmpeg = Process.Start(info)
                ffmpeg.WaitForExit()
            End Using
            IO.File.Move(path & ".part.mp4", path)
        End If
        Return path
    End Function

    ''' <summary>The outputs of this run only: those of earlier runs are removed.</summary>
    Private ReadOnly Outputs As String = Emptied(IO.Path.Combine(Folder, "out"))

    Private Function Emptied(path As String) As String
        If IO.Directory.Exists(path) Then IO.Directory.Delete(path, True)
        Return path
    End Function

    ''' <summary>A new empty folder for one test's outputs.</summary>
    Friend Function NewFolder() As String
        Dim path = IO.Path.Combine(Outputs, Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        Return path
    End Function
End Module
