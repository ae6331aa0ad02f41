' The rules and branches that those tasks rest on.
Public Class RuleTests
    Inherits WindowTest

    <Fact>
    Public Sub GetValuesWithNothingSavedTakesTheDefaults()
        Start()
        ' With an empty registry key, volume starts at 100, balance at the center value 50, repeat
        ' off and full screen on.
        Assert.Equal({100, 50}, {Window.VolumeBar.Value, Window.BalanceBar.Value})
        Assert.False(Window.RepeatMI.Checked)
        Assert.True(Window.FullScreenMI.Checked)
    End Sub

    <Fact>
    Public Sub GetValuesLeavesTheMenuChecksOnTextThatIsNeitherTrueNorFalse()
        ' Text that reads as neither True nor False leaves each menu check at its default.
        Microsoft.Win32.Registry.SetValue(Key, "Loop", "yes")
        Microsoft.Win32.Registry.SetValue(Key, "FullScreen", "no")
        Start()
        Assert.False(Window.RepeatMI.Checked)
        Assert.True(Window.FullScreenMI.Checked)
    End Sub

    <Fact>
    Public Sub BalanceTipReadsCenterLeftOrRight()
        Start()
        ' Only 50 reads as Center; any other value shows the bar value itself with its side, so 20
        ' reads as 20% Left rather than as a distance from the center.
        For Each balance In {New With {.Value = 50, .Tip = "Balance: Center"}, New With {.Value = 20, .Tip = "Balance: 20% Left"}, New With {.Value = 80, .Tip = "Balance: 80% Right"}}
            Window.BalanceBar.Value = balance.Value
            ' Hovering, not only moving, is expected to set the tip.
            Raise(Window.BalanceBar, "OnMouseHover", EventArgs.Empty)
            Assert.Equal(balance.Tip, Window.BalanceTip.GetToolTip(Window.BalanceBar))
        Next
    End Sub

    <Fact>
    Public Sub FileNameIsCutAfterTheLastBackslash()
        Start("C:\Videos\a.wmv")
        Tick()
        Assert.Equal("a.wmv", Window.FileLbl.Text)
    End Sub

    <Fact>
    Public Sub WithoutAFilePlayPlaysNothingAndStopLeavesPlayDisabled()
        Start()
        ' With no file loaded, Stop must leave Play disabled.
        Window.StopBtn.PerformClick()
        Assert.False(Window.PlayBtn.Enabled)
        Tick()
        ' Play with nothing loaded leaves the stub stopped and the duration timer off.
        Window.PlayBtn.PerformClick()
        Assert.Equal(1, Window.Screen.playState)
        Assert.False(Window.DurationTimer.Enabled)
    End Sub

    <Fact>
    Public Sub SeekWithoutADurationPutsTheBarBackTo0()
        Start()
        ' With nothing loaded the duration is 0, so a seek has no length to scale by and the bar
        ' must snap back to 0.
        Window.PlayBar.Value = 40
        Raise(Window.PlayBar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 40))
        Assert.Equal(0, Window.PlayBar.Value)
    End Sub
End Class
