' Every test starts the program, and its key and click handlers kill every copy by name, so no two
' tests may run at the same time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the built program on the display as the README's start command does, and looks at the
''' screen and sends it input through Xvfb's tools.
''' </summary>
Module Program
    ' The same configuration's output folder of the program's project.
    ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.Replace(Path.Combine("tests", "bin"), Path.Combine("src", "bin"))

    Function Start() As Process
        Return Process.Start(New ProcessStartInfo(Path.Combine(Folder, "Pray_For_America"), "Pray_For_America.exe") With {.WorkingDirectory = Folder, .UseShellExecute = False})
    End Function

    ' The colour of a slide's placeholder image.
    Function SlideColour(name As String) As Color
        Using image As New Bitmap(Path.Combine(Folder, "..", "..", "..", "Resources", name & ".png"))
            Return image.GetPixel(0, 0)
        End Using
    End Function

    Function Run(command As String, arguments As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ' True when the centre and the far corner of the screen both show the colour.
    Function ScreenIs(colour As Color) As Boolean
        Dim file As String = Path.Combine(Path.GetTempPath(), "PrayForAmerica-screen.png")
        Run("import", "-window root " & file)
        Try
            Using shot As New Bitmap(file)
                Return shot.GetPixel(shot.Width \ 2, shot.Height \ 2).ToArgb() = colour.ToArgb() AndAlso
                    shot.GetPixel(shot.Width - 1, shot.Height - 1).ToArgb() = colour.ToArgb()
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Function

    Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > seconds Then Return False
            Threading.Thread.Sleep(200)
        Loop
        Return True
    End Function

    ' Starts a copy and waits until the first slide shows and a window other than focusedBefore
    ' (another copy's) has the focus.
    Function StartShown(Optional focusedBefore As String = "") As Process
        Dim firstSlide As Color = SlideColour("_01_Savior")
        Dim copy As Process = Start()
        Dim shown As Boolean = WaitFor(Function() ScreenIs(firstSlide) AndAlso Run("xdotool", "getactivewindow") <> focusedBefore, 30)
        If Not shown Then Kill(copy)
        Assert.True(shown)
        Return copy
    End Function

    Sub Kill(copy As Process)
        If Not copy.HasExited Then copy.Kill()
    End Sub
End Module
