Imports System.IO

' The news ticker and its link, the sports window and the connection check.
<Collection("BelvaNo")>
Public Class WebTests
    Inherits WindowTest

    <Fact>
    Public Sub TheTickerShowsEachHeadlineForFiveSecondsWithItsLink()
        Dim feed As String = Path.Combine(Machine.Data, "www.news.example", "feed")
        ' The clock starts before the window opens, so recorded times count from startup: the
        ' first headline must come 7.5 to 10 seconds in.
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim form As BelvaNoMain = Machine.Open()
        Dim shown As New List(Of String)
        Dim depths As New List(Of Integer)
        AddHandler form.LinkLabel1.TextChanged,
            Sub()
                shown.Add(clock.ElapsedMilliseconds & " " & form.LinkLabel1.Text & " " & CStr(form.LinkLabel1.Links(0).LinkData))
                ' The frame count at each change is compared at the end.
                depths.Add(New StackTrace().FrameCount)
                ' After the third headline the feed goes away, so later requests for it get 404;
                ' Finally restores it for the other tests.
                If shown.Count = 3 Then File.Move(feed, feed & ".gone")
            End Sub
        Try
            Assert.True(Machine.PumpUntil(Function() shown.Count >= 3, 40000))
        Finally
            File.Move(feed & ".gone", feed)
        End Try
        ' Split with a count of 2 separates the time from the text and link, which may hold
        ' spaces.
        Dim first As String() = shown(0).Split({" "c}, 2)
        Dim second As String() = shown(1).Split({" "c}, 2)
        Assert.InRange(CInt(first(0)), 7500, 10000)
        ' Five seconds per headline, within -100 to +1000 milliseconds.
        Assert.InRange(CInt(second(0)) - CInt(first(0)), 4900, 6000)
        Assert.StartsWith("Πρώτη είδηση της ημέρας ", first(1))
        Assert.Equal("Δεύτερη είδηση της ημέρας http://www.news.example/1", second(1))
        ' The link is read after the third change, not at the second one.
        Assert.Equal("http://www.news.example/2", form.LinkLabel1.Links(0).LinkData)
        ' The next pass starts again from the first headline, on the stack of the first pass.
        Assert.StartsWith("Πρώτη είδηση της ημέρας ", shown(2).Split({" "c}, 2)(1))
        Assert.Equal(depths(0), depths(2))
    End Sub

    <Fact>
    Public Sub AFeedWithNoHeadlineLeavesTheWindowAnsweringAndTheTickerWaiting()
        Dim feed As String = Path.Combine(Machine.Data, "www.news.example", "feed")
        Dim original As String = File.ReadAllText(feed)
        ' The feed is cut just before its first item and closed again, leaving a well-formed
        ' channel with no headlines.
        File.WriteAllText(feed, original.Substring(0, original.IndexOf("<item>")) & "</channel></rss>")
        Try
            Dim form As BelvaNoMain = Machine.Open()
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Machine.Pump(9000)
            ' Pumping returns within a second of the 9 s asked, so each DoEvents came back
            ' promptly and the window kept answering.
            Assert.InRange(clock.ElapsedMilliseconds, 9000, 10000)
            Assert.True(form.TimerDude.Enabled)
        Finally
            File.WriteAllText(feed, original)
        End Try
    End Sub

    <Fact>
    Public Sub AClickOnTheHeadlineOpensOnlyWebLinks()
        Dim form As BelvaNoMain = Machine.Open()
        ' With a file address put in the link, clicking it must hand nothing to the browser, so
        ' Browsed waits its two seconds and returns an empty string.
        form.LinkLabel1.Links(0).LinkData = "file:///etc/hosts"
        Machine.Raise(form.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0)))
        Assert.Equal("", Machine.Browsed())
        form.LinkLabel1.Links(0).LinkData = "http://www.news.example/1"
        Machine.Raise(form.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0)))
        Assert.Equal("http://www.news.example/1", Machine.Browsed())
    End Sub

    <Fact>
    Public Sub Button1OpensTheSportsWindowWithTheFeed()
        Dim form As BelvaNoMain = Machine.Open()
        form.Button1.PerformClick()
        ' Single also checks that exactly one sports window is open.
        Dim sports As testform = Application.OpenForms.OfType(Of testform)().Single()
        ' Line ends are made LF before comparing with the served file.
        Assert.Equal(File.ReadAllText(Path.Combine(Machine.Data, "www.sportsfeed.example", "desktop", "sports.txt")), sports.TextBox1.Text.Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub TheConnectionCheckAnswersWhetherTheSiteAnswers()
        Assert.True(BelvaNoMain.CheckForInternetConnection())
        Machine.Offline()
        ' Offline points the proxy at a closed port; CloseAll, run from Dispose, brings the
        ' working proxy back.
        Assert.False(BelvaNoMain.CheckForInternetConnection())
    End Sub
End Class
