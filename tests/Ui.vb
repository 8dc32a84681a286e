Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's forms as the program joins them (My.Forms) and acts on them as a user.
''' </summary>
Module Ui
    Public ReadOnly FeedPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "feed.xml")

    Public ReadOnly Property Forms As Global.RssRefresherGarvilio.My.MyProject.MyForms
        Get
            Return Global.RssRefresherGarvilio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Fresh forms and a list file holding the given feeds; the main window shown, so loaded.
    ''' </summary>
    Function StartWith(ByVal ParamArray feeds As String()) As FeedReader
        Forms.FeedReader = Nothing
        Forms.FeedList = Nothing
        Forms.frmSelectedItems = Nothing
        Forms.Log = Nothing
        Dim listFile As String = IO.Path.GetTempFileName()
        Dim xml As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<FeedList>"
        For Each feed In feeds
            xml &= "<Feed>" & feed & "</Feed>"
        Next
        IO.File.WriteAllText(listFile, xml & "</FeedList>")
        Dim main As FeedReader = Forms.FeedReader
        main.FeedFile = listFile
        main.Show()
        Return main
    End Function

    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
