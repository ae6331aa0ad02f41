' Plays a user-chosen video in a Windows Media Player control and keeps the seek bar, time label
' and buttons in step with it. GetSong or the command line sets the player's URL, and PlaySong,
' PauseSong and StopSong drive playback. DurationTimer polls the player on each tick and syncs
' PlayStat, the buttons and the seek bar, and it restarts playback when repeat is on. Full screen
' stretch, loop, volume and balance are kept as values under one HKEY_LOCAL_MACHINE key. GetValues
' reads them at load, and the menu and slider handlers write them back.
Imports WMPLib
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System

Public Class Normal
#Region "Variables"
    ''' <summary>
    ''' True while the code treats the player as playing. PlaySong and the timer's play-state checks
    ''' set it, and each timer tick enables either Play or Pause from it.
    ''' </summary>
    Dim PlayStat As Boolean
    Dim FullPath As String
    ''' <summary>
    ''' Index of the last backslash in the player URL, used only to cut the file name out of the
    ''' path.
    ''' </summary>
    Dim Pos As Integer
    Dim FileName As String
    Dim SideState As Boolean = True
    ''' <summary>
    ''' Repeat flag taken from the Loop registry value. While it is True, the timer calls PlaySong
    ''' again once the player reports state 1.
    ''' </summary>
    Dim PlayAgain As Boolean = False

#End Region
#Region "Menus"
#Region "Help"
    Private Sub AboutMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMI.Click
        About.Show()
    End Sub
#End Region
    Private Sub OptionsMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsMI.Click
        Options.Show()
    End Sub
