''' <summary>
''' Stand-in for the Windows CE notification bubble, which no registry serves for the desktop:
''' a small window titled with Caption that shows Text, hidden again after InitialDuration seconds
''' or when Visible is set to False. Only the members that the feed reader uses.
''' </summary>
Public Class Notification
    Inherits System.ComponentModel.Component

    Private bubble As Form
    Private WithEvents hideTimer As New Timer
    Private shown As Boolean
    Private seconds As Integer

    Public Property Caption As String = ""
    Public Property Text As String = ""

    ''' <summary>
    ''' Seconds the bubble stays; set while it shows, the count starts again from the new value.
    ''' </summary>
    Public Property InitialDuration As Integer
        Get
            Return seconds
        End Get
        Set(ByVal value As Integer)
            seconds = value
            If shown Then StartCount()
        End Set
    End Property

    Public Property Visible As Boolean
        Get
            Return shown
        End Get
        Set(ByVal value As Boolean)
            shown = value
            If value Then
                If bubble Is Nothing OrElse bubble.IsDisposed Then
                    bubble = New Form With {.TopMost = True, .ShowInTaskbar = False, .Size = New Size(240, 160)}
                    bubble.Controls.Add(New Label With {.Dock = DockStyle.Fill})
                End If
                bubble.Text = Caption
                bubble.Controls(0).Text = Text
                bubble.Show()
                StartCount()
            Else
                hideTimer.Stop()
                If bubble IsNot Nothing Then bubble.Hide()
            End If
        End Set
    End Property

    Private Sub StartCount()
        hideTimer.Stop()
        If seconds <= 0 Then Return
        hideTimer.Interval = seconds * 1000
        hideTimer.Start()
    End Sub

    Private Sub hideTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles hideTimer.Tick
        Visible = False
    End Sub
End Class
