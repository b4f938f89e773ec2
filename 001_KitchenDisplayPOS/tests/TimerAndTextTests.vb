''' <summary>
''' Tests two helpers without showing a window. getTimeDifference returns the elapsed time as MM:SS
''' plus "1" once the elapsed seconds reach timeToRefresh, dropping part seconds. Minutes never roll
''' into hours, so 3907 seconds reads "65:07". shrinkLabel capitalises each word, follows every word
''' with one space, and breaks long text with vbCrLf.
''' </summary>
Public Class TimerAndTextTests

    <Fact>
    Public Sub TheTimerShowsMinutesAndSecondsAndTurnsRedOnceTheSavedSecondsAreReached()
        Common.Constants.timeToRefresh = 60
        Using kitchenDisplay As New frmMain
            Assert.Equal({"00:59", "0"}, kitchenDisplay.getTimeDifference(Now.AddSeconds(-59.5)))
            Assert.Equal({"01:00", "1"}, kitchenDisplay.getTimeDifference(Now.AddSeconds(-60)))
            Assert.Equal({"65:07", "1"}, kitchenDisplay.getTimeDifference(Now.AddSeconds(-(3600 + 5 * 60 + 7))))
        End Using
    End Sub

    <Fact>
    Public Sub ShrinkLabelCapitalisesEachWordAndWrapsLongTextInThirtyCharacterWindows()
        Assert.Equal("", Common.mainFunctions.shrinkLabel(""))
        Assert.Equal("Hot Chips ", Common.mainFunctions.shrinkLabel("hot  chips"))
        Assert.Equal("Large Pepperoni Pizza With " & vbCrLf & "Extra Cheese And Garlic Bread ",
                     Common.mainFunctions.shrinkLabel("large pepperoni pizza with extra cheese and garlic bread"))
    End Sub

End Class