#End Region
#Region "Buttons"
#Region "Player Functions"
    ''' <summary>
    ''' Shows the file dialog limited to video extensions and loads the chosen file into the player.
    ''' The timer is started so that the buttons and seek bar follow the new file.
    ''' </summary>
    Private Sub GetSong()
        OpenSong.Title = "Choose A File"
        OpenSong.FileName = ""
        OpenSong.Multiselect = False
        OpenSong.Filter = "Video Files|*.wmv;*.avi;*.mpg;*.mvi;*.mv1;*.mp2;*.mp2v;*.mpa;*.mpe;*.mpeg;*.mpv2;*.asf;*.wm"

        ' On cancel or an empty name, the URL stays as it was, but FileName is still rebuilt from
        ' it below.
        If OpenSong.ShowDialog() = DialogResult.OK And OpenSong.FileName <> "" Then
            Screen.URL = OpenSong.FileName
            DurationTimer.Enabled = True
        End If
        ' For "C:\Videos\clip.wmv" the last backslash is at index 9, so the first 10 characters
        ' are removed and "clip.wmv" remains. With no backslash, Pos is -1, nothing is removed and
        ' the whole URL is kept.
        Dim UrlPath As String = Screen.URL
        Pos = UrlPath.LastIndexOf("\")
        FileName = UrlPath.Remove(0, Pos + 1)
    End Sub
    ''' <summary>
    ''' Only touches the player when a URL is loaded. Otherwise it just clears PlayStat.
    ''' </summary>
    Private Sub PlaySong()
        If Screen.URL <> "" Then
            Screen.Ctlcontrols.play()
            PlayStat = True
            DurationTimer.Enabled = True

            StopBtn.Enabled = True
        Else
            PlayStat = False
        End If

    End Sub
    ''' <summary>
    ''' Disabling the timer freezes the seek bar and time label at the paused position until
    ''' PlaySong restarts the timer.
    ''' </summary>
    Private Sub PauseSong()
        Screen.Ctlcontrols.pause()

        PlayStat = False
        DurationTimer.Enabled = False

        PlayBtn.Enabled = True
        PauseBtnn.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the display to zero. Play stays available only while a file is still loaded.
    ''' </summary>
    Private Sub StopSong()
        Screen.Ctlcontrols.stop()
        Duration.Text = "00:00"
        PlayBar.Value = 0

        PlayStat = False
        DurationTimer.Enabled = False

        If Screen.URL <> "" Then
            PlayBtn.Enabled = True
        Else
            PlayBtn.Enabled = False
        End If

        PauseBtnn.Enabled = False
    End Sub
#End Region
    Private Sub PlayBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBtn.Click
        PlaySong()
    End Sub

    Private Sub PauseBtnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseBtnn.Click
        PauseSong()
    End Sub

    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBtn.Click
        StopSong()
    End Sub

    Private Sub PlayBar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBar.ValueChanged

    End Sub
    ''' <summary>
    ''' Treats the bar value as a percentage of the media length. With a value of 25 and a 200 s
    ''' clip, percent is 0.25 and totald is 200000 ms, so the player jumps to CInt(50000 / 1000) =
    ''' 50 s. When the duration is 0, the bar snaps back to 0. Any exception is shown in a message
    ''' box.
    ''' </summary>
    Private Sub PlayBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles PlayBar.Scroll
        Try
            If Screen.currentMedia.duration <> 0 Then

                Dim percent As Double = PlayBar.Value / 100
                Dim totald As Integer = Convert.ToInt32(Screen.currentMedia.duration * 1000) 'the total duration in miliseconds
                Dim establishedP As Integer = CInt((totald * percent) / 1000)
                Screen.Ctlcontrols.currentPosition = establishedP

            Else
                PlayBar.Value = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DurationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTimer.Tick
        ' Position and duration are turned into milliseconds. At 30 s of a 120 s clip, the bar
        ' gets 30000 * 100 / 120000 = 25. The durationms check avoids dividing by zero before the
        ' media length is known.
        Dim positionms As Integer = Convert.ToInt32(Screen.Ctlcontrols.currentPosition * 1000)
        Dim durationms As Integer = Convert.ToInt32(Screen.currentMedia.duration * 1000)

        If durationms > 0 Then
            PlayBar.Value = Convert.ToInt32((positionms * 100) / durationms)
        End If
        Duration.Text = Screen.Ctlcontrols.currentPositionString

        ' The player's playState codes: 1 resets the display, stops this timer and clears
        ' PlayStat, 3 sets PlayStat, and 2 clears it.
        If Screen.playState = 1 Then
            Duration.Text = "00:00"
            DurationTimer.Enabled = False

            PlayBar.Value = 0

            PlayStat = False
        End If
        If Screen.playState = 3 Then
            PlayStat = True
        End If
        If Screen.playState = 2 Then
            PlayStat = False
        End If
        If PlayStat = False Then
            PlayBtn.Enabled = True
            PauseBtnn.Enabled = False
        Else
            PlayBtn.Enabled = False
            PauseBtnn.Enabled = True
        End If
        If Screen.URL <> "" Then
            PlayBar.Enabled = True
        Else
            PlayBar.Enabled = False
        End If
        ' With repeat on, a state of 1 starts the same URL again through PlaySong, which also
        ' re-enables this timer.
        If PlayAgain = False Then

        Else
            If Screen.playState = 1 Then
                PlaySong()
            Else

            End If
        End If

        FileLbl.Text = FileName


    End Sub

    Private Sub VolumeBar_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeBar.MouseHover
        VolumeTip.SetToolTip(VolumeBar, "Volume: " & VolumeBar.Value & "%")

    End Sub

    Private Sub VolumeBar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VolumeBar.MouseMove
        VolumeTip.SetToolTip(VolumeBar, "Volume: " & VolumeBar.Value & "%")
        ' Volume is saved on every mouse move over the bar. It reaches the player only in
        ' VolumeBar_Scroll.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Volume", VolumeBar.Value)
    End Sub

    Private Sub BalanceBar_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceBar.MouseHover
        ' The tooltip shows the raw bar value, with 50 read as center, below 50 as left and above
        ' 50 as right.
        If BalanceBar.Value = 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: Center")
        End If
        If BalanceBar.Value < 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: " & BalanceBar.Value & "% Left")
        End If
        If BalanceBar.Value > 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: " & BalanceBar.Value & "% Right")
        End If

    End Sub

    Private Sub BalanceBar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BalanceBar.MouseMove
        If BalanceBar.Value = 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: Center")
        End If
        If BalanceBar.Value < 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: " & BalanceBar.Value & "% Left")
        End If
        If BalanceBar.Value > 50 Then
            BalanceTip.SetToolTip(BalanceBar, "Balance: " & BalanceBar.Value & "% Right")
        End If

        ' Stores the raw 0-based bar value. The player balance is derived from it in
        ' BalanceBar_Scroll and Normal_Load.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Balance", BalanceBar.Value)
    End Sub
    Private Sub VolumeBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeBar.Scroll
        Screen.settings.volume = VolumeBar.Value
    End Sub
    Private Sub OpenSongBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSongBtn.Click
        GetSong()
    End Sub
    ''' <summary>
    ''' Stops playback so the player is halted and the display is reset before the form goes away.
    ''' </summary>
    Private Sub Normal_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopSong()
    End Sub

    Private Sub Normal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Each non-empty argument is loaded and played in turn, so with several arguments the
            ' last one stays loaded.
            For Each argument As String In My.Application.CommandLineArgs
                If argument <> "" Then
                    Screen.URL = argument

                    PlaySong()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' Play, Pause and the seek bar stay off here until the first DurationTimer tick enables
        ' them from PlayStat and the URL.
        PlayBtn.Enabled = False
        PauseBtnn.Enabled = False
        PlayBar.Enabled = False
        StopBtn.Enabled = True

        Dim UrlPath As String = Screen.URL
        Pos = UrlPath.LastIndexOf("\")
        FileName = UrlPath.Remove(0, Pos + 1)

        ' Uses the menu's checked state as it stands now. GetValues only runs further down.
        If FullScreenMI.Checked Then
            Screen.stretchToFit = True
        Else
            If Not FullScreenMI.Checked Then
                Screen.stretchToFit = False
            End If
        End If

        CheckTimer.Enabled = True
        ' Loads saved settings into the menus and sliders before those values are applied to the
        ' player below.
        GetValues()

        Screen.settings.volume = VolumeBar.Value
        ' Maps the bar value onto a balance centred on zero: 0 gives -100, 50 gives 0, and 75
        ' gives 50.
        Screen.settings.balance = (BalanceBar.Value - 50) * 2

    End Sub

    Private Sub BalanceBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceBar.Scroll
        Screen.settings.balance = (BalanceBar.Value - 50) * 2
    End Sub
    Private Sub GetValues()

        ' GetValue returns the given default when the value name is missing and Nothing when the
        ' key itself is missing. That is why Vol and Bal are filled in by hand below.
        Dim FullScreen As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "FullScreen", "True")
        Dim RepeatVal As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Loop", "False")
        Dim Vol As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Volume", 100)
        Dim Bal As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Balance", 50)
        If Vol Is Nothing Then Vol = "100"
        If Bal Is Nothing Then Bal = "50"

        ' Any text other than "True" or "False", including Nothing, leaves the menu's checked
        ' state unchanged.
        If FullScreen = "True" Then
            FullScreenMI.Checked = True
        ElseIf FullScreen = "False" Then
            FullScreenMI.Checked = False
        End If

        If RepeatVal = "True" Then
            RepeatMI.Checked = True
            PlayAgain = True
        ElseIf RepeatVal = "False" Then
            RepeatMI.Checked = False
            PlayAgain = False
        End If
        VolumeBar.Value = CInt(Vol)
        BalanceBar.Value = CInt(Bal)
    End Sub
#End Region
    Private Sub RepeatMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepeatMI.Click
        If RepeatMI.Checked Then
            ' Stored as the text "True" or "False" so that GetValues can match it exactly on the
            ' next load.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Loop", "True")
            PlayAgain = True
        ElseIf Not RepeatMI.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "Loop", "False")
            PlayAgain = False
        End If


    End Sub

    Private Sub FullScreenMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullScreenMI.Click
        If FullScreenMI.Checked Then
            ' Saves the setting and applies the stretch at once, so the change takes effect
            ' without a reload.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "FullScreen", "True")
            Screen.stretchToFit = True
        ElseIf Not FullScreenMI.Checked Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\GarviMex\Theater", "FullScreen", "False")
            Screen.stretchToFit = False
        End If
    End Sub

    Private Sub Screen_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen.Enter


    End Sub

    ''' <summary>
    ''' While state 3 is reported, each redraw of the player updates the seek bar and time label
    ''' with the same math as the timer tick.
    ''' </summary>
    Private Sub Screen_Invalidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Screen.Invalidated
        If Screen.playState = 3 Then
            Dim positionms As Integer = Convert.ToInt32(Screen.Ctlcontrols.currentPosition * 1000)
            Dim durationms As Integer = Convert.ToInt32(Screen.currentMedia.duration * 1000)

            If durationms > 0 Then
                PlayBar.Value = Convert.ToInt32((positionms * 100) / durationms)
            End If
            Duration.Text = Screen.Ctlcontrols.currentPositionString
        End If
    End Sub
End Class
