Imports System.Xml
Imports System.IO
Imports System.ServiceModel.Syndication

Public Class BelvaNoMain
    Private objMutex As System.Threading.Mutex
    Dim nowTitle As String
    ''' <summary>
    ''' Holds the link of the station now playing, set by Sta and shown in the Listen label;
    ''' Picturebox_Click passes the stream address here too, so it shows the same value as
    ''' Player.URL.
    ''' </summary>
    Dim nowurl As String
    Dim conf As String
    Dim i As Integer = 0
    ''' <summary>
    ''' Holds the application domain's base directory, which is the folder of the running
    ''' executable. It is not the roaming AppData folder that the station and icon caches below use.
    ''' </summary>
    Dim appDataPath As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>
    ''' Starts or stops the 100 ms polling timer that refreshes the buffering label. Visual Basic
    ''' Case branches do not fall through, so the empty branches for stopped, paused, scanning,
    ''' waiting and media-ended leave bufftimer as it is. Only the transitioning state stops it, and
    ''' every state not listed (playing, buffering, ready and others) restarts it.
    ''' </summary>
    Private Sub Player_Buffering(sender As System.Object, e As AxWMPLib._WMPOCXEvents_BufferingEvent) Handles Player.Buffering
        Select Case Player.playState
            Case WMPLib.WMPPlayState.wmppsStopped
            Case WMPLib.WMPPlayState.wmppsPaused
            Case WMPLib.WMPPlayState.wmppsScanForward
            Case WMPLib.WMPPlayState.wmppsScanReverse
            Case WMPLib.WMPPlayState.wmppsWaiting
            Case WMPLib.WMPPlayState.wmppsMediaEnded
            Case WMPLib.WMPPlayState.wmppsTransitioning
                ' Transitioning is the one listed state whose branch has a statement, so it is the
                ' only state here that halts the label refresh.
                bufftimer.Stop()
            Case Else
                ' A 100 ms interval refreshes the percentage ten times a second while buffering
                ' goes on. Sta also starts this same timer directly when a station is chosen.
                bufftimer.Interval = 100
                bufftimer.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every bufftimer tick and writes the player's network buffering percentage into the
    ''' buffer label. While playing, the raw value is shown. In any other state a full 100 is shown
    ''' as 0, so a finished buffer from an earlier stream does not read as complete for the next
    ''' one.
    ''' </summary>
    Sub UpdateBufferingProgress(sender As System.Object, e As System.EventArgs) Handles bufftimer.Tick
        If Player.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            buffer.Text = "Buffering progress: " & Player.network.bufferingProgress.ToString & " % complete"
        Else
            ' Example: paused at 100 shows "0% complete", paused at 45 shows "45 % complete", and
            ' playing at 100 shows "100 % complete".
            If Player.network.bufferingProgress <> 100 Then
                buffer.Text = "Buffering progress: " & Player.network.bufferingProgress.ToString & " % complete"
            Else
                buffer.Text = "Buffering progress: 0% complete"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drag state for moving the window by its client area. MouseDown sets the flag and the grab
    ''' offset, MouseMove applies the offset while the flag is set, and MouseUp clears it.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' Records where inside the form the left button went down. These are client coordinates, so
    ''' the same point on the form is kept under the cursor while dragging.
    ''' </summary>
    Private Sub BelvaNoMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' Shows the news feed headlines one after another in LinkLabel1, about five seconds each. Each
    ''' pass of the outer Do loop downloads the feed again and walks all of its items. Control only
    ''' leaves when the feed has no items or any exception is raised, and the empty Catch swallows
    ''' that exception. It always returns True.
    ''' </summary>
    Function RSS()
        ' TimerDude's Tick is what calls this method, and Application.DoEvents below keeps
        ' processing messages. Stopping the timer first keeps further ticks from starting a nested
        ' RSS call while this one is still cycling.
        TimerDude.Stop()
        Try
            ' XmlReader.Create with a URL string fetches the feed over HTTP, and Using disposes
            ' the reader at the end of each pass before the next download.
            Do
                Using reader As XmlReader = XmlReader.Create("http://www.news.example/feed")
                    Dim feed As SyndicationFeed = SyndicationFeed.Load(reader)
                    ' An empty feed is the only non-exception way out of the loop. Control then
                    ' reaches TimerDude.Start and the next tick tries again.
                    If Not feed.Items.Any() Then Exit Do
                    For Each item As SyndicationItem In feed.Items
                        LinkLabel1.Refresh()
                        ' Only the title text is shown. The label's single link area is kept, and
                        ' only its LinkData changes.
                        LinkLabel1.Text = item.Title.Text
                        ' Only the first link of the item is used. Exit For stops after one
                        ' assignment, and an item with no links keeps the previous item's target
                        ' in LinkData.
                        For Each Link As SyndicationLink In item.Links
                            LinkLabel1.Links(0).LinkData = Convert.ToString(Link.Uri)
                            Exit For
                        Next
                        ' A busy-wait measured by a Stopwatch holds each headline on screen for
                        ' 5000 ms.
                        Dim sw As Stopwatch = New Stopwatch()
                        sw.Start()
                        ' Loop for the stopwatch
                        While sw.Elapsed.TotalMilliseconds < 5000
                            ' DoEvents keeps the form painting and reacting to clicks, playback
                            ' controls and timers during the wait. This is why the timer stop
                            ' above is needed.
                            Application.DoEvents()
                        End While
                        sw.Stop()
                    Next
                End Using
            Loop
        Catch ex As Exception

        End Try
        ' Reached only after the loop is left through an empty feed or an exception. The timer
        ' then schedules the next feed cycle.
        TimerDude.Start()
        Return True
    End Function
    ''' <summary>
    ''' Applies the Dark look, which Load also uses when the saved theme matches none of the other
    ''' names. Each theme method writes the theme name into My.Settings.Theme, swaps the background
    ''' and every button image, colours the volume track, labels the edition and saves the settings.
    ''' ButV and the category click handlers choose their images by comparing against these exact
    ''' theme strings, so a new theme needs a branch in each of them.
    ''' </summary>
    Sub Dark()
        My.Settings.Theme = "Dark"

        Me.BackgroundImage = My.Resources.dark_background
        NewsButton.Image = My.Resources.ENHMERWSH_OFF2
        SportsButton.Image = My.Resources.ATHLITIKA_OFF1
        LaikaButton.Image = My.Resources.LAIKA_OFF
        RockButton.Image = My.Resources.ROCK_OFF2
        WorldButton.Image = My.Resources.KSENA_HITS_OFF
        MainstreamButton.Image = My.Resources.ELLHNIKA_HITS_OFF
        EntexnoButton.Image = My.Resources.BALLADS_OFF
        DiaforaButton.Image = My.Resources.DIAFORA_OFF
        Minimize.Image = My.Resources.close_button
        AddNewButton.Image = My.Resources.AddNew_OFF1
        CreditsButton.Image = My.Resources.credits_OFF
        CopyrightsButton.Image = My.Resources.copyrights_OFF
        SettingsButton.Image = My.Resources.settings_OFF
        VolumeFull.Image = My.Resources.volume
        RadioLogo.Image = My.Resources.logo_grad
        Facebook.Image = My.Resources.FacebookButton
        MuteButton.Image = My.Resources.mute
        UnMute.Image = My.Resources.unmute
        VolumeUp.Image = My.Resources.volumeup
        VolumeDown.Image = My.Resources.volumedown
        PlayButton.Image = My.Resources.play
        PauseButton.Image = My.Resources.pause
        BelvaNoLogo.Image = My.Resources.de
        ' The track colour is set to match the dark background, here pure black.
        VolumeTrack.BackColor = Color.FromArgb(0, 0, 0)
        Label5.Text = "Dark Edition"
        ' Saving persists Theme so the next Load reapplies the same look.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Anime look. Its mute, unmute, volume and play/pause images are the same shared
    ''' resources that Dark uses, with no themed copies.
    ''' </summary>
    Sub Anime()

        My.Settings.Theme = "Anime"

        Me.BackgroundImage = My.Resources.anim_backround
        NewsButton.Image = My.Resources.anim_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.anim_ΑΤΗΛΙΤΙΚΑ_OFF
        LaikaButton.Image = My.Resources.anim_LAIKA_OFF
        RockButton.Image = My.Resources.anim_ROCK_OFF
        WorldButton.Image = My.Resources.anim_HITS_OFF
        MainstreamButton.Image = My.Resources.anim_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.anim_BALLADS_OFF
        DiaforaButton.Image = My.Resources.anim_DIAFORA_OFF
        Minimize.Image = My.Resources.anim_close_button
        AddNewButton.Image = My.Resources.anim_add_OFF
        CreditsButton.Image = My.Resources.anim_credits_OFF
        CopyrightsButton.Image = My.Resources.anim_copyrights_OFF
        SettingsButton.Image = My.Resources.anim_settings_OFF
        VolumeFull.Image = My.Resources.anim_volume
        RadioLogo.Image = My.Resources.anim_logo_grad
        Facebook.Image = My.Resources.anime_FacebookButton
        MuteButton.Image = My.Resources.mute
        UnMute.Image = My.Resources.unmute
        VolumeUp.Image = My.Resources.volumeup
        VolumeDown.Image = My.Resources.volumedown
        PlayButton.Image = My.Resources.play
        PauseButton.Image = My.Resources.pause
        BelvaNoLogo.Image = My.Resources.anim_edition1
        VolumeTrack.BackColor = Color.FromArgb(15, 20, 31)
        Label5.Text = "Anime Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Nature look. Unlike the other themes, MuteButton receives the nature_unmute
    ''' image and UnMute receives nature_mute.
    ''' </summary>
    Sub nature()

        My.Settings.Theme = "Nature"

        Me.BackgroundImage = My.Resources.nature_background
        NewsButton.Image = My.Resources.nature_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.nature_ATHLITIKA_OFF
        LaikaButton.Image = My.Resources.nature_LAIKA_OFF
        RockButton.Image = My.Resources.nature_ROCK_OFF
        WorldButton.Image = My.Resources.nature_HITS_OFF
        MainstreamButton.Image = My.Resources.nature_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.nature_BALLADS_OFF
        DiaforaButton.Image = My.Resources.nature_DIAFORA_OFF
        Minimize.Image = My.Resources.nature_close_button
        AddNewButton.Image = My.Resources.nature_AddNew_OFF
        CreditsButton.Image = My.Resources.nature_credits_OFF
        CopyrightsButton.Image = My.Resources.nature_copyrights_OFF
        SettingsButton.Image = My.Resources.nature_settings_OFF
        VolumeFull.Image = My.Resources.nature_volume
        RadioLogo.Image = My.Resources.nature_logo
        Facebook.Image = My.Resources.nature_FacebookButton
        MuteButton.Image = My.Resources.nature_unmute
        UnMute.Image = My.Resources.nature_mute
        VolumeUp.Image = My.Resources.nature_volup
        VolumeDown.Image = My.Resources.nature_voldown
        PlayButton.Image = My.Resources.nature_play
        PauseButton.Image = My.Resources.nature_pause
        BelvaNoLogo.Image = My.Resources.nature_edition
        VolumeTrack.BackColor = Color.White
        ' The second assignment is the one that stays, giving the track its theme colour (32, 54,
        ' 14).
        VolumeTrack.BackColor = Color.FromArgb(32, 54, 14)
        Label5.Text = "Nature Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Ice look, with themed images for every control including the volume and playback
    ''' buttons.
    ''' </summary>
    Sub Ice()

        My.Settings.Theme = "Ice"

        Me.BackgroundImage = My.Resources.ice_backround
        NewsButton.Image = My.Resources.ice_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.ice_ATHLITIKA_OFF
        LaikaButton.Image = My.Resources.ice_LAIKA_OFF
        RockButton.Image = My.Resources.ice_ROCK_OFF
        WorldButton.Image = My.Resources.ice_HITS_OFF
        MainstreamButton.Image = My.Resources.ice_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.ice_BALLADS_OFF
        DiaforaButton.Image = My.Resources.ice_DIAFORA_OFF
        Minimize.Image = My.Resources.ice_close_button
        AddNewButton.Image = My.Resources.ice_AddNew_OFF
        CreditsButton.Image = My.Resources.ice_credits_OFF
        CopyrightsButton.Image = My.Resources.ice_copyrights_OFF
        SettingsButton.Image = My.Resources.ice_settings_OFF
        VolumeFull.Image = My.Resources.ice_volume
        RadioLogo.Image = My.Resources.ICE_logo
        Facebook.Image = My.Resources.ICE_FacebookButton
        MuteButton.Image = My.Resources.ice_mute
        UnMute.Image = My.Resources.ice_unmute
        VolumeUp.Image = My.Resources.ice_volumeup
        VolumeDown.Image = My.Resources.ice_volumedown
        PlayButton.Image = My.Resources.ice_play
        PauseButton.Image = My.Resources.ice_pause
        BelvaNoLogo.Image = My.Resources.ice_edition2
        VolumeTrack.BackColor = Color.White
        ' The last assignment wins: the track ends up light blue (147, 211, 230).
        VolumeTrack.BackColor = Color.FromArgb(147, 211, 230)
        Label5.Text = "Ice Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Dali look in the same order of steps as the other theme methods.
    ''' </summary>
    Sub dali()

        My.Settings.Theme = "Dali"

        Me.BackgroundImage = My.Resources.dali_background
        NewsButton.Image = My.Resources.dali_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.dali_ATHLITIKA_OFF
        LaikaButton.Image = My.Resources.dali_LAIKA_OFF
        RockButton.Image = My.Resources.dali_ROCK_OFF
        WorldButton.Image = My.Resources.dali_HITS_OFF
        MainstreamButton.Image = My.Resources.dali_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.dali_BALLADS_OFF
        DiaforaButton.Image = My.Resources.dali_DIAFORA_OFF
        Minimize.Image = My.Resources.dali_close_button
        AddNewButton.Image = My.Resources.dali_AddNew_OFF
        CreditsButton.Image = My.Resources.dali_credits_OFF
        CopyrightsButton.Image = My.Resources.dali_copyrights_OFF
        SettingsButton.Image = My.Resources.dali_settings_OFF
        VolumeFull.Image = My.Resources.dali_volume
        RadioLogo.Image = My.Resources.dali_logo
        Facebook.Image = My.Resources.dali_FacebookButton
        MuteButton.Image = My.Resources.dali_mute
        UnMute.Image = My.Resources.dali_unmute
        VolumeUp.Image = My.Resources.dali_volup
        VolumeDown.Image = My.Resources.dali_voldown
        PlayButton.Image = My.Resources.dali_play
        PauseButton.Image = My.Resources.dali_pause
        BelvaNoLogo.Image = My.Resources.dali_edition2
        VolumeTrack.BackColor = Color.White
        VolumeTrack.BackColor = Color.FromArgb(210, 201, 146)
        Label5.Text = "Dali Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Uefa look in the same order of steps as the other theme methods.
    ''' </summary>
    Sub uefa()

        My.Settings.Theme = "Uefa"

        Me.BackgroundImage = My.Resources.uefa_background
        NewsButton.Image = My.Resources.uefa_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.uefa_ATHLITIKA_OFF
        LaikaButton.Image = My.Resources.uefa_LAIKA_OFF
        RockButton.Image = My.Resources.uefa_ROCK_OFF
        WorldButton.Image = My.Resources.uefa_HITS_OFF
        MainstreamButton.Image = My.Resources.uefa_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.uefa_BALLADS_OFF
        DiaforaButton.Image = My.Resources.uefa_DIAFORA_OFF
        Minimize.Image = My.Resources.uefa_close_button
        AddNewButton.Image = My.Resources.uefa_AddNew_OFF
        CreditsButton.Image = My.Resources.uefa_credits_OFF
        CopyrightsButton.Image = My.Resources.uefa_copyrights_OFF
        SettingsButton.Image = My.Resources.uefa_settings_OFF
        VolumeFull.Image = My.Resources.uefa_volume
        RadioLogo.Image = My.Resources.uefa_logo
        Facebook.Image = My.Resources.uefa_FacebookButton
        MuteButton.Image = My.Resources.uefa_mute
        UnMute.Image = My.Resources.uefa_unmute
        VolumeUp.Image = My.Resources.uefa_volup
        VolumeDown.Image = My.Resources.uefa_voldown
        PlayButton.Image = My.Resources.uefa_play
        PauseButton.Image = My.Resources.uefa_pause
        BelvaNoLogo.Image = My.Resources.uefa_edition1
        VolumeTrack.BackColor = Color.White
        VolumeTrack.BackColor = Color.FromArgb(11, 23, 23)
        Label5.Text = "Uefa Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Applies the Dota look. Its background resource is dota_background1.
    ''' </summary>
    Sub Dota()

        My.Settings.Theme = "Dota"

        Me.BackgroundImage = My.Resources.dota_background1
        NewsButton.Image = My.Resources.dota_ENHMERWSH_OFF
        SportsButton.Image = My.Resources.dota_ATHLITIKA_OFF
        LaikaButton.Image = My.Resources.dota_LAIKA_OFF
        RockButton.Image = My.Resources.dota_ROCK_OFF
        WorldButton.Image = My.Resources.dota_HITS_OFF
        MainstreamButton.Image = My.Resources.dota_GREEKHITS_OFF
        EntexnoButton.Image = My.Resources.dota_BALLADS_OFF
        DiaforaButton.Image = My.Resources.dota_DIAFORA_OFF
        Minimize.Image = My.Resources.dota_close_button
        AddNewButton.Image = My.Resources.dota_AddNew_OFF
        CreditsButton.Image = My.Resources.dota_credits_OFF
        CopyrightsButton.Image = My.Resources.dota_copyrights_OFF
        SettingsButton.Image = My.Resources.dota_settings_OFF
        VolumeFull.Image = My.Resources.dota_volume
        RadioLogo.Image = My.Resources.dota_logo_grad
        Facebook.Image = My.Resources.dota_FacebookButton
        MuteButton.Image = My.Resources.dota_mute
        UnMute.Image = My.Resources.dota_unmute
        VolumeUp.Image = My.Resources.dota_volup
        VolumeDown.Image = My.Resources.dota_voldown
        PlayButton.Image = My.Resources.dota_play
        PauseButton.Image = My.Resources.dota_pause
        BelvaNoLogo.Image = My.Resources.dota_edition1
        VolumeTrack.BackColor = Color.FromArgb(41, 16, 9)
        Label5.Text = "Dota Edition"
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Shows one content panel by parking all the others at x 816 and placing the chosen one at
    ''' (11, 118). HomeForm is among the parked panels here, so any category choice hides the home
    ''' screen. It returns the panel it was given.
    ''' </summary>
    Function PanelV(selected As FlowLayoutPanel)

        Newspanel.Location = New Point(816, 12)
        LaikaPanel.Location = New Point(816, 12)
        GreekHits.Location = New Point(816, 12)
        DiaforaPanel.Location = New Point(816, 12)
        RockPanel.Location = New Point(816, 12)
        SportsPanel.Location = New Point(816, 12)
        HomeForm.Location = New Point(816, 12)
        WorldHits.Location = New Point(816, 12)
        BalladsPanel.Location = New Point(816, 12)
        Copyrights.Location = New Point(816, 118)
        Settingspanel.Location = New Point(816, 118)


        ' Every visible panel shares the same origin, so only one can sit in the content area at a
        ' time.
        selected.Location = New Point(11, 118)

        Return selected
    End Function
    ''' <summary>
    ''' Resets the eight category buttons to their "off" images for the current theme, so the caller
    ''' can then light exactly one with its "on" image. It uses the same exact theme strings as the
    ''' theme methods, and any other value falls through to the Dark set. It always returns True.
    ''' </summary>
    Function ButV()
        If My.Settings.Theme = "Anime" Then
            NewsButton.Image = My.Resources.anim_ENHMERWSH_OFF
            WorldButton.Image = My.Resources.anim_HITS_OFF
            MainstreamButton.Image = My.Resources.anim_GREEKHITS_OFF
            EntexnoButton.Image = My.Resources.anim_BALLADS_OFF
            DiaforaButton.Image = My.Resources.anim_DIAFORA_OFF
            LaikaButton.Image = My.Resources.anim_LAIKA_OFF
            RockButton.Image = My.Resources.anim_ROCK_OFF
            SportsButton.Image = My.Resources.anim_ΑΤΗΛΙΤΙΚΑ_OFF
        Else

            If My.Settings.Theme = "Ice" Then
                NewsButton.Image = My.Resources.ice_ENHMERWSH_OFF
                SportsButton.Image = My.Resources.ice_ATHLITIKA_OFF
                LaikaButton.Image = My.Resources.ice_LAIKA_OFF
                RockButton.Image = My.Resources.ice_ROCK_OFF
                WorldButton.Image = My.Resources.ice_HITS_OFF
                MainstreamButton.Image = My.Resources.ice_GREEKHITS_OFF
                EntexnoButton.Image = My.Resources.ice_BALLADS_OFF
                DiaforaButton.Image = My.Resources.ice_DIAFORA_OFF
            Else
                If My.Settings.Theme = "Dali" Then
                    NewsButton.Image = My.Resources.dali_ENHMERWSH_OFF
                    SportsButton.Image = My.Resources.dali_ATHLITIKA_OFF
                    LaikaButton.Image = My.Resources.dali_LAIKA_OFF
                    RockButton.Image = My.Resources.dali_ROCK_OFF
                    WorldButton.Image = My.Resources.dali_HITS_OFF
                    MainstreamButton.Image = My.Resources.dali_GREEKHITS_OFF
                    EntexnoButton.Image = My.Resources.dali_BALLADS_OFF
                    DiaforaButton.Image = My.Resources.dali_DIAFORA_OFF

                Else
                    If My.Settings.Theme = "Nature" Then
                        NewsButton.Image = My.Resources.nature_ENHMERWSH_OFF
                        SportsButton.Image = My.Resources.nature_ATHLITIKA_OFF
                        LaikaButton.Image = My.Resources.nature_LAIKA_OFF
                        RockButton.Image = My.Resources.nature_ROCK_OFF
                        WorldButton.Image = My.Resources.nature_HITS_OFF
                        MainstreamButton.Image = My.Resources.nature_GREEKHITS_OFF
                        EntexnoButton.Image = My.Resources.nature_BALLADS_OFF
                        DiaforaButton.Image = My.Resources.nature_DIAFORA_OFF
                    Else
                        If My.Settings.Theme = "Uefa" Then
                            NewsButton.Image = My.Resources.uefa_ENHMERWSH_OFF
                            SportsButton.Image = My.Resources.uefa_ATHLITIKA_OFF
                            LaikaButton.Image = My.Resources.uefa_LAIKA_OFF
                            RockButton.Image = My.Resources.uefa_ROCK_OFF
                            WorldButton.Image = My.Resources.uefa_HITS_OFF
                            MainstreamButton.Image = My.Resources.uefa_GREEKHITS_OFF
                            EntexnoButton.Image = My.Resources.uefa_BALLADS_OFF
                            DiaforaButton.Image = My.Resources.uefa_DIAFORA_OFF
                        Else
                            If My.Settings.Theme = "Dota" Then
                                NewsButton.Image = My.Resources.dota_ENHMERWSH_OFF
                                SportsButton.Image = My.Resources.dota_ATHLITIKA_OFF
                                LaikaButton.Image = My.Resources.dota_LAIKA_OFF
                                RockButton.Image = My.Resources.dota_ROCK_OFF
                                WorldButton.Image = My.Resources.dota_HITS_OFF
                                MainstreamButton.Image = My.Resources.dota_GREEKHITS_OFF
                                EntexnoButton.Image = My.Resources.dota_BALLADS_OFF
                                DiaforaButton.Image = My.Resources.dota_DIAFORA_OFF
                            Else
                                ' Dark branch. It uses LAIKA_OFF1 and ATHLITIKA_OFF2, while the
                                ' Dark method itself sets LAIKA_OFF and ATHLITIKA_OFF1.
                                NewsButton.Image = My.Resources.ENHMERWSH_OFF2
                                WorldButton.Image = My.Resources.KSENA_HITS_OFF
                                MainstreamButton.Image = My.Resources.ELLHNIKA_HITS_OFF
                                EntexnoButton.Image = My.Resources.BALLADS_OFF
                                DiaforaButton.Image = My.Resources.DIAFORA_OFF
                                LaikaButton.Image = My.Resources.LAIKA_OFF1
                                RockButton.Image = My.Resources.ROCK_OFF2
                                SportsButton.Image = My.Resources.ATHLITIKA_OFF2
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Does the same as PanelV but takes any Panel and does not park HomeForm. That is why Load and
    ''' BelvaNoLogo_Click use it to bring HomeForm to (11, 118). FlowLayoutPanel derives from Panel,
    ''' so category panels are accepted as well.
    ''' </summary>
    Function PanelH(selected As Panel)

        Newspanel.Location = New Point(816, 12)
        LaikaPanel.Location = New Point(816, 12)
        GreekHits.Location = New Point(816, 12)
        DiaforaPanel.Location = New Point(816, 12)
        RockPanel.Location = New Point(816, 12)
        SportsPanel.Location = New Point(816, 12)
        WorldHits.Location = New Point(816, 12)
        BalladsPanel.Location = New Point(816, 12)
        Copyrights.Location = New Point(816, 118)
        Settingspanel.Location = New Point(816, 118)


        selected.Location = New Point(11, 118)
        Return selected
    End Function
    ''' <summary>
    ''' Starts playback of a station and updates the now-playing display. The url argument is handed
    ''' to the player, link is shown as the URL line, title is the station name and im becomes the
    ''' now-playing image. The ByRef url is never written back. It returns True.
    ''' </summary>
    Function Sta(ByRef url As String, title As String, link As String, im As Image) As Object
        ' Starts the buffering label refresh right away instead of waiting for the player's
        ' Buffering event.
        bufftimer.Start()
        ' Showing MuteButton and hiding PlayButton puts the controls in their playing layout.
        ' PauseButton_Click and PlayButton_Click flip PlayButton back later.
        MuteButton.Show()
        PlayButton.Hide()
        ' Assigning URL to the Windows Media Player control loads the new stream and replaces
        ' whatever was playing.
        Player.URL = url
        nowurl = link
        ' The label has two lines: a "Now listening" prefix with the title, then "URL:" with the
        ' link.
        Listen.Text = "Ακούτε τώρα: " & title & vbCrLf & "URL: " & nowurl
        ListenNow.Image = im

        Return True
    End Function
    ''' <summary>
    ''' Compares the running assembly version with the version text from the update server. If the
    ''' download fails, it returns without doing anything else. If the two strings match, it enables
    ''' the form. If they differ, it opens the Download form modally, which blocks Load until that
    ''' form closes.
    ''' </summary>
    Private Sub TestUpdates()
        Dim newwebClient As New Net.WebClient
        Dim latestversion As String
        Try
            ' DownloadString returns the whole response body, and that body is compared as is with
            ' the local version.
            latestversion = newwebClient.DownloadString("http://www.stationplayer.example/current.php")
        Catch ex As Net.WebException
            ' Only WebException is caught here, so no network means no update prompt and no change
            ' to Enabled.
            Return
        End Try
        Dim currentversion As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        If currentversion = latestversion Then
            Me.Enabled = True
        Else

            Download.TopMost = True
            ' TopMost keeps the update form above the other windows, and ShowDialog makes it
            ' modal.
            Download.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Ends a drag for the left button only. A right or middle release leaves a drag in progress.
    ''' </summary>
    Private Sub BelvaNoMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    Private Sub BelvaNoMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If IsFormBeingDragged Then
            ' The form moves by the cursor's shift from the grab point. Example: grabbed at (40,
            ' 20) and the pointer is now at (45, 22) in client coordinates, so the form moves 5
            ' right and 2 down. After the move the grab point is back under the cursor.
            Me.Location = New Point(Me.Location.X + (e.X - MouseDownX), Me.Location.Y + (e.Y - MouseDownY))
        End If
    End Sub
    ''' <summary>
    ''' Builds the whole main window in a fixed order. It checks for updates, applies the saved
    ''' theme, clears the icon cache if the server's checksum changed, downloads and fills the eight
    ''' station panels, sizes the volume bar, replays the last station, sets the texts, shows the
    ''' home panel and starts the news timer. The icon cache must be cleared before the panels are
    ''' filled, because AddPictureboxToPanel downloads only icons that are missing from disk.
    ''' </summary>
    Private Sub BelvaNoMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Called first, so a modal update dialog appears before any network-heavy work starts.
        TestUpdates()
        Application.EnableVisualStyles()

        'Initialization
        If My.Settings.Theme = "Ice" Then
            ' Dispatches on the saved theme string. Each theme method writes the same name back
            ' and saves it. An empty or unknown value falls through to Dark.
            Ice()
        ElseIf My.Settings.Theme = "Anime" Then
            Anime()
        ElseIf My.Settings.Theme = "Nature" Then
            nature()
        ElseIf My.Settings.Theme = "Dota" Then
            Dota()
        ElseIf My.Settings.Theme = "Dali" Then
            dali()
        ElseIf My.Settings.Theme = "Uefa" Then
            uefa()
        Else
            Dark()
        End If
        ' The server returns a checksum of the icon set. A change means the cached icon images may
        ' be stale.
        Dim imageserver_checksum As String
        Try
            Dim newwebClient As New Net.WebClient
            imageserver_checksum = newwebClient.DownloadString("http://www.stationplayer.example/images/rschecksum.php")
            ' A mismatch with the stored value deletes the whole icons folder, so each station
            ' icon is downloaded again when the panels are filled below.
            If My.Settings.ImageChecksum <> imageserver_checksum Then
                Dim folder_toremove As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\belvano\icons\"
                If (IO.Directory.Exists(folder_toremove)) Then
                    ' Passing True deletes recursively, which removes every category subfolder and
                    ' file under icons.
                    IO.Directory.Delete(folder_toremove, True)
                End If

            End If
            ' The server value is stored whether or not it changed, so the next start only clears
            ' the cache if the server publishes a new checksum.
            My.Settings.ImageChecksum = imageserver_checksum
            My.Settings.Save()
        Catch ex As Exception
            ' Any failure, such as no connection, shows the exception text and then a Greek
            ' message saying there is no internet connection. Loading then goes on with whatever
            ' is cached.
            MsgBox(ex.ToString)
            MsgBox("Δεν υπάρχει σύνδεση στο διαδίκτυο")

        End Try


        ' Each call fills one panel from its category XML file on the server. AddPictureboxToPanel
        ' catches its own errors, so one failing category leaves only that panel empty.
        Try
            AddPictureboxToPanel("enimerosi.xml", Newspanel)
            AddPictureboxToPanel("athlitika.xml", SportsPanel)
            AddPictureboxToPanel("laika.xml", LaikaPanel)
            AddPictureboxToPanel("rock.xml", RockPanel)
            AddPictureboxToPanel("ksena.xml", WorldHits)
            AddPictureboxToPanel("ellinika.xml", GreekHits)
            AddPictureboxToPanel("ballads.xml", BalladsPanel)
            AddPictureboxToPanel("diafora.xml", DiaforaPanel)
        Catch ex As Exception

        End Try

        ' The bar is 222 px wide at full volume, and its width scales with the player's volume of
        ' 0 to 100. Example: volume 50 gives 50 × 222 / 100 = 111 px. A volume of 33 gives 73.26,
        ' which is narrowed to 73 px when passed to Size.
        VolumeFull.Size = New Size((Player.settings.volume * 222 / 100), 13)


        ' LastPlayed holds "<first word of station name> <panel name>", as written by
        ' Picturebox_Click. It must contain a space, because element 1 of the split is read
        ' without a check.
        If Not (String.IsNullOrEmpty(My.Settings.LastPlayed)) Then

            For Each pnlControl As Control In Me.Controls
                If TypeOf pnlControl Is FlowLayoutPanel Then
                    ' Part 1 of the saved value picks the panel. Contains is a substring test, so
                    ' any FlowLayoutPanel whose name includes that text matches.
                    If pnlControl.Name.Contains(My.Settings.LastPlayed.Split(New Char() {" "c})(1)) Then
                        For Each tabControl As Control In pnlControl.Controls
                            If TypeOf tabControl Is BelvaNoPictureBox Then
                                ' Part 0 of the saved value picks the station box by substring. If
                                ' several boxes match, each one is clicked in order and the last
                                ' one decides what plays.
                                If tabControl.Name.Contains(My.Settings.LastPlayed.Split(New Char() {" "c})(0)) Then
                                    ' Replaying through the click handler also rewrites and saves
                                    ' LastPlayed, and Sta starts playback.
                                    Picturebox_Click(tabControl, e)
                                End If
                            End If
                        Next
                    End If
                End If

            Next

        End If
        ' The window title and both labels get the running product version at run time.
        Text = "BelvaNo - All Radios by Contoso Labs version " & Application.ProductVersion
        Label4.Text = "BelvaNo - Version " & Application.ProductVersion
        Label17.Text = "Καλώς ήλθατε στην νέα έκδοση του BelvaNo - Version " & Application.ProductVersion & vbCrLf & vbCrLf & "Στην έκδοση αυτή έγιναν οι παρακάτω αλλαγές:" & vbCrLf & "- Διόρθωση minor bugs" & vbCrLf & "- Ορίζεται ως προεπιλεγμένος ο τελευταίος σταθμός που έχει παίξει" & vbCrLf & "- Σύνδεση των σταθμών του Desktop Application με την Web Εφαρμογή"


        Label6.Text = "To BelvaNo είναι μία ΔΩΡΕΑΝ εφαρμογή για το κοινό και σκοπό έχει να προσφέρει ευκολία στον χρήστη του διαδικτυακού ραδιοφώνου." & vbCrLf & "Δεν φέρουμε καμμία ευθύνη για σταθμούς οι οποίοι δεν έχουν εξασφαλίσει την νόμιμη άδεια της ΑΕΠΙ." & vbCrLf & "Τα πνευματικά δικαιώματα της εφαρμογής ανήκουν στην Contoso Labs (http://www.contoso.example)"

        'Set A Home Screen
        LinkLabel1.Links(0).LinkData = "http://www.news.example"
        ' HomeForm is placed with PanelH because PanelV would park it.
        PanelH(HomeForm)
        Me.Activate()
        Me.Show()
        ' The first RSS cycle begins on the first tick after the form is shown.
        TimerDude.Start()
    End Sub
    ''' <summary>
    ''' Downloads the station list for one category into AppData\belvano\stations, parses it and
    ''' adds one clickable BelvaNoPictureBox per station to the given panel. Station icons are
    ''' cached under AppData\belvano\icons\&lt;category without extension&gt;. A broken station
    ''' entry is skipped by the inner Catch. A download or parse failure of the list leaves the
    ''' panel with no stations added, because the outer Catch swallows it.
    ''' </summary>
    Private Sub AddPictureboxToPanel(category As String, panelname As FlowLayoutPanel)
        Try
            ' The old copy is deleted before downloading, because DownloadFile would otherwise
            ' fail on an existing file. If the download then fails, no cached list remains for
            ' that category.
            If File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\stations\" & category)) Then
                File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\stations\" & category))

            End If
            ' CreateDirectory does nothing if the folder already exists, so it is safe on every
            ' start.
            Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\stations"))
            My.Computer.Network.DownloadFile("http://www.stationplayer.example/xml/" & category, Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\stations\" & category))
            Dim MyXmlDocument As New XmlDocument
            ' With no resolver, external DTDs and entities referenced by the downloaded XML are
            ' not fetched.
            MyXmlDocument.XmlResolver = Nothing
            MyXmlDocument.Load(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\stations\" & category))

            Dim stations As System.Xml.XmlNodeList
            ' Only station elements that are direct children of a radio_stations root are read.
            ' Other layouts give an empty list and an empty panel.
            stations = MyXmlDocument.DocumentElement.SelectNodes("/radio_stations/station")
            For Each myNode As System.Xml.XmlNode In stations
                ' Per-station Try: a missing child element makes SelectSingleNode return Nothing,
                ' so .InnerText throws and only that station is skipped.
                Try

                    Dim picBox As New BelvaNoPictureBox
                    ' The control Name is set to the station name. Load's LastPlayed lookup and
                    ' Picturebox_Click's Split both rely on it.
                    picBox.Name = myNode.SelectSingleNode("name").InnerText
                    picBox.rsid = myNode.SelectSingleNode("id").InnerText
                    picBox.rsname = myNode.SelectSingleNode("name").InnerText
                    picBox.rsurl = myNode.SelectSingleNode("url").InnerText
                    picBox.rsphoto_url = myNode.SelectSingleNode("photo_url").InnerText
                    picBox.rswebsite = myNode.SelectSingleNode("website").InnerText
                    'Default Picture box properties
                    picBox.SizeMode = PictureBoxSizeMode.StretchImage
                    ' All station tiles are 63×63, and StretchImage scales each icon to fit. The
                    ' FlowLayoutPanel arranges the tiles in the order they were added.
                    picBox.Size = New Size(63, 63)
                    picBox.Cursor = Cursors.Hand
                    picBox.BackColor = Color.Transparent

                    ' The folder name is the category up to its first dot. Example: "rock.xml"
                    ' gives icons\rock. A category with no dot makes IndexOf return -1, Substring
                    ' throws, and the inner Catch drops each station of that category.
                    Dim iconFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "belvano\icons\" & category.Substring(0, category.IndexOf(".")))
                    ' The file name is everything after the last slash or backslash of photo_url.
                    ' Example: a photo_url ending in "/img/alpha.png" gives icons\rock\alpha.png.
                    Dim iconFile As String = iconFolder & "\" & picBox.rsphoto_url.Substring(picBox.rsphoto_url.LastIndexOfAny(New Char() {"/"c, "\"c}) + 1)
                    ' An icon is downloaded only when it is not already on disk. Load's checksum
                    ' check is what forces a fresh download.
                    If Not System.IO.File.Exists(iconFile) Then

                        Directory.CreateDirectory(iconFolder)
                        My.Computer.Network.DownloadFile(picBox.rsphoto_url, iconFile)

                    End If

                    ' The file is read into memory before the image is built, so the file is not
                    ' kept open. The icons folder can then be deleted on a later start without a
                    ' lock on the file.
                    picBox.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(iconFile)))
                    ' Every station tile shares one click handler, which reads the station's data
                    ' back from the sender.
                    AddHandler picBox.Click, AddressOf Picturebox_Click

                    ' Adding the tile makes the panel its Parent, and Picturebox_Click uses the
                    ' parent's name when saving LastPlayed.
                    panelname.Controls.Add(picBox)



                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Plays the clicked station and remembers it for the next start. The sender must be a
    ''' BelvaNoPictureBox placed inside a named panel, either from a real click or from Load's
    ''' replay.
    ''' </summary>
    Private Sub Picturebox_Click(sender As System.Object, e As System.EventArgs)
        Dim station As BelvaNoPictureBox
        ' The sender is assigned from Object to the typed variable without an explicit cast.
        station = sender

        ' Stored as the first word of the station name, a space, and the parent panel's name.
        ' Example: station "Alpha FM" in RockPanel saves "Alpha RockPanel", which Load then splits
        ' on the space.
        My.Settings.LastPlayed = station.Name.Split(New Char() {" "c})(0) + " " + station.Parent.Name
        My.Settings.Save()

        ' The stream URL is passed both as the address to play and as the link shown in the
        ' now-playing label.
        Sta(station.rsurl, station.rsname, station.rsurl, station.Image)
    End Sub
    ''' <summary>
    ''' Returns True if a read stream to the project web site can be opened, and False on any
    ''' exception. The Using blocks close the stream and client either way.
    ''' </summary>
    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client As New Net.WebClient()
                Using stream As Stream = client.OpenRead("http://www.stationplayer.example")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function
    Private Sub PictureBox42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.facebook.com/pages/StationPlayer/100000000000000")
    End Sub

    Private Sub PictureBox40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.contoso.example")

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.stationplayer.example")

    End Sub

    ''' <summary>
    ''' Hides the window to the tray instead of minimizing it. The balloon tells the user to click
    ''' the tray icon to reopen it and to right-click and choose Exit to close it.
    ''' </summary>
    Private Sub Minimize_Click(sender As Object, e As EventArgs) Handles Minimize.Click
        Hide()
        BelvaNoNotify.ShowBalloonTip(500, "BelvaNo: Εδώ είμαι!", "Για να ανοίξεις ξανά το belvano κάνε κλικ στο πορτοκαλί εικονίδιο! Για να κλείσεις το BelvaNo πάτα δεξί κλικ πάνω στο εικονίδιο και επίλεξε ΄Έξοδος΄", ToolTipIcon.Info)
        ' The tray icon is made visible here, so it appears only once the window has been hidden.
        BelvaNoNotify.Visible = True
    End Sub

    ''' <summary>
    ''' Stops the stream instead of pausing it, and shows PlayButton so playback can be resumed with
    ''' play.
    ''' </summary>
    Private Sub PauseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        PlayButton.Show()
        Player.Ctlcontrols.stop()

    End Sub

    Private Sub PlayButton_Click(sender As Object, e As EventArgs) Handles PlayButton.Click
        ' Hides PlayButton again, matching the layout that Sta sets when a station starts.
        PlayButton.Hide()
        Player.Ctlcontrols.play()
    End Sub

    Private Sub MuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MuteButton.Click
        ' MuteButton sits over UnMute. Hiding it shows UnMute, and showing it again covers UnMute.
        Player.settings.mute = True
        MuteButton.Hide()

    End Sub

    Private Sub UnMute_Click(sender As Object, e As EventArgs) Handles UnMute.Click
        Player.settings.mute = False
        MuteButton.Show()
    End Sub

    ''' <summary>
    ''' Each category button calls ButV first to reset all eight buttons to "off", then sets its own
    ''' "on" image for the current theme, then shows its panel with PanelV. The other category
    ''' handlers below follow the same steps, with the themes checked in a different order.
    ''' </summary>
    Private Sub NewsButton_Click(sender As Object, e As EventArgs) Handles NewsButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            NewsButton.Image = My.Resources.anim_ENHMERWSH_ON
        Else

            If My.Settings.Theme = "Ice" Then
                NewsButton.Image = My.Resources.ice_ENHMERWSH_ON
            Else
                If My.Settings.Theme = "Dali" Then
                    NewsButton.Image = My.Resources.dali_ENHMERWSH_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        NewsButton.Image = My.Resources.nature_ENHMERWSH_ON
                    Else
                        If My.Settings.Theme = "Uefa" Then
                            NewsButton.Image = My.Resources.uefa_ENHMERWSH_ON
                        Else
                            If My.Settings.Theme = "Dota" Then
                                NewsButton.Image = My.Resources.dota_ENHMERWSH_ON
                            Else
                                NewsButton.Image = My.Resources.ENHMERWSH_ON1
                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(Newspanel)
    End Sub
    ''' <summary>
    ''' Closing the window only hides it to the tray, unless Windows is shutting down. Cancelling
    ''' the close keeps playback and the news timer running.
    ''' </summary>
    Private Sub BelvaNoMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Letting a shutdown close proceed normally keeps the form from blocking Windows from
        ' ending the session.
        If e.CloseReason = CloseReason.WindowsShutDown Then Return
        e.Cancel = True
        Me.Hide()
        BelvaNoNotify.ShowBalloonTip(500, "BelvaNo: Εδώ είμαι!", "Για να ανοίξεις ξανά το belvano κάνε κλικ στο πορτοκαλί εικονίδιο! Για να κλείσεις το BelvaNo πάτα δεξί κλικ πάνω στο εικονίδιο και επίλεξε ΄Έξοδος΄", ToolTipIcon.Info)
        BelvaNoNotify.Visible = True

    End Sub

    ''' <summary>
    ''' The tray menu's Exit item. The End statement ends the process at once, without going through
    ''' FormClosing, which would otherwise cancel the close.
    ''' </summary>
    Private Sub ΈξοδοςToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΈξοδοςToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' A left click on the tray icon restores and focuses the window. Any other button opens
    ''' ContextMenuStrip1.
    ''' </summary>
    Private Sub BelvaNoNotify_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BelvaNoNotify.MouseClick
        If e.Button = MouseButtons.Left Then
            'LEFT MOUSE BUTTON
            Me.Show()
            Activate()
        Else
            ContextMenuStrip1.Show()
        End If
    End Sub


    Private Sub Facebook_Click(sender As Object, e As EventArgs) Handles Facebook.Click
        Process.Start("https://www.facebook.com/pages/StationPlayer/100000000000000")
    End Sub

    Private Sub RadioLogo_Click(sender As Object, e As EventArgs) Handles RadioLogo.Click
        Process.Start("http://www.stationplayer.example")
    End Sub

    Private Sub MainstreamButton_Click(sender As Object, e As EventArgs) Handles MainstreamButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            MainstreamButton.Image = My.Resources.anim_GREEKHITS_ON
        Else
            If My.Settings.Theme = "Ice" Then
                MainstreamButton.Image = My.Resources.ice_GREEKHITS_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    MainstreamButton.Image = My.Resources.dota_GREEKHITS_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        MainstreamButton.Image = My.Resources.nature_GREEKHITS_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            MainstreamButton.Image = My.Resources.dali_GREEKHITS_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                MainstreamButton.Image = My.Resources.uefa_GREEKHITS_ON
                            Else
                                MainstreamButton.Image = My.Resources.ELLHNIKA_HITS_ON

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(GreekHits)
    End Sub

    Private Sub SportsButton_Click(sender As Object, e As EventArgs) Handles SportsButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            SportsButton.Image = My.Resources.anim_ΑΤΗΛΙΤΙΚΑ_ON
        Else
            If My.Settings.Theme = "Ice" Then
                SportsButton.Image = My.Resources.ice_ATHLITIKA_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    SportsButton.Image = My.Resources.dota_ATHLITIKA_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        SportsButton.Image = My.Resources.nature_ATHLITIKA_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            SportsButton.Image = My.Resources.dali_ATHLITIKA_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                SportsButton.Image = My.Resources.uefa_ATHLITIKA_ON
                            Else
                                SportsButton.Image = My.Resources.ATHLITIKA_ON2

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(SportsPanel)
    End Sub

    Private Sub LaikaButton_Click(sender As Object, e As EventArgs) Handles LaikaButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            LaikaButton.Image = My.Resources.anim_LAIKA_ON
        Else
            If My.Settings.Theme = "Ice" Then
                LaikaButton.Image = My.Resources.ice_LAIKA_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    LaikaButton.Image = My.Resources.dota_LAIKA_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        LaikaButton.Image = My.Resources.nature_LAIKA_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            LaikaButton.Image = My.Resources.dali_LAIKA_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                LaikaButton.Image = My.Resources.uefa_LAIKA_ON
                            Else
                                LaikaButton.Image = My.Resources.LAIKA_ON1

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(LaikaPanel)
    End Sub

    Private Sub DiaforaButton_Click(sender As Object, e As EventArgs) Handles DiaforaButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            DiaforaButton.Image = My.Resources.anim_DIAFORA_ON
        Else
            If My.Settings.Theme = "Ice" Then
                DiaforaButton.Image = My.Resources.ice_DIAFORA_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    DiaforaButton.Image = My.Resources.dota_DIAFORA_ON
                Else
                    If My.Settings.Theme = "Dali" Then
                        DiaforaButton.Image = My.Resources.dali_DIAFORA_ON

                    Else

                        If My.Settings.Theme = "Nature" Then
                            DiaforaButton.Image = My.Resources.nature_DIAFORA_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                DiaforaButton.Image = My.Resources.uefa_DIAFORA_ON
                            Else
                                DiaforaButton.Image = My.Resources.diafora_ON

                            End If

                        End If
                    End If
                End If
            End If
        End If
        PanelV(DiaforaPanel)
    End Sub

    Private Sub RockButton_Click(sender As Object, e As EventArgs) Handles RockButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            RockButton.Image = My.Resources.anim_ROCK_ON
        Else
            If My.Settings.Theme = "Ice" Then
                RockButton.Image = My.Resources.ice_ROCK_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    RockButton.Image = My.Resources.dota_ROCK_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        RockButton.Image = My.Resources.nature_ROCK_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            RockButton.Image = My.Resources.dali_ROCK_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                RockButton.Image = My.Resources.uefa_ROCK_ON
                            Else
                                RockButton.Image = My.Resources.ROCK_ON1

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(RockPanel)
    End Sub

    Private Sub WorldButton_Click(sender As Object, e As EventArgs) Handles WorldButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            WorldButton.Image = My.Resources.anim_HITS_ON
        Else
            If My.Settings.Theme = "Ice" Then
                WorldButton.Image = My.Resources.ice_HITS_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    WorldButton.Image = My.Resources.dota_HITS_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        WorldButton.Image = My.Resources.nature_HITS_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            WorldButton.Image = My.Resources.dali_HITS_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                WorldButton.Image = My.Resources.uefa_HITS_ON
                            Else
                                WorldButton.Image = My.Resources.KSENA_HITS_ON

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(WorldHits)
    End Sub

    Private Sub EntexnoButton_Click(sender As Object, e As EventArgs) Handles EntexnoButton.Click
        ButV()
        If My.Settings.Theme = "Anime" Then
            EntexnoButton.Image = My.Resources.anim_BALLADS_ON
        Else
            If My.Settings.Theme = "Ice" Then
                EntexnoButton.Image = My.Resources.ice_BALLADS_ON
            Else
                If My.Settings.Theme = "Dota" Then
                    EntexnoButton.Image = My.Resources.dota_BALLADS_ON
                Else
                    If My.Settings.Theme = "Nature" Then
                        EntexnoButton.Image = My.Resources.nature_BALLADS_ON
                    Else
                        If My.Settings.Theme = "Dali" Then
                            EntexnoButton.Image = My.Resources.dali_BALLADS_ON
                        Else
                            If My.Settings.Theme = "Uefa" Then
                                EntexnoButton.Image = My.Resources.uefa_BALLADS_ON
                            Else
                                EntexnoButton.Image = My.Resources.BALLADS_ON

                            End If
                        End If
                    End If
                End If
            End If
        End If
        PanelV(BalladsPanel)
    End Sub


    Private Sub BelvaNoLogo_Click(sender As Object, e As EventArgs) Handles BelvaNoLogo.Click
        PanelH(HomeForm)
    End Sub

    ''' <summary>
    ''' Opens the headline link that RSS stored, or the news home page set in Load, in the default
    ''' browser. Only absolute http and https addresses are opened, and anything else, including an
    ''' empty or malformed value, is ignored. Any exception from starting the browser is swallowed.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Try
            Dim target As Uri = Nothing
            If Uri.TryCreate(Convert.ToString(Me.LinkLabel1.Links(0).LinkData), UriKind.Absolute, target) AndAlso
                (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
                Process.Start(target.AbsoluteUri)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each tick starts a full RSS cycle. RSS stops this timer on entry and restarts it on exit, so
    ''' ticks do not stack up.
    ''' </summary>
    Private Sub TimerDude_Tick(sender As Object, e As EventArgs) Handles TimerDude.Tick
        RSS()

    End Sub

    Private Sub AddNewButton_Click(sender As Object, e As EventArgs) Handles AddNewButton.Click
        Label6.Text = "Για να προσθέσετε τον σταθμό σας στην επόμενη έκδοση του BelvaNo στείλτε e-mail στην διεύθυνση sales@contoso.example με θέμα 'BELVANO'"
        PanelV(Copyrights)

    End Sub

    Private Sub CreditsButton_Click(sender As Object, e As EventArgs) Handles CreditsButton.Click
        Label6.Text = "Γραφικά-Σχεδιασμός: Ελένη Παπαδάκη" & vbCrLf & "Προγραμματισμός Εφαρμογής: Νίκος Αλεξίου, Γιώργος Μαρκάκης" & vbCrLf & "Σχεδιασμός Ιστοσελίδας: Contoso Labs"
        PanelV(Copyrights)

    End Sub

    Private Sub CopyrightsButton_Click(sender As Object, e As EventArgs) Handles CopyrightsButton.Click
        Label6.Text = "To BelvaNo είναι μία ΔΩΡΕΑΝ εφαρμογή για το κοινό και σκοπό έχει να προσφέρει ευκολία στον χρήστη του διαδικτυακού ραδιοφώνου." & vbCrLf & "Δεν φέρουμε καμμία ευθύνη για σταθμούς οι οποίοι δεν έχουν εξασφαλίσει την νόμιμη άδεια της ΑΕΠΙ." & vbCrLf & "Τα πνευματικά δικαιώματα της εφαρμογής ανήκουν στην Contoso Labs (http://www.contoso.example)"
        PanelV(Copyrights)

    End Sub

    ''' <summary>
    ''' Sets the player volume straight from the trackbar and resizes the volume bar with the same
    ''' 222 px scale as Load. It shows MuteButton but does not change Player.settings.mute.
    ''' </summary>
    Private Sub VolumeTrack_Scroll(sender As Object, e As EventArgs) Handles VolumeTrack.Scroll
        If MuteButton.Visible = False Then
            MuteButton.Show()
        End If
        Player.settings.volume = VolumeTrack.Value
        VolumeFull.Size = New Size((Player.settings.volume * 222 / 100), 13)

    End Sub

    ''' <summary>
    ''' While VolumeUp is held, each tick raises the volume by 1 until it reaches 100 and keeps the
    ''' bar and trackbar in step. Example: from 98, two ticks reach 100 and later ticks do nothing.
    ''' </summary>
    Private Sub VolUpTimer_Tick(sender As Object, e As EventArgs) Handles VolUpTimer.Tick
        If Player.settings.volume < 100 Then
            Player.settings.volume = Player.settings.volume + 1
            VolumeFull.Size = New Size((Player.settings.volume * 222 / 100), 13)
            VolumeTrack.Value = Player.settings.volume
        End If
    End Sub

    ''' <summary>
    ''' Pressing VolumeUp starts repeating increments. Releasing it stops them in VolumeUp_MouseUp.
    ''' </summary>
    Private Sub VolumeUp_MouseDown(sender As Object, e As MouseEventArgs) Handles VolumeUp.MouseDown
        VolUpTimer.Start()
    End Sub

    Private Sub VolumeUp_MouseUp(sender As Object, e As MouseEventArgs) Handles VolumeUp.MouseUp
        VolUpTimer.Stop()
    End Sub

    Private Sub VolumeDown_MouseDown(sender As Object, e As MouseEventArgs) Handles VolumeDown.MouseDown
        VolDownTimer.Start()
    End Sub

    ''' <summary>
    ''' This handler is wired to both buttons' MouseUp, so releasing VolumeUp also stops
    ''' VolDownTimer. Both timers end up stopped either way.
    ''' </summary>
    Private Sub VolumeDown_MouseUp(sender As Object, e As MouseEventArgs) Handles VolumeDown.MouseUp, VolumeUp.MouseUp
        VolDownTimer.Stop()
    End Sub

    ''' <summary>
    ''' The mirror of VolUpTimer_Tick: the volume drops by 1 per tick and stops at 0.
    ''' </summary>
    Private Sub VolDownTimer_Tick(sender As Object, e As EventArgs) Handles VolDownTimer.Tick
        If Player.settings.volume > 0 Then
            Player.settings.volume = Player.settings.volume - 1
            VolumeFull.Size = New Size((Player.settings.volume * 222 / 100), 13)
            VolumeTrack.Value = Player.settings.volume
        End If
    End Sub

    Private Sub CopyrightsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyrightsToolStripMenuItem.Click
        Label6.Text = "To BelvaNo είναι μία ΔΩΡΕΑΝ εφαρμογή για το κοινό και σκοπό έχει να προσφέρει ευκολία στον χρήστη του διαδικτυακού ραδιοφώνου." & vbCrLf & "Δεν φέρουμε καμμία ευθύνη για τους σταθμούς που δεν έχουν την νόμιμη άδεια της ΑΕΠΙ"
        PanelV(Copyrights)
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Tray menu credits. Its text lists fewer programmers than CreditsButton_Click.
    ''' </summary>
    Private Sub CreditsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreditsToolStripMenuItem.Click
        Label6.Text = "Γραφικά-Σχεδιασμός: Ελένη Παπαδάκη" & vbCrLf & "Προγραμματισμός Εφαρμογής: Νίκος Αλεξίου" & vbCrLf & "Σχεδιασμός Ιστοσελίδας: Contoso Labs"
        PanelV(Copyrights)
        Me.Activate()

    End Sub

    Private Sub ΠροσθήκηΝέουΣταθμούToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΠροσθήκηΝέουΣταθμούToolStripMenuItem.Click
        Label6.Text = "Για να προσθέσετε τον σταθμό σας στην επόμενη έκδοση του BelvaNo στείλτε e-mail στην διεύθυνση sales@contoso.example με θέμα 'BELVANO'"
        PanelV(Copyrights)
        Me.Show()
        Me.Activate()

    End Sub

    ''' <summary>
    ''' The tray category items show the matching panel and bring the window back. They do not
    ''' update button images, so the previously lit category button stays lit.
    ''' </summary>
    Private Sub ΕνημέρωσηToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΕνημέρωσηToolStripMenuItem.Click
        PanelV(Newspanel)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub ΑθλητικάToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΑθλητικάToolStripMenuItem.Click
        PanelV(SportsPanel)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub ΛαϊκάToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΛαϊκάToolStripMenuItem.Click
        PanelV(LaikaPanel)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub RockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RockToolStripMenuItem.Click
        PanelV(RockPanel)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub ΔιάφοραToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΔιάφοραToolStripMenuItem.Click
        PanelV(DiaforaPanel)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub ΞέναHitsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΞέναHitsToolStripMenuItem.Click
        PanelV(WorldHits)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub ΕλληνικάHitsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ΕλληνικάHitsToolStripMenuItem.Click
        PanelV(GreekHits)
        Me.Show()
        Me.Activate()

    End Sub

    Private Sub BalladsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BalladsToolStripMenuItem.Click

        PanelV(BalladsPanel)
        Me.Show()
        Me.Activate()

    End Sub

    ''' <summary>
    ''' Toggles mute from the tray and keeps MuteButton in step: visible when sound is on, hidden
    ''' when muted.
    ''' </summary>
    Private Sub MuteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MuteToolStripMenuItem.Click

        If Player.settings.mute = True Then
            Player.settings.mute = False
            MuteButton.Show()
        Else
            Player.settings.mute = True
            MuteButton.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The picture boxes on the settings panel each apply one theme, and the theme is saved at
    ''' once.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Anime()
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Dark()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Ice()
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Dota()
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        uefa()
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        nature()
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        dali()
    End Sub

    ''' <summary>
    ''' Shows the settings panel with the theme pickers.
    ''' </summary>
    Private Sub SettingsButton_Click(sender As Object, e As EventArgs) Handles SettingsButton.Click

        PanelV(Settingspanel)
    End Sub

    ''' <summary>
    ''' Opens a new, non-modal testform each time, so repeated clicks open several windows.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim x As New testform
        x.Show()
    End Sub
End Class
