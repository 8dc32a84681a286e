''' <summary>
''' Closes the help form when its Close menu item is clicked.
''' </summary>
Public Class Help

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
End Class
