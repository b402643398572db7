Imports System.Threading
''' <summary>
''' The designer makes this a borderless, maximized, topmost window whose background image is
''' stretched to fill the screen. All slide timing runs on the UI thread.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' ShowCursor changes a display counter and returns its new value, and the pointer is drawn
    ''' only while that counter is zero or more. Any nonzero argument counts as true and raises the
    ''' counter by one, while zero lowers it by one. The KeyPress handler passes -1 to undo the one
    ''' Cursor.Hide call made in Shown.
    ''' </summary>
    Private Declare Function ShowCursor Lib "user32" (ByVal bShow As Integer) As Integer
    ''' <summary>
    ''' Milliseconds for one step of DoLoop. Every step sets it to 1000 just before Sleep, so no
    ''' earlier value ever matters. Sleep takes an Integer, so this Long is narrowed on each call; a
    ''' value outside the Integer range would throw OverflowException, and DoLoop's Catch would then
    ''' restart the slideshow.
    ''' </summary>
    Dim intWaitTime As Long = 0
    ''' <summary>
    ''' End stops the whole process at once. Any route that closes this form therefore ends the
    ''' application instead of returning to a caller.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Because End does not return, a close that reaches this handler is never cancelled.
        ' Control also never goes back to the message loop or to the DoLoop step that was running
        ' when Close was called.
        Try
            End
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' KeyPress is raised only for keys that produce a character. Keys such as arrows, function
    ''' keys or Shift alone do not raise it.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Any exception that escapes the inner Try blocks is swallowed here, so a failed key press
        ' leaves the slideshow running.
        Try
            ' This comes before the Kill loops because killing this instance ends the process at
            ' once. If it came later, the pointer counter would not be restored first.
            ShowCursor(-1)
            ' This kills every process with this name, this instance included, so other running
            ' copies close as well. The ".vshost" name is the Visual Studio hosting process used
            ' while debugging.
            For Each P As Process In Process.GetProcessesByName("Pray_For_America")
                ' Kill can throw, for example when access is denied or the process has already
                ' exited. This inner Try lets the loop go on to the remaining processes.
                Try
                    ' GetProcessesByName returns this instance among the others. If this instance
                    ' comes before the others in the array, killing it ends the process, and any
                    ' later copies and the rest of this handler are never reached.
                    P.Kill()
                Catch
                End Try
            Next
            ' GetProcessesByName compares against the process name without its ".exe" extension,
            ' so both names match executables with those base names.
            For Each oP As Process In Process.GetProcessesByName("Pray_For_America.vshost")
                Try
                    oP.Kill()
                Catch
                End Try
            Next
            ' Close raises FormClosing, and that handler's End stops the process. So when this
            ' line is reached and the close proceeds, the statements after it do not run.
            Me.Close()
            GC.Collect()
            End
            Application.DoEvents()
            ' Unlike the loops above, this Kill has no inner Try. An exception here goes to the
            ' outer Catch, which ends the handler silently.
            For Each oP As Process In Process.GetProcessesByName("Pray_For_America")
                oP.Kill()
            Next
        Catch oExc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shown is raised only the first time the form is displayed, so DoLoop is entered from here
    ''' once.
    ''' </summary>
    Private Sub FrmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try
        Catch ex As Exception

        End Try
        Try
            ' The pointer stays hidden over the form for the whole slideshow.
            Cursor.Hide()
            ' Timer_Tick has an empty body, so enabling the timer does not change what the
            ' slideshow shows. Image timing comes only from the Sleep calls in DoLoop.
            Timer.Enabled = True
            ' This runs on Shown, after Load has returned, because Mono maximizes and focuses the
            ' form only then. DoLoop starts its cycle again at the end of every cycle and never
            ' returns normally, so this handler never finishes. The form is painted and key
            ' presses and clicks are handled only through the DoEvents calls inside DoLoop.
            DoLoop()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows fourteen resource images in a fixed order on the form's background, holding each for a
    ''' count of one-second steps. Every image follows the same pattern: assign, step, dispose,
    ''' clear. Each read of a My.Resources image property returns a new Bitmap, so disposing the
    ''' shown image does not spoil the next cycle's read of the same property. The method runs on
    ''' the UI thread, and all input and painting happen inside its DoEvents calls.
    ''' </summary>
    Public Sub DoLoop()
