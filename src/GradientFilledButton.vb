''' <summary>
''' A button that paints itself as a gradient from StartColor to EndColor, with its Text centred
''' in ForeColor, and raises Click when clicked.
''' </summary>
Public Class GradientFilledButton
    Inherits Control

    Public Property StartColor As Color
    Public Property EndColor As Color

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        GradientFill.Fill(e.Graphics, Me.ClientRectangle, StartColor, EndColor, GradientFill.FillDirection.LeftToRight)
        Using format As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Using brush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me.Text, Me.Font, brush, Me.ClientRectangle, format)
            End Using
        End Using
        MyBase.OnPaint(e)
    End Sub

    ''' <summary>
    ''' The label changes at run time (Start and Stop), so it is painted again.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Me.Invalidate()
        MyBase.OnTextChanged(e)
    End Sub
End Class
