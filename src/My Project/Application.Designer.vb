Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The main window is FeedReader's default instance, the one that the other forms reach.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RssRefresherGarvilio.My.MyProject.Forms.FeedReader
        End Sub
    End Class
End Namespace
