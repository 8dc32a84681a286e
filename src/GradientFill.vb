''' <summary>
''' Fills a rectangle with a two-colour gradient in one of two directions; used by the gradient
''' buttons, the log entries and the Log form's background.
''' </summary>
Public NotInheritable Class GradientFill
#Region " Public types "
    ''' <summary>
    ''' The direction of the gradient of a filled button control
    ''' </summary>
    Public Enum FillDirection
        LeftToRight
        TopToBottom
    End Enum
#End Region

    ''' <summary>
    ''' Fills rc from startColor to endColor, left to right or top to bottom.
    ''' </summary>
    Public Shared Sub Fill(ByVal g As Graphics, ByVal rc As Rectangle, ByVal startColor As Color, ByVal endColor As Color, ByVal fillDir As FillDirection)
        Dim mode As Drawing2D.LinearGradientMode = Drawing2D.LinearGradientMode.Horizontal
        If fillDir = FillDirection.TopToBottom Then mode = Drawing2D.LinearGradientMode.Vertical
        Using brush As New Drawing2D.LinearGradientBrush(rc, startColor, endColor, mode)
            g.FillRectangle(brush, rc)
        End Using
    End Sub
End Class
