Imports System.IO
Imports System.Xml.Linq
Imports Settings = BelvaNo.My.MySettings

' Start, station lists, icon cache, update notice, no connection, last station.
<Collection("BelvaNo")>
Public Class StartTests
    Inherits WindowTest

    ''' <summary>
    ''' Index-aligned with Panels below: the list file named at each index must fill the panel at
    ''' the same index.
    ''' </summary>
    Private Shared ReadOnly Categories As String() = {"enimerosi", "athlitika", "laika", "rock", "ksena", "ellinika", "ballads", "diafora"}

    Private Shared Function Panels(form As BelvaNoMain) As FlowLayoutPanel()
        Return {form.Newspanel, form.SportsPanel, form.LaikaPanel, form.RockPanel, form.WorldHits, form.GreekHits, form.BalladsPanel, form.DiaforaPanel}
    End Function

    <Fact>
    Public Sub StartedAsTheReadmeSaysTheWindowShowsTheVersion()
        ' Runs the built program as its own process under mono and sends its web requests through
        ' the local server by http_proxy, as Machine.Online does inside this process.
        Dim info As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BelvaNo.exe")) With {.UseShellExecute = False}
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & Machine.Server.Port
        Dim windows As String = ""
        Using program As Process = Process.Start(info)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            ' Lists every window of the X display with xwininfo each half second, until a title
            ' with the version appears or 30 seconds pass; the program is then killed either way.
            While Not windows.Contains("version 1.0.0.0") AndAlso clock.ElapsedMilliseconds < 30000
                Threading.Thread.Sleep(500)
                Dim list As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                windows = Process.Start(list).StandardOutput.ReadToEnd()
            End While
            program.Kill()
        End Using
        ' Both titles must appear in the same listing, which quotes each window name.
        Assert.Contains("""BelvaNo - All Radios by Contoso Labs version 1.0.0.0""", windows)
        Assert.Contains("""BelvaNo - Version 1.0.0.0""", windows)
    End Sub

    <Fact>
    Public Sub EachCategoryHoldsItsStationsWithTheirIcons()
        Dim form As BelvaNoMain = Machine.Open()
        For index As Integer = 0 To Categories.Length - 1
            ' Expected stations come from the same list files the server hands out, read from the
            ' copied site folder.
            Dim stations As XElement() = XDocument.Load(Path.Combine(Machine.Site, "xml", Categories(index) & ".xml")).Root.Elements("station").ToArray()
            Dim boxes As BelvaNoPictureBox() = Panels(form)(index).Controls.OfType(Of BelvaNoPictureBox)().ToArray()
            ' Equal counts and the position-wise Zip check that every station becomes one box, in
            ' the order of the file.
            Assert.Equal(stations.Length, boxes.Length)
            For Each pair In stations.Zip(boxes, Function(station, box) New With {station, box})
                Assert.Equal({"id", "name", "url", "photo_url", "website"}.Select(Function(name) pair.station.Element(name).Value),
                             {pair.box.rsid, pair.box.rsname, pair.box.rsurl, pair.box.rsphoto_url, pair.box.rswebsite})
                Assert.NotNull(pair.box.Image)
                ' Each icon is cached under icons/<category>/ by the file name of its photo
                ' address.
                Assert.True(File.Exists(Path.Combine(Machine.Cache, "icons", Categories(index), Path.GetFileName(pair.box.rsphoto_url))))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ACategoryTheServerLacksStaysEmptyAndTheOthersLoad()
        Dim list As String = Path.Combine(Machine.Site, "xml", "laika.xml")
        ' With the file moved away, the server answers 404 for it; Finally puts it back because
        ' every test of the collection shares this folder.
        File.Move(list, list & ".gone")
        Try
            Dim form As BelvaNoMain = Machine.Open()
            Assert.Empty(form.LaikaPanel.Controls)
            Assert.Equal(2, form.RockPanel.Controls.Count)
        Finally
            File.Move(list & ".gone", list)
        End Try
    End Sub

    <Fact>
    Public Sub AStationWithoutADetailIsSkippedAndOneWithBackslashesInItsIconAddressLoads()
        Dim list As String = Path.Combine(Machine.Site, "xml", "rock.xml")
        Dim original As String = File.ReadAllText(list)
        ' Two stations are put ahead of the others: the first has no website element, and the
        ' second has backslashes in its icon path.
        File.WriteAllText(list, original.Replace("<radio_stations>", "<radio_stations>" &
            "<station><id>90</id><name>Χωρίς Σελίδα</name><url>http://stream.stationplayer.example/rock9</url><photo_url>http://www.stationplayer.example/images/rock/1.png</photo_url></station>" &
            "<station><id>91</id><name>Ανάποδη Κάθετος</name><url>http://stream.stationplayer.example/rock10</url><photo_url>http://www.stationplayer.example/images\rock\2.png</photo_url><website>http://www.stationplayer.example/rock/10</website></station>"))
        Try
            Dim form As BelvaNoMain = Machine.Open()
            ' Only the backslash station joins the two rock stations already in the file; the one
            ' without a website is missing.
            Assert.Equal({"Ανάποδη Κάθετος", "Rock 104", "Κιθάρα FM"}, form.RockPanel.Controls.OfType(Of BelvaNoPictureBox)().Select(Function(box) box.rsname))
        Finally
            File.WriteAllText(list, original)
        End Try
    End Sub

    <Fact>
    Public Sub ANewIconChecksumRenewsTheIconCacheAndTheSameKeepsIt()
        ' The first opening fills the icon cache and saves the checksum; a marker file in the
        ' cache then shows whether a later opening empties it.
        Machine.Open().Dispose()
        Dim marker As String = Path.Combine(Machine.Cache, "icons", "marker")
        File.WriteAllText(marker, "")
        ' Same icons give the same checksum, so the cache, marker included, must survive.
        Machine.Reopen().Dispose()
        Assert.True(File.Exists(marker))

        Dim icon As String = Path.Combine(Machine.Site, "images", "rock", "1.png")
        Dim original As Byte() = File.ReadAllBytes(icon)
        Dim before As String = Settings.Default.ImageChecksum
        ' rschecksum.php hashes every file under images, so copying another icon over rock/1.png
        ' changes the checksum.
        File.Copy(Path.Combine(Machine.Site, "images", "laika", "2.png"), icon, True)
        Try
            Machine.Reopen()
            Assert.False(File.Exists(marker))
            Assert.Equal(File.ReadAllBytes(icon), File.ReadAllBytes(Path.Combine(Machine.Cache, "icons", "rock", "1.png")))
            Settings.Default.Reload()
            Assert.NotEqual(before, Settings.Default.ImageChecksum)
            ' WebClient uses WebRequest.DefaultWebProxy, so this reads the checksum from the local
            ' server just as the program did.
            Assert.Equal(New Net.WebClient().DownloadString("http://www.stationplayer.example/images/rschecksum.php"), Settings.Default.ImageChecksum)
        Finally
            File.WriteAllBytes(icon, original)
        End Try
    End Sub

    <Fact>
    Public Sub ANewerVersionOpensTheDownloadDialogBeforeTheMainWindow()
        Dim version As String = Path.Combine(Machine.Site, "current.txt")
        ' current.php serves this file, so the server now reports a version above the running
        ' 1.0.0.0.
        File.WriteAllText(version, "2.0.0.0")
        Dim whileLoading As String = Nothing
        Dim tickerWhileLoading As Boolean
        ' The timer ticks while messages are pumped during Machine.Open; on the first tick that
        ' finds the dialog visible, it stops, records the label and the ticker state, and clicks
        ' the button.
        Dim watch As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler watch.Tick,
            Sub()
                Dim dialog As Download = Application.OpenForms.OfType(Of Download)().FirstOrDefault()
                If dialog IsNot Nothing AndAlso dialog.Visible Then
                    watch.Stop()
                    whileLoading = dialog.Label1.Text
                    ' Reopen adds the new window to Opened before showing it, so Last is the
                    ' window being opened.
                    tickerWhileLoading = CType(Machine.Opened.Last(), BelvaNoMain).TimerDude.Enabled
                    dialog.Button1.PerformClick()
                End If
            End Sub
        Try
            Dim form As BelvaNoMain = Machine.Open()
            Assert.Equal("Υπάρχει διαθέσιμη νέα έκδοση του BelvaNo.", whileLoading)
            Assert.False(tickerWhileLoading)
            ' Download's button handed the site address to the browser, and the PATH script named
            ' after that address wrote it down.
            Assert.Equal("http://www.stationplayer.example", Machine.Browsed())
            Assert.False(Application.OpenForms.OfType(Of Download)().Any(Function(dialog) dialog.Visible))
            Assert.EndsWith("version 1.0.0.0", form.Text)
        Finally
            watch.Dispose()
            ' This restores the version the other tests expect.
            File.WriteAllText(version, "1.0.0.0")
        End Try
    End Sub

    <Fact>
    Public Sub WithNoConnectionTwoMessagesShowAndTheWindowOpensEmpty()
        Machine.Offline()
        ' Started before Open, since the message boxes come up while the window is opening; each
        ' box is closed with OK and its text kept.
        Dim said As List(Of String) = Machine.AnswerMessages()
        Dim form As BelvaNoMain = Machine.Open()
        Assert.Equal(2, said.Count)
        ' The first message starts with the type name of the failed web request's exception.
        Assert.StartsWith("System.Net.WebException", said(0))
        Assert.Equal("Δεν υπάρχει σύνδεση στο διαδίκτυο", said(1))
        Assert.All(Panels(form), Sub(panel) Assert.Empty(panel.Controls))
        Assert.EndsWith("version 1.0.0.0", form.Text)
    End Sub

    <Fact>
    Public Sub TheLastStationPlaysAgainAtStartAndNoneWhenThereIsNone()
        Dim form As BelvaNoMain = Machine.Open()
        ' Settings were reset, so no station is set at start and the player's URL stays Nothing.
        Assert.Null(form.Player.URL)
        Dim station As BelvaNoPictureBox = form.RockPanel.Controls.OfType(Of BelvaNoPictureBox)().Last()
        Machine.Click(station)
        ' Reopen reloads the saved settings without resetting them, so the clicked station is what
        ' the new window finds.
        form.Dispose()
        Dim again As BelvaNoMain = Machine.Reopen()
        Assert.Equal(station.rsurl, again.Player.URL)
        Assert.StartsWith("Ακούτε τώρα: " & station.rsname, again.Listen.Text)
    End Sub
End Class
