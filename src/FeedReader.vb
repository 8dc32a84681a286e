' Reads an RSS feed chosen from a list and shows its entries, re-reading the feed on a countdown
' and optionally showing some of the entries in a notification. On load, fillFeedList fills the
' FeedList form's list box from an XML file, or falls back to the built-in address. Start calls
' ReadRss once, then BalanceTimer counts the BalanceSecs label down from RefreshTime and calls
' ReadRss again at zero. ReadRss numbers the entries and shows all of them. Entries whose numbers
' appear in SelectedItems, which is set from frmSelectedItems, go into the notification.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Drawing.Drawing2D
Imports System.Media

Public Class FeedReader
    ''' <summary>
    ''' Feed address used when the feed list file cannot be loaded or when no feed is selected.
    ''' </summary>
    Public Fname As String = "http://static.espncricinfo.com/rss/livescores.xml"
    Public NotifySecs As Single
    ''' <summary>
    ''' Comma-separated entry numbers, such as "1,3", saved from frmSelectedItems.
    ''' </summary>
    Public SelectedItems As String
    Public FeedFile As String = "\RssRefresher\FeedList.xml"



    Private Sub FeedReader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillFeedList()
        If FeedList.ListBoxFeeds.Text <> "" Then
            txtRss.Text = " Click Start Button to Download data from " & FeedList.ListBoxFeeds.Text
            txtRss.Text = txtRss.Text & " Click Tools for more options"
        End If
    End Sub

    Sub fillFeedList()
        On Error Resume Next
        Dim xdoc As New XmlDocument
        xdoc.Load(FeedFile)
        ' If the list file is missing or malformed, only the default feed address is listed.
        If Err.Number > 0 Then
            FeedList.ListBoxFeeds.Items.Add(Fname)
            Exit Sub
        End If
        Dim Element As Object
        ' ChildNodes(1) is the second top-level node, which comes after the XML declaration in a
        ' file that has one; each of its children's text is one feed address.
        For i As Integer = 0 To xdoc.ChildNodes(1).ChildNodes.Count - 1
            Dim feedNode As XmlNode = xdoc.ChildNodes(1).ChildNodes(i)
            Element = feedNode.InnerText
            If Err.Number = 0 Then
                FeedList.ListBoxFeeds.Items.Add(Element)
            Else
                Err.Clear()
            End If
        Next i
    End Sub

    Sub ReadRss()
        On Error Resume Next
        Dim xdoc As New XmlDocument
        Dim Ritems() As String
        Dim Rtext As String
        Dim FeedName As String = FeedList.ListBoxFeeds.Text
        If FeedName = "" Then
            FeedName = Fname
        End If

        Dim ItemNo As Integer = 0
        Dim S_Items As String = ""
        xdoc.Load(FeedName)
        Ritems = Split(SelectedItems, ",")
        Rtext = ""
        Array.Sort(Ritems)

        txtRss.BackColor = Color.White

        ' Walks the children of the root's first child (the channel in an RSS 2.0 feed) and takes
        ' the text of each child's first node, so an item gives its first sub-element's text; a
        ' child that raises an error gets no number.
        For i As Integer = 0 To xdoc.DocumentElement.FirstChild.ChildNodes.Count - 1
            Dim child As XmlNode = xdoc.DocumentElement.FirstChild.ChildNodes(i)
            Dim Item As Object = child.FirstChild.InnerText
            If Err.Number = 0 Then
                ItemNo = ItemNo + 1
                Item = CStr(ItemNo) + " : " & Item
                If Item <> "" Then
                    S_Items = S_Items & vbCrLf & Item & vbCrLf
                End If

                ' Example: with SelectedItems "1,3", entries 1 and 3 are added to Rtext, while
                ' S_Items keeps every entry.
                Dim IsInTheList As Boolean = FindinArray(ItemNo, Ritems)
                If IsInTheList Then
                    If Item <> "" Then Rtext = Rtext & vbCrLf & Item & vbCrLf
                End If

            End If
            Err.Clear()
        Next i
        txtRss.Text = S_Items
        NotifySecs = CSng(frmSelectedItems.NotifySeconds.Value)
        ' The notification appears only when a positive duration is set and at least one item
        ' number was saved.
        If NotifySecs > 0 And SelectedItems <> "" Then
            Notification1.Caption = " Rss Refresher"
            Notification1.Text = Rtext
            Notification1.Visible = True
            Notification1.InitialDuration = CInt(frmSelectedItems.NotifySeconds.Value)
        Else
            Notification1.Visible = False
        End If

    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart1.Click
        ' The button text holds the toggle state, and starting reads the feed at once rather than
        ' waiting for the first countdown.
        If BtnStart1.Text = "Start" Then
            BtnStart1.Text = "Stop"
            ReadRss()
            BalanceTimer.Enabled = True
            BalanceSecs.Text = RefreshTime.Value
        ElseIf BtnStart1.Text = "Stop" Then
            BtnStart1.Text = "Start"
            BalanceTimer.Enabled = False
        End If
    End Sub
    Private Sub MenuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuClose.Click
        Me.Close()
    End Sub

    Private Sub TxtBoxTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBoxTimer.Tick
    End Sub

    Private Sub BalanceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceTimer.Tick
        ' Focusing the seconds box while counting leaves "Sec" in the label; the count starts over.
        If BalanceSecs.Text = "Sec" Then BalanceSecs.Text = RefreshTime.Value
        ' Example: with RefreshTime at 3, the label shows 2, then 1, then 0; at 0 the timer stops
        ' while the feed loads, and the count restarts at 3.
        BalanceSecs.Text = CInt(BalanceSecs.Text) - 1
        If CInt(BalanceSecs.Text) <= 0 Then
            BalanceTimer.Enabled = False
            ReadRss()
            BalanceSecs.Text = RefreshTime.Value
            BalanceTimer.Enabled = True
        End If
    End Sub
    Function FindinArray(ByVal Sno As Integer, ByVal xArray As String()) As Boolean
        If xArray.Length = 0 Then Return False
        Dim i As Integer
        For i = 0 To xArray.Length - 1
            ' Entries are compared by numeric value, so "03" matches 3; a non-numeric entry makes
            ' CInt raise an error in the caller.
            If CInt(xArray(i)) = Sno Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub mnuFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeds.Click
        ' The feed selected here in ListBoxFeeds is the one ReadRss loads.
        FeedList.ShowDialog()
    End Sub

    Private Sub mnuNotification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNotification.Click

        frmSelectedItems.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shown with Show: the Log form has no border and nothing on it closes it.
    ''' </summary>
    Private Sub mnuLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLog.Click
        Log.Show()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        Help.ShowDialog()
    End Sub

    Private Sub RefreshTime_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTime.GotFocus
        BalanceSecs.Text = "Sec"
    End Sub

    Private Sub RefreshTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTime.ValueChanged

    End Sub
End Class
