Public Class SlideshowTests
    <Fact>
    Sub FirstSlideFillsTheScreenAndTheSecondFollowsFifteenSecondsLater()
        Dim copy As Process = Start()
        Try
            Assert.True(WaitFor(Function() ScreenIs(SlideColour("_01_Savior")), 30))
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Assert.True(WaitFor(Function() ScreenIs(SlideColour("_02_Prayer")), 25))
            Assert.InRange(clock.Elapsed.TotalSeconds, 13.5, 17.0)
        Finally
            Kill(copy)
        End Try
    End Sub
End Class
