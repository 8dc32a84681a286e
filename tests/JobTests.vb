' Each test drives the program's real forms through the shared My.Forms instances, using the Ui
' helpers. StartWith resets the forms and writes a temporary list file, Click raises a control's
' protected OnClick, and Pump runs the message loop so timers can fire. The tests then check what
' a user would see, along with the saved list file and the timer state. Because they share the
' default form instances, they depend on Ui disabling parallel test runs.
Imports System.Reflection

''' <summary>
''' One test a job of the program, through the real forms.
''' </summary>
Public Class JobTests
    <Fact>
    Public Sub Start_OpensFeedReaderWithTheSavedFeeds()
        Dim main = StartWith("http://a.example/rss", "http://b.example/rss")
        Dim app As New Global.RssRefresherGarvilio.My.MyApplication
        ' OnCreateMainForm and MainForm are not public, so reflection is used to reach them; the
        ' check is that startup picks the default FeedReader instance.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.Same(Forms.FeedReader, app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
        Assert.Equal({"http://a.example/rss", "http://b.example/rss"}, Forms.FeedList.ListBoxFeeds.Items.Cast(Of String)())
        Assert.StartsWith("Choose a feed", main.txtRss.Text)
    End Sub

    <Fact>
    Public Sub Download_NumbersTheSelectedFeedAndStopStops()
        Dim main = StartWith("http://a.example/rss", FeedPath)
        Forms.FeedList.ListBoxFeeds.SelectedIndex = 1
        Click(main.BtnStart1)
        ' Empty lines are removed first so that l(0) exists; the filter then keeps only lines
        ' starting with 1, 4 or 7, which are the numbered items expected from feed.xml.
        Assert.Equal({"1 : Local test scores", "4 : North 212/4 v South", "7 : Bay 301/7 v Cape"},
                     main.txtRss.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) "147".Contains(l(0))))
        Assert.Equal("Stop", main.BtnStart1.Text)
        Assert.True(main.BalanceTimer.Enabled)
        Click(main.BtnStart1)
        Assert.Equal("Start", main.BtnStart1.Text)
        Assert.False(main.BalanceTimer.Enabled)
    End Sub

    <Fact>
    Public Sub Refresh_CountsDownAndReloadsAtZero()
        ' A temporary copy lets the test rewrite the feed without touching the shared feed.xml.
        Dim feed As String = IO.Path.GetTempFileName()
        IO.File.Copy(FeedPath, feed, True)
        Dim main = StartWith(feed)
        Forms.FeedList.ListBoxFeeds.SelectedIndex = 0
        main.RefreshTime.Value = 2
        Click(main.BtnStart1)
        Assert.Equal("2", main.BalanceSecs.Text)
        ' The score changes in the file before the two-second countdown ends, so the reload can be
        ' seen in the text.
        IO.File.WriteAllText(feed, IO.File.ReadAllText(feed).Replace("Bay 301/7", "Bay 305/8"))
        ' After about 1.5 s the count has gone from 2 to 1 and nothing has been reloaded yet.
        Pump(1500)
        Assert.Equal("1", main.BalanceSecs.Text)
        Assert.DoesNotContain("Bay 305/8", main.txtRss.Text)
        ' By about 2.5 s the count has passed zero, so the feed is reloaded and the count starts
        ' again at 2.
        Pump(1000)
        Assert.Contains("7 : Bay 305/8 v Cape", main.txtRss.Text)
        Assert.Equal("2", main.BalanceSecs.Text)
        ' OnGotFocus is protected, so it is raised by reflection; the label is expected to show
        ' "Sec" until the next tick.
        GetType(Control).GetMethod("OnGotFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.RefreshTime, {EventArgs.Empty})
        Assert.Equal("Sec", main.BalanceSecs.Text)
        Pump(1000)
        Assert.Equal("1", main.BalanceSecs.Text)
        ' A second click stops the refresh, as the download test shows, so its timer does not keep
        ' ticking into later tests.
        Click(main.BtnStart1)
    End Sub

    <Fact>
    Public Sub Notification_ShowsJustTheSavedItemsAndNoneWhenEmptied()
        Dim main = StartWith(FeedPath)
        Forms.FeedList.ListBoxFeeds.SelectedIndex = 0
        Dim notify = Forms.frmSelectedItems
        notify.Show()
        notify.textSelectedItems.Text = "4,5"
        notify.NotifySeconds.Value = 3
        ' Items 4 and 5 are saved with a 3-second duration; only those two items should appear in
        ' the bubble.
        Click(notify.BtnSave)
        Click(main.BtnStart1)
        Assert.True(main.Notification1.Visible)
        Assert.Equal(3, main.Notification1.InitialDuration)
        Assert.Equal({"4 : North 212/4 v South", "5 : East 98 all out v West"}, main.Notification1.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
        Click(main.BtnStart1)
        ' Saving an empty list should mean that the next Start shows no notification at all.
        notify.textSelectedItems.Text = ""
        Click(notify.BtnSave)
        notify.mnuReturn.PerformClick()
        Assert.False(notify.Visible)
        Click(main.BtnStart1)
        Assert.False(main.Notification1.Visible)
    End Sub

    <Fact>
    Public Sub Feeds_AddSelectAndDeleteKeepListAndFileInStep()
        Dim main = StartWith("http://a.example/rss")
        Dim feeds = Forms.FeedList
        feeds.Show()
        feeds.txtFeed.Text = "http://b.example/rss"
        Click(feeds.BtnAdd)
        Assert.Equal({"http://a.example/rss", "http://b.example/rss"}, feeds.ListBoxFeeds.Items.Cast(Of String)())
        Assert.Contains("<Feed>http://b.example/rss</Feed>", IO.File.ReadAllText(main.FeedFile))
        feeds.ListBoxFeeds.SelectedIndex = 1
        Assert.Equal("http://b.example/rss", feeds.txtFeed.Text)
        Click(feeds.BtnDelete)
        Assert.Equal({"http://a.example/rss"}, feeds.ListBoxFeeds.Items.Cast(Of String)())
        Dim saved As String = IO.File.ReadAllText(main.FeedFile)
        Assert.DoesNotContain("http://b.example/rss", saved)
        Assert.Contains("<Feed>http://a.example/rss</Feed>", saved)
        ' Exactly one Feed element must remain, so the delete rewrites the file rather than
        ' leaving stale entries.
        Assert.Single(Text.RegularExpressions.Regex.Matches(saved, "<Feed>"))
        feeds.mnuClose.PerformClick()
        Assert.False(feeds.Visible)

        ' First run: neither the list file nor its folder exists yet.
        Forms.FeedReader = Nothing
        Forms.FeedList = Nothing
        main = Forms.FeedReader
        ' A random folder name guarantees that the folder does not exist yet.
        main.FeedFile = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "FeedList.xml")
        main.Show()
        feeds = Forms.FeedList
        feeds.Show()
        feeds.txtFeed.Text = "http://b.example/rss"
        Click(feeds.BtnAdd)
        Dim doc As New Xml.XmlDocument
        doc.Load(main.FeedFile)
        ' The new file is expected to hold the default feed Fname first, then the added feed.
        Assert.Equal({main.Fname, "http://b.example/rss"}, doc.DocumentElement.ChildNodes.Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText))
    End Sub

    <Fact>
    Public Sub Help_ShowsTheHelpTextAndCloseReturns()
        Dim help = Forms.Help
        help.Show()
        Assert.Contains("Start", help.Label3.Text)
        help.mnuClose.PerformClick()
        Assert.False(help.Visible)
    End Sub

    <Fact>
    Public Sub Log_SendAddsEachNoteWholeUnderThePreviousOne()
        Dim main = StartWith()
        main.mnuLog.PerformClick()
        Dim log = Forms.Log
        Assert.True(log.Visible)
        ' The note is long enough that breakstring must split it into more than two lines.
        Dim note As String = "The first log note is long enough to need more than one line of the panel width, and the tail may vanish at the end"
        log.txtLog.Text = note
        Click(log.GradientFilledButtonSend)
        log.txtLog.Text = "short note"
        Click(log.GradientFilledButtonSend)
        Dim entries = log.PanelLogs.Controls.OfType(Of LogTxt)().ToArray()
        Dim lines As String() = Split(entries(0).LogDetail, vbCrLf)
        Assert.True(lines.Length > 2)
        ' Joining the lines gives back the note unchanged, so breaking only adds line breaks and
        ' drops no characters.
        Assert.Equal(note, String.Concat(lines))
        Assert.True(entries(0).Height >= lines.Length * entries(0).Font.Height)
        Assert.Equal("short note", entries(1).LogDetail)
        ' Each entry is placed one pixel below the bottom of the previous one.
        Assert.Equal(entries(0).Bottom + 1, entries(1).Top)
        Using picture As New Bitmap(10, 10), g As Graphics = Graphics.FromImage(picture)
            ' The background paint is run on a bitmap's Graphics; the test passes as long as it
            ' does not throw.
            GetType(Control).GetMethod("OnPaintBackground", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(log, {New PaintEventArgs(g, New Rectangle(0, 0, 10, 10))})
            g.FillRectangle(Brushes.Red, 0, 0, 1, 1)
        End Using
    End Sub

    <Fact>
    Public Sub Close_EndsTheMainWindow()
        Dim main = StartWith()
        ' MenuClose is expected to close the window, which disposes the form.
        main.MenuClose.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
