Imports Settings = BelvaNo.My.MySettings

' Playing a station, pause and play, mute, volume and the buffering display.
<Collection("BelvaNo")>
Public Class PlayerTests
    Inherits WindowTest

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own window opened with
    ''' settings reset to their defaults, and WindowTest.Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly form As BelvaNoMain = Machine.Open()

    Private Function Play() As BelvaNoPictureBox
        ' The last box in RockPanel is the one the assertions below expect to be Κιθάρα FM on
        ' rock2.
        Dim station As BelvaNoPictureBox = form.RockPanel.Controls.OfType(Of BelvaNoPictureBox)().Last()
        Machine.Click(station)
        Return station
    End Function

    <Fact>
    Public Sub AClickOnAStationPlaysItAndSavesIt()
        Dim station As BelvaNoPictureBox = Play()
        Assert.Equal("http://stream.stationplayer.example/rock2", form.Player.URL)
        Assert.Equal("Ακούτε τώρα: Κιθάρα FM" & vbCrLf & "URL: http://stream.stationplayer.example/rock2", form.Listen.Text)
        Assert.Same(station.Image, form.ListenNow.Image)
        ' Reload rereads the stored settings, so this passes only if the click saved LastPlayed,
        ' not merely set it in memory.
        Settings.Default.Reload()
        Assert.Equal("Κιθάρα RockPanel", Settings.Default.LastPlayed)
    End Sub

    <Fact>
    Public Sub PauseStopsThePlayerAndPlayStartsItAgain()
        Play()
        Machine.Click(form.PauseButton)
        ' Pause is expected to stop the player outright, not leave it in the paused state.
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, form.Player.playState)
        Assert.True(form.PlayButton.Visible)
        Machine.Click(form.PlayButton)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, form.Player.playState)
        Assert.False(form.PlayButton.Visible)
    End Sub

    <Fact>
    Public Sub MuteAndUnmuteFromTheButtonsAndTheTray()
        Machine.Click(form.MuteButton)
        Assert.True(form.Player.settings.mute)
        Assert.False(form.MuteButton.Visible)
        Machine.Click(form.UnMute)
        Assert.False(form.Player.settings.mute)
        Assert.True(form.MuteButton.Visible)
        ' The tray item toggles: the first click mutes, the second unmutes, and the buttons follow
        ' each time.
        form.MuteToolStripMenuItem.PerformClick()
        Assert.True(form.Player.settings.mute)
        Assert.False(form.MuteButton.Visible)
        form.MuteToolStripMenuItem.PerformClick()
        Assert.False(form.Player.settings.mute)
        Assert.True(form.MuteButton.Visible)
    End Sub

    Private Sub AssertVolume(volume As Integer)
        Assert.Equal(volume, form.Player.settings.volume)
        Assert.Equal(volume, form.VolumeTrack.Value)
        ' The filled bar is 222 pixels wide at full volume: 30 gives CInt(66.6) = 67, and 33 gives
        ' CInt(73.26) = 73.
        Assert.Equal(CInt(volume * 222 / 100), form.VolumeFull.Width)
    End Sub

    Private Sub Scroll(volume As Integer)
        form.VolumeTrack.Value = volume
        ' A TrackBar raises Scroll only for the user's movement, not when Value is set from code,
        ' so the test raises it itself.
        Machine.Raise(form.VolumeTrack, "OnScroll", EventArgs.Empty)
    End Sub

    ' Holds the button down until the volume has moved by three steps, or for the time that would take.
    Private Sub Hold(button As PictureBox, target As Integer)
        Machine.Mouse(button, "OnMouseDown", MouseButtons.Left)
        ' The PumpUntil result is not checked: when the target lies beyond the range, it waits the
        ' full second, long enough for three steps.
        Machine.PumpUntil(Function() form.Player.settings.volume = target, 1000)
        Machine.Mouse(button, "OnMouseUp", MouseButtons.Left)
    End Sub

    <Fact>
    Public Sub TheVolumeFollowsTheTrackAndStepsWhileAButtonIsHeld()
        Scroll(30)
        AssertVolume(30)
        Hold(form.VolumeUp, 33)
        AssertVolume(33)
        ' With no button held for 300 ms, the volume must stay put, so stepping has to end on
        ' mouse up.
        Machine.Pump(300)
        AssertVolume(33)
        Hold(form.VolumeDown, 30)
        AssertVolume(30)
    End Sub

    <Fact>
    Public Sub TheVolumeStaysWithin0And100()
        Scroll(100)
        ' 103 is never reached, so Hold runs its full second and the volume must still read 100;
        ' likewise -3 and 0 below.
        Hold(form.VolumeUp, 103)
        AssertVolume(100)
        Scroll(0)
        Hold(form.VolumeDown, -3)
        AssertVolume(0)
    End Sub

    <Fact>
    Public Sub TheBufferingDisplayFollowsThePlayer()
        Play()
        ' The stub player reports full buffering as soon as a URL is set; the two expected texts
        ' differ in the spacing before %, and each must match exactly.
        Assert.True(Machine.PumpUntil(Function() form.buffer.Text = "Buffering progress: 100 % complete"))
        Machine.Click(form.PauseButton)
        Assert.True(Machine.PumpUntil(Function() form.buffer.Text = "Buffering progress: 0% complete"))
    End Sub
End Class
