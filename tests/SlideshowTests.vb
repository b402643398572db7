''' <summary>
''' Checks that the second slide's colour fills the screen about fifteen seconds after the first
''' shows.
''' </summary>
Public Class SlideshowTests
    <Fact>
    Sub FirstSlideFillsTheScreenAndTheSecondFollowsFifteenSecondsLater()
        Dim secondSlide As Color = SlideColour("_02_Prayer")
        Dim copy As Process = StartShown()
        Try
            ' The clock starts only once the first slide is confirmed shown.
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Assert.True(WaitFor(Function() ScreenIs(secondSlide), 25))
            Assert.InRange(clock.Elapsed.TotalSeconds, 13.5, 17.0)
        Finally
            Kill(copy)
        End Try
    End Sub
End Class
