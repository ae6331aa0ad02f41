' The main window's tasks, one test each, through the Normal window and its controls.
Public Class JobTests
    Inherits WindowTest

    <Fact>
    Public Sub StartRestoresSavedValuesAndHandsVolumeAndBalanceToThePlayer()
        ' The values are written before Start so the window can read them while it loads; Loop and
        ' FullScreen are stored as text, Volume and Balance as numbers.
        Microsoft.Win32.Registry.SetValue(Key, "Volume", 30)
        Microsoft.Win32.Registry.SetValue(Key, "Balance", 70)
        Microsoft.Win32.Registry.SetValue(Key, "Loop", "True")
        Microsoft.Win32.Registry.SetValue(Key, "FullScreen", "False")
        Start()
        Assert.Equal("Theater", Window.Text)
        Assert.Equal({30, 70}, {Window.VolumeBar.Value, Window.BalanceBar.Value})
        Assert.True(Window.RepeatMI.Checked)
        Assert.False(Window.FullScreenMI.Checked)
        ' The player gets the volume unchanged but balance 40 for bar value 70; with bar 30 giving
        ' -40 in BalanceGoesToThePlayerAndShowsInTheTipAndIsSaved, both pairs fit player balance =
        ' (bar − 50) × 2.
        Assert.Equal({30, 40}, {Window.Screen.settings.volume, Window.Screen.settings.balance})
    End Sub

    <Fact>
    Public Sub SecondStartOpensNoSecondWindow()
        ' Two real processes run under mono, and the 5 second pause gives the first one time to
        ' start before the second is launched.
        Dim first As Process = Process.Start("mono", "Theater.exe")
        Threading.Thread.Sleep(5000)
        Dim second As Process = Process.Start("mono", "Theater.exe")
        Dim secondEnded As Boolean = second.WaitForExit(10000)
        Dim firstRuns As Boolean = Not first.HasExited
        ' Both processes are killed before the assertion, so a failing test leaves no player
        ' running.
        For Each program As Process In {first, second}
            If Not program.HasExited Then program.Kill()
        Next
        Assert.True(secondEnded And firstRuns)
    End Sub

    <Fact>
    Public Sub CommandLineLoadsTheLastFileAndPlaysIt()
        ' Of the three arguments, only the last one, Clip, is expected to be loaded and played.
        Start("C:\Videos\a.wmv", "", Clip)
        ' Tick raises the duration timer's Tick once, so the labels update without waiting for the
        ' real interval.
        Tick()
        Assert.Equal(Clip, Window.Screen.URL)
        Assert.Equal(3, Window.Screen.playState)
        ' Here the label equals the whole Clip path, while FileNameIsCutAfterTheLastBackslash
        ' expects only the part after the last backslash; the two agree only when Clip's full path
        ' holds no backslash.
        Assert.Equal(Clip, Window.FileLbl.Text)
    End Sub

    <Fact>
    Public Sub OpenLoadsTheChosenFileAndPlaysItAndCancelKeepsIt()
        Start()
        ' The answer is scheduled before the click because the dialog blocks PerformClick until it
        ' closes; the timer then fires inside the dialog's own message loop.
        Answer(Clip)
        Window.OpenSongBtn.PerformClick()
        Assert.Equal("Choose A File", Window.OpenSong.Title)
        Assert.Equal(3, Window.Screen.playState)
        Tick()
        Assert.Equal(Clip, Window.FileLbl.Text)
        Answer(Nothing)
        Window.OpenSongBtn.PerformClick()
        ' After the dialog is cancelled, the loaded file must still be Clip.
        Assert.Equal(Clip, Window.Screen.URL)
    End Sub

    ' Fills in the file dialog once it shows and accepts it, or cancels it when fileName is Nothing.
    Private Shared Sub Answer(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   ' Disposing the timer first makes the handler run only once.
                                   timer.Dispose()
                                   ' The dialog is taken to be the newest entry of
                                   ' Application.OpenForms, so this works only where the file
                                   ' dialog is itself a Form and nothing has opened after it.
                                   Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If fileName Is Nothing Then
                                       dialog.CancelButton.PerformClick()
                                   Else
                                       ' The name is typed into whichever control has focus, which
                                       ' is taken to be the file name box.
                                       dialog.ActiveControl.Text = fileName
                                       dialog.AcceptButton.PerformClick()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub PlayPauseAndStop()
        Start(Clip)
        Tick()
        Window.PauseBtnn.PerformClick()
        Assert.Equal(2, Window.Screen.playState)
        Assert.True(Window.PlayBtn.Enabled)
        Assert.False(Window.PauseBtnn.Enabled)
        Window.PlayBtn.PerformClick()
        Assert.Equal(3, Window.Screen.playState)
        ' Moving to 2 seconds first shows that Stop, and not the starting state, brings the time
        ' to 00:00 and the bar to 0.
        Window.Screen.Ctlcontrols.currentPosition = 2
        Window.StopBtn.PerformClick()
        Assert.Equal(1, Window.Screen.playState)
        Assert.Equal("00:00", Window.Duration.Text)
        Assert.Equal(0, Window.PlayBar.Value)
        Assert.True(Window.PlayBtn.Enabled)
    End Sub

    <Fact>
    Public Sub ProgressFollowsThePlayerAndResetsWhenTheMediaEnds()
        Start(Clip)
        Window.Screen.Ctlcontrols.currentPosition = 2
        Tick()
        Assert.Equal("00:02", Window.Duration.Text)
        ' With Clip 4 seconds long, 2 seconds is 50 percent; the range allows for the stub's clock
        ' moving on between setting the position and the Tick.
        Assert.InRange(Window.PlayBar.Value, 50, 52)
        Assert.False(Window.PlayBtn.Enabled)
        Assert.True(Window.PauseBtnn.Enabled)
        Window.Screen.Ctlcontrols.currentPosition = 3
        ' Invalidate raises the control's Invalidated event at once, the same event the stub's
        ' repaint timer raises every 250 ms while playing, so the labels are expected to follow
        ' without a Tick.
        Window.Screen.Invalidate()
        Assert.Equal("00:03", Window.Duration.Text)
        Assert.InRange(Window.PlayBar.Value, 75, 77)
        ' 4 seconds is Clip's whole duration, so the stub stops and returns to position 0 on its
        ' next position read, as when the media ends.
        Window.Screen.Ctlcontrols.currentPosition = 4
        Tick()
        Assert.Equal("00:00", Window.Duration.Text)
        Assert.Equal(0, Window.PlayBar.Value)
        Assert.False(Window.DurationTimer.Enabled)
        Assert.Equal(1, Window.Screen.playState)
    End Sub

    <Fact>
    Public Sub SeekMovesThePlayerToThePercentOfTheDuration()
        Start(Clip)
        ' Pausing freezes the stub's position, so the exact 2 asserted below cannot drift with the
        ' clock: 50 percent of 4 seconds is 2.
        Window.Screen.Ctlcontrols.pause()
        Window.PlayBar.Value = 50
        ' Setting Value raises no Scroll event, so OnScroll is called directly with the thumb
        ' position.
        Raise(Window.PlayBar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 50))
        Assert.Equal(2, Window.Screen.Ctlcontrols.currentPosition)
    End Sub

    <Fact>
    Public Sub VolumeGoesToThePlayerAndShowsInTheTipAndIsSaved()
        Start()
        Window.VolumeBar.Value = 30
        Raise(Window.VolumeBar, "OnScroll", EventArgs.Empty)
        Assert.Equal(30, Window.Screen.settings.volume)
        ' The tip is expected to be refreshed when the mouse moves over the bar.
        Raise(Window.VolumeBar, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal("Volume: 30%", Window.VolumeTip.GetToolTip(Window.VolumeBar))
        Assert.Equal(30, Saved("Volume"))
    End Sub

    <Fact>
    Public Sub BalanceGoesToThePlayerAndShowsInTheTipAndIsSaved()
        Start()
        Window.BalanceBar.Value = 30
        Raise(Window.BalanceBar, "OnScroll", EventArgs.Empty)
        ' Bar 30 is 20 below the center of 50, and (30 − 50) × 2 gives -40 for the player, while
        ' the tip shows the bar value itself as 30% Left.
        Assert.Equal(-40, Window.Screen.settings.balance)
        Raise(Window.BalanceBar, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal("Balance: 30% Left", Window.BalanceTip.GetToolTip(Window.BalanceBar))
        Assert.Equal(30, Saved("Balance"))
    End Sub

    <Fact>
    Public Sub ContinousIsSavedAndPlaysEndedMediaAgain()
        Start(Clip)
        ' Repeat starts unchecked when nothing is saved, so this first click turns it on.
        Window.RepeatMI.PerformClick()
        Assert.Equal("True", Saved("Loop"))
        ' With repeat on, ending the media must start it again and keep the timer running, unlike
        ' the reset in ProgressFollowsThePlayerAndResetsWhenTheMediaEnds.
        Window.Screen.Ctlcontrols.currentPosition = 4
        Tick()
        Assert.Equal(3, Window.Screen.playState)
        Assert.True(Window.DurationTimer.Enabled)
        Window.RepeatMI.PerformClick()
        Assert.Equal("False", Saved("Loop"))
    End Sub

    <Fact>
    Public Sub FullScreenTogglesStretchToFitAndIsSaved()
        Start()
        ' Full screen starts checked when nothing is saved, so this first click turns stretchToFit
        ' off.
        Window.FullScreenMI.PerformClick()
        Assert.False(Window.Screen.stretchToFit)
        Assert.Equal("False", Saved("FullScreen"))
        Window.FullScreenMI.PerformClick()
        Assert.True(Window.Screen.stretchToFit)
        Assert.Equal("True", Saved("FullScreen"))
    End Sub

    <Fact>
    Public Sub CloseStopsPlayback()
        Start(Clip)
        Window.Close()
        Assert.Equal(1, Window.Screen.playState)
    End Sub

    <Fact>
    Public Sub AboutOpensAndOkClosesIt()
        Start()
        Window.AboutMI.PerformClick()
        ' Single fails unless exactly one About window is open.
        Dim about As About = Application.OpenForms.OfType(Of About).Single()
        Assert.True(about.Visible)
        about.OkBtn.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub OptionsOpensWithItsTabs()
        Start()
        Window.OptionsMI.PerformClick()
        Dim options As Options = Application.OpenForms.OfType(Of Options).Single()
        ' The tab captions are compared in their order on the control.
        Assert.Equal({"General", "File Types"}, options.TabControl1.TabPages.Cast(Of TabPage).Select(Function(page) page.Text))
    End Sub
End Class
