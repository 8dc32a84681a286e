''' <summary>
''' The rules and branches that the jobs rest on.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub Start_UnreadableListFile_LeavesTheDefaultFeedOnly()
        ' The forms are reset by hand, not through StartWith, so that the list file path can point
        ' into a missing folder.
        Forms.FeedReader = Nothing
        Forms.FeedList = Nothing
        Dim main = Forms.FeedReader
        main.FeedFile = IO.Path.Combine(IO.Path.GetTempPath(), "no-such-dir", "FeedList.xml")
        main.Show()
        Assert.Equal({main.Fname}, Forms.FeedList.ListBoxFeeds.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub Download_NothingSelected_LoadsTheDefaultFeed()
        Dim main = StartWith("http://a.example/rss")
        ' With no feed selected, Start is expected to load Fname, which here points at the local
        ' feed.
        main.Fname = FeedPath
        Click(main.BtnStart1)
        Assert.Contains("1 : Local test scores", main.txtRss.Text)
    End Sub

    <Fact>
    Public Sub FindinArray_MatchesNumbersGivenWithSpacesOnly()
        Dim main As New FeedReader
        ' Splitting "4, 5" gives " 5" with a leading space, and it still matches 5.
        Assert.True(main.FindinArray(5, Split("4, 5", ",")))
        Assert.False(main.FindinArray(6, Split("4, 5", ",")))
        ' An empty array gives False.
        Assert.False(main.FindinArray(1, New String() {}))
    End Sub

    <Fact>
    Public Sub Breakstring_ShortNote_IsReturnedAsTyped()
        Dim log As New Log
        Assert.Equal("short note", log.breakstring("short note", log.Width))
    End Sub

    <Fact>
    Public Sub GradientButton_PaintsFromStartColorToEndColor()
        Dim button As New GradientFilledButton With {.Size = New Size(100, 30), .StartColor = Color.Blue, .EndColor = Color.Red}
        Using picture As New Bitmap(100, 30)
            button.DrawToBitmap(picture, New Rectangle(0, 0, 100, 30))
            ' The left edge comes out close to StartColor (blue) and the right edge close to
            ' EndColor (red).
            Assert.True(picture.GetPixel(1, 1).B > 200 And picture.GetPixel(1, 1).R < 50)
            Assert.True(picture.GetPixel(98, 1).R > 200 And picture.GetPixel(98, 1).B < 50)
        End Using
        Using picture As New Bitmap(10, 100), g As Graphics = Graphics.FromImage(picture)
            GradientFill.Fill(g, New Rectangle(0, 0, 10, 100), Color.Blue, Color.Red, GradientFill.FillDirection.TopToBottom)
            ' TopToBottom puts the start colour at the top and the end colour at the bottom.
            Assert.True(picture.GetPixel(5, 1).B > 200 And picture.GetPixel(5, 98).R > 200)
        End Using
    End Sub
End Class
