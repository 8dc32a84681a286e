''' <summary>
''' When Save is clicked, stores the item numbers typed here, trimmed, in FeedReader.SelectedItems,
''' which ReadRss uses to pick the entries for the notification.
''' </summary>
Public Class frmSelectedItems


    Private Sub GradientFilledButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        FeedReader.SelectedItems = Trim(textSelectedItems.Text)
    End Sub

    Private Sub mnuReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReturn.Click
        Me.Close()
    End Sub
End Class
