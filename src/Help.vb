Public Class Help

    ''' <summary>
    ''' The only menu item, labelled Close, dismisses this help form.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub
End Class
