Imports Art = BelvaNo.My.Resources.Resources
Imports Settings = BelvaNo.My.MySettings

' Categories, themes, info panels, home, tray, moving the window and its links.
<Collection("BelvaNo")>
Public Class WindowTests
    Inherits WindowTest

    Private ReadOnly form As BelvaNoMain = Machine.Open()
    ''' <summary>
    ''' Every panel is moved rather than hidden: the one in view sits at Shown, and every other sits
    ''' at Parked.
    ''' </summary>
    Private ReadOnly Shown As New Point(11, 118)
    Private ReadOnly Parked As New Point(816, 12)

    Private Function Panels() As Control()
        ' Same order as the buttons and tray items in the first test, with the home panel last so
        ' that it, too, must be parked.
        Return {form.Newspanel, form.SportsPanel, form.LaikaPanel, form.RockPanel, form.WorldHits, form.GreekHits, form.BalladsPanel, form.DiaforaPanel, form.HomeForm}
    End Function

    Private Sub AssertShown(panel As Control)
        Assert.Equal(Shown, panel.Location)
        Assert.All(Panels().Where(Function(other) other IsNot panel), Sub(other) Assert.Equal(Parked, other.Location))
    End Sub

    <Fact>
    Public Sub EachCategoryButtonAndTrayItemShowsItsPanel()
        Dim buttons As PictureBox() = {form.NewsButton, form.SportsButton, form.LaikaButton, form.RockButton, form.WorldButton, form.MainstreamButton, form.EntexnoButton, form.DiaforaButton}
        Dim lit As Bitmap() = {Art.ENHMERWSH_ON1, Art.ATHLITIKA_ON2, Art.LAIKA_ON1, Art.ROCK_ON1, Art.KSENA_HITS_ON, Art.ELLHNIKA_HITS_ON, Art.BALLADS_ON, Art.diafora_ON}
        Dim items As ToolStripMenuItem() = {form.ΕνημέρωσηToolStripMenuItem, form.ΑθλητικάToolStripMenuItem, form.ΛαϊκάToolStripMenuItem, form.RockToolStripMenuItem, form.ΞέναHitsToolStripMenuItem, form.ΕλληνικάHitsToolStripMenuItem, form.BalladsToolStripMenuItem, form.ΔιάφοραToolStripMenuItem}
        For index As Integer = 0 To buttons.Length - 1
            ' Back to home first, so a panel still shown from the step before cannot pass the
            ' check.
            Machine.Click(form.BelvaNoLogo)
            Machine.Click(buttons(index))
            AssertShown(Panels()(index))
            Assert.Same(lit(index), buttons(index).Image)
            Machine.Click(form.BelvaNoLogo)
            items(index).PerformClick()
            AssertShown(Panels()(index))
        Next
        ' PictureBox5 is the Ice theme, after which a category button shows the ice picture: lit
        ' for the chosen one, off for the others.
        Machine.Click(form.PictureBox5)
        Machine.Click(form.LaikaButton)
        Assert.Same(Art.ice_LAIKA_ON, form.LaikaButton.Image)
        Assert.Same(Art.ice_ENHMERWSH_OFF, form.NewsButton.Image)
    End Sub

    <Fact>
    Public Sub EachThemePictureAppliesItsThemeAndTheNextStartKeepsIt()
        Machine.Click(form.SettingsButton)
        Assert.Equal(Shown, form.Settingspanel.Location)
        Dim themes = {
            New With {.Picture = form.PictureBox3, .Name = "Anime", .Background = Art.anim_backround, .Track = Color.FromArgb(15, 20, 31)},
            New With {.Picture = form.PictureBox5, .Name = "Ice", .Background = Art.ice_backround, .Track = Color.FromArgb(147, 211, 230)},
            New With {.Picture = form.PictureBox6, .Name = "Dota", .Background = Art.dota_background1, .Track = Color.FromArgb(41, 16, 9)},
            New With {.Picture = form.PictureBox7, .Name = "Uefa", .Background = Art.uefa_background, .Track = Color.FromArgb(11, 23, 23)},
            New With {.Picture = form.PictureBox8, .Name = "Nature", .Background = Art.nature_background, .Track = Color.FromArgb(32, 54, 14)},
            New With {.Picture = form.PictureBox9, .Name = "Dali", .Background = Art.dali_background, .Track = Color.FromArgb(210, 201, 146)},
            New With {.Picture = form.PictureBox4, .Name = "Dark", .Background = Art.dark_background, .Track = Color.FromArgb(0, 0, 0)}}
        For Each theme In themes
            Machine.Click(theme.Picture)
            Assert.Equal(theme.Name & " Edition", form.Label5.Text)
            Assert.Same(theme.Background, form.BackgroundImage)
            Assert.Equal(theme.Track.ToArgb(), form.VolumeTrack.BackColor.ToArgb())
            ' Reload before reading the theme, so the test sees what was saved, not only what is
            ' in memory.
            Settings.Default.Reload()
            Assert.Equal(theme.Name, Settings.Default.Theme)
        Next
        ' Reopen reloads without reset, so the next window starts in the last theme chosen, Dali
        ' here.
        Machine.Click(form.PictureBox9)
        Assert.Equal("Dali Edition", Machine.Reopen().Label5.Text)
    End Sub

    <Fact>
    Public Sub AnUnknownOrEmptyThemeStartsDark()
        For Each saved As String In {"Pink", ""}
            Settings.Default.Theme = saved
            ' Saved to disk, since Reopen reloads the settings before the window is made.
            Settings.Default.Save()
            Dim again As BelvaNoMain = Machine.Reopen()
            Assert.Equal("Dark Edition", again.Label5.Text)
            Assert.Same(Art.dark_background, again.BackgroundImage)
            ' There is no Reload here: this reads the value the starting window left in memory,
            ' which must be Dark.
            Assert.Equal("Dark", Settings.Default.Theme)
        Next
    End Sub

    <Fact>
    Public Sub TheInfoButtonsAndTrayItemsShowTheirText()
        ' Two openers, button then tray item, for each of the three info panels; texts repeats
        ' each expected start once per opener.
        Dim openers As Action() = {
            Sub() Machine.Click(form.AddNewButton), Sub() form.ΠροσθήκηΝέουΣταθμούToolStripMenuItem.PerformClick(),
            Sub() Machine.Click(form.CreditsButton), Sub() form.CreditsToolStripMenuItem.PerformClick(),
            Sub() Machine.Click(form.CopyrightsButton), Sub() form.CopyrightsToolStripMenuItem.PerformClick()}
        Dim texts As String() = {"Για να προσθέσετε τον σταθμό σας", "Για να προσθέσετε τον σταθμό σας", "Γραφικά-Σχεδιασμός", "Γραφικά-Σχεδιασμός", "To BelvaNo είναι μία ΔΩΡΕΑΝ", "To BelvaNo είναι μία ΔΩΡΕΑΝ"}
        For index As Integer = 0 To openers.Length - 1
            Machine.Click(form.BelvaNoLogo)
            ' Cleared first, so the check proves this opener wrote the text rather than the one
            ' before.
            form.Label6.Text = ""
            openers(index)()
            Assert.Equal(Shown, form.Copyrights.Location)
            Assert.StartsWith(texts(index), form.Label6.Text)
        Next
    End Sub

    <Fact>
    Public Sub TheLogoBringsBackTheHomePanel()
        AssertShown(form.HomeForm)
        Machine.Click(form.RockButton)
        Machine.Click(form.BelvaNoLogo)
        AssertShown(form.HomeForm)
    End Sub

    <Fact>
    Public Sub TheWindowHidesInTheTrayAndComesBack()
        Machine.Click(form.Minimize)
        Assert.False(form.Visible)
        Assert.True(form.BelvaNoNotify.Visible)
        ' NotifyIcon is not a Control, but Raise takes any object and finds its protected
        ' OnMouseClick by reflection.
        Machine.Mouse(form.BelvaNoNotify, "OnMouseClick", MouseButtons.Left)
        Assert.True(form.Visible)
        ' Closing hides the window instead of disposing it, leaving the tray icon to bring it
        ' back.
        form.Close()
        Assert.False(form.Visible)
        Assert.False(form.IsDisposed)
        Machine.Mouse(form.BelvaNoNotify, "OnMouseClick", MouseButtons.Right)
        Assert.True(form.ContextMenuStrip1.Visible)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' Runs this test assembly as a program whose Main is ExitHelper's: an exit code of 0,
        ' instead of the 3 that Main returns, means the exit click ended the process.
        Dim info As New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BelvaNo.Tests.exe")) With {.UseShellExecute = False}
        Using helper As Process = Process.Start(info)
            Assert.True(helper.WaitForExit(30000))
            Assert.Equal(0, helper.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub TheWindowFollowsTheLeftMouseButtonOnly()
        form.Location = New Point(100, 100)
        ' Grab at (10, 10) and move to (40, 30): the window moves by (30, 20), from (100, 100) to
        ' (130, 120).
        Machine.Mouse(form, "OnMouseDown", MouseButtons.Left, 10, 10)
        Machine.Mouse(form, "OnMouseMove", MouseButtons.Left, 40, 30)
        Assert.Equal(New Point(130, 120), form.Location)
        Machine.Mouse(form, "OnMouseUp", MouseButtons.Left, 40, 30)
        ' After the release a move does nothing, and a right-button drag from (10, 10) to (90, 90)
        ' must not move the window either.
        Machine.Mouse(form, "OnMouseMove", MouseButtons.None, 90, 90)
        Machine.Mouse(form, "OnMouseDown", MouseButtons.Right, 10, 10)
        Machine.Mouse(form, "OnMouseMove", MouseButtons.Right, 90, 90)
        Assert.Equal(New Point(130, 120), form.Location)
    End Sub

    <Fact>
    Public Sub FacebookAndTheLogoOpenTheirPages()
        ' Each click must hand exactly its own address to the browser, read back through the PATH
        ' scripts.
        Machine.Click(form.Facebook)
        Assert.Equal("https://www.facebook.com/pages/StationPlayer/100000000000000", Machine.Browsed())
        Machine.Click(form.RadioLogo)
        Assert.Equal("http://www.stationplayer.example", Machine.Browsed())
    End Sub
End Class
