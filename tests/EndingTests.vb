''' <summary>
''' Checks which inputs end running copies: Shift alone leaves two copies running, a character key
''' ends both, and a click or Alt+F4 ends one.
''' </summary>
Public Class EndingTests
    <Fact>
    Sub ShiftAloneLeavesBothCopiesAndACharacterKeyEndsBoth()
        Dim first As Process = StartShown()
        ' Passing the focused window makes the second start wait until the new copy, not the
        ' first, holds the focus.
        Dim second As Process = StartShown(Run("xdotool", "getactivewindow"))
        Try
            Run("xdotool", "key shift")
            Threading.Thread.Sleep(3000)
            Assert.False(first.HasExited)
            Assert.False(second.HasExited)
            Run("xdotool", "key a")
            Assert.True(second.WaitForExit(10000))
            Assert.True(first.WaitForExit(10000))
        Finally
            Kill(first)
            Kill(second)
        End Try
    End Sub

    <Theory>
    <InlineData("click 1")>
    <InlineData("key alt+F4")>
    Sub AClickOrTheWindowManagersCloseEndsIt(input As String)
        Dim copy As Process = StartShown()
        Try
            Run("xdotool", input)
            Assert.True(copy.WaitForExit(10000))
        Finally
            Kill(copy)
        End Try
    End Sub
End Class