' Control comes back here after the fourteenth image. Re-entering at the Try keeps the same
' exception handler for every cycle.
NextCycle:
        ' An exception anywhere below, for instance during the fifth image's steps, leaves this
        ' call sitting in its Catch. The restarted cycle then runs inside the nested DoLoop call
        ' made there.
        Try
            ' On every cycle after the first, the property is Nothing at this point, because the
            ' end of the previous cycle cleared it.
            Me.BackgroundImage = My.Resources._01_Savior
            ' Each image is held as fifteen one-second steps (15 × 1000 ms = 15 s) rather than one
            ' long sleep, so DoEvents runs once a second. A key press or click can therefore wait
            ' up to about one second before its handler runs.
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            ' Steps 2 to 15 of the first image. The number of step lines alone sets how long an
            ' image stays up, so adding or removing a line changes it by one second.
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            ' The shown bitmap is disposed before the next one is loaded, so each switch releases
            ' its image resources. The property is set to Nothing straight after, so the form is
            ' never left pointing at a disposed image when it repaints during DoEvents.
            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' No DoEvents runs between clearing the property and this assignment, so the form
            ' never paints an empty background between two images.
            Me.BackgroundImage = My.Resources._02_Prayer

            ' From the second through the thirteenth image, each block has fifteen steps, the same
            ' as the first image.
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)


            ' If the image property were Nothing here, this Dispose would throw
            ' NullReferenceException, and the Catch would restart the slideshow from the first
            ' image.
            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Third image. Changing the order means moving a whole group of assign, steps, dispose
            ' and clear together.
            Me.BackgroundImage = My.Resources._03_Mercy

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Fourth image. The resource names carry their position in the sequence, from 01 to
            ' 14.
            Me.BackgroundImage = My.Resources._04_The_Word

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Fifth image. There is no blank line before its steps, but the block still holds
            ' fifteen steps.
            Me.BackgroundImage = My.Resources._05_Tabernacle
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Sixth image, shown from about 75 s to 90 s into a cycle (5 × 15 s before it).
            Me.BackgroundImage = My.Resources._06_Inner_Child

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Seventh image, starting 6 × 15 s = 90 s into the cycle.
            Me.BackgroundImage = My.Resources._07_Unity

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Eighth image, starting at 105 s.
            Me.BackgroundImage = My.Resources._08_Obedience
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Ninth image, starting at 120 s.
            Me.BackgroundImage = My.Resources._09_Love

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Tenth image, starting at 135 s.
            Me.BackgroundImage = My.Resources._10_Trust

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Eleventh image, starting at 150 s.
            Me.BackgroundImage = My.Resources._11_Awake
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Twelfth image, starting at 165 s.
            Me.BackgroundImage = My.Resources._12_Spokenword


            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Thirteenth image, the last one held for fifteen steps. It starts at 180 s and ends
            ' at 195 s.
            Me.BackgroundImage = My.Resources._13_Giving

            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)

            ' Pending input is handled once more before the current image is released and the next
            ' is loaded.
            Application.DoEvents()
            ' If the extra DoEvents above ran a click or key handler, the process ends there and
            ' this Dispose is never reached.
            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing

            ' Fourteenth and last image, starting at 195 s.
            Me.BackgroundImage = My.Resources._14_Light


            ' The last image gets only ten steps (10 × 1000 ms = 10 s), so one full cycle lasts 13
            ' × 15 s + 10 s = 205 s.
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            ' Steps 2 to 10 of the last image. Each line added or removed here changes the whole
            ' cycle by one second.
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            intWaitTime = 1000 : Application.DoEvents() : Thread.Sleep(intWaitTime)
            ' Pending input is handled once more before the last image is released and the cycle
            ' restarts.
            Application.DoEvents()
            ' After this image is cleared, the GoTo below reaches the assignment of the first
            ' image with the property already Nothing. This keeps the same invariant as the
            ' switches between images.
            Me.BackgroundImage.Dispose()
            Me.BackgroundImage = Nothing


            ' This starts the cycle again from the first image, within the current call, so the
            ' stack does not grow from one cycle to the next.
            GoTo NextCycle
        Catch ex As Exception

            ' If any step throws, the cycle restarts from the first image instead of leaving the
            ' form without a picture.
            DoLoop()
        End Try
    End Sub
   
    ''' <summary>
    ''' Tick has an empty body. Tick events reach this handler only while the message queue is being
    ''' pumped, which here means inside DoLoop's DoEvents calls.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This returns True only when Close completes without throwing, and False otherwise.
    ''' </summary>
    Private Function CloseForm() As Boolean
        ' Me.Close raises FormClosing, and that handler's End stops the process. So a close that
        ' reaches that handler never returns control to this function or to its caller.
        Try
            ' The result is set to False first, so an exception from Close leaves False as the
            ' result. The empty Catch then lets the function return normally with that value.
            CloseForm = False
            Me.Close()
            ' This line is reached only if Close returns without FormClosing having ended the
            ' process.
            CloseForm = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Unlike the key handler, this one calls neither ShowCursor nor End. It relies on killing this
    ''' instance, or on the FormClosing handler reached through Close, to stop the process.
    ''' </summary>
    Private Sub FrmMain_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Try

            ' A click closes the slideshow the same way a key press does. The form has no child
            ' controls, so every click lands on the form itself.
            For Each P As Process In Process.GetProcessesByName("Pray_For_America")
                ' The inner Try keeps one failing Kill, for example on a process that has already
                ' exited, from skipping the remaining processes.
                Try
                    P.Kill()
                Catch
                End Try
            Next
            ' The same name-based kill as in the key handler, with the same condition: the rest of
            ' this handler runs only if this instance is not killed first.
            For Each oP As Process In Process.GetProcessesByName("Pray_For_America.vshost")
                Try
                    oP.Kill()
                Catch
                End Try
            Next
            ' This hands control to the FormClosing handler, whose End stops the process, so
            ' GC.Collect and DoEvents below run only if the close does not reach that handler.
            Me.Close()
            GC.Collect()
            Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The first click of a double-click already raises MouseClick, which starts closing the
    ''' slideshow before a double-click could be recognized.
    ''' </summary>
    Private Sub FrmMain_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' Moving the pointer does not stop the slideshow. Only a character key or a click does.
    ''' </summary>
    Private Sub FrmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
    End Sub

    ''' <summary>
    ''' Turning the wheel also leaves the slideshow running.
    ''' </summary>
    Private Sub FrmMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
    End Sub
End Class
