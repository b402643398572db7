Public Class SlideshowTests
    <Fact>
    Sub FirstSlideFillsTheScreenAndTheSecondFollowsFifteenSecondsLater()
        Dim firstSlide As Color = SlideColour("_01_Savior")
        Dim secondSlide As Color = SlideColour("_02_Prayer")
        Dim copy As Process = Start()
        Try
            Assert.True(WaitFor(Function() ScreenIs(firstSlide), 30))
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Assert.True(WaitFor(Function() ScreenIs(secondSlide), 25))
            Assert.InRange(clock.Elapsed.TotalSeconds, 13.5, 17.0)
        Finally
            Kill(copy)
        End Try
    End Sub
End Class
