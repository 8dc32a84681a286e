''' <summary>
''' One entry of the Log form: a gradient from StartColor to EndColor with the lines of
''' LogDetail drawn over it; its height fits those lines.
''' </summary>
Public Class LogTxt
    Inherits Control

    Private detail As String = ""

    Public Property StartColor As Color
    Public Property EndColor As Color

    Public Sub New()
        ' The font in which Log.breakstring measures the lines.
        Me.Font = New Font("Arial", 9, FontStyle.Regular)
    End Sub

    Public Property LogDetail As String
        Get
            Return detail
        End Get
        Set(ByVal value As String)
            detail = value
            Me.Height = Split(value, ControlChars.CrLf).Length * Me.Font.Height + 4
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        GradientFill.Fill(e.Graphics, Me.ClientRectangle, StartColor, EndColor, GradientFill.FillDirection.TopToBottom)
        ' Log.breakstring keeps the character that passes the width in the line, so lines that
        ' run past this control are drawn in a smaller size to show whole.
        Dim drawFont As Font = Me.Font
        Do While e.Graphics.MeasureString(detail, drawFont).Width > Me.Width And drawFont.Size > 1
            drawFont = New Font(drawFont.FontFamily, drawFont.Size - 0.5F, drawFont.Style)
        Loop
        Using brush As New SolidBrush(Me.ForeColor)
            e.Graphics.DrawString(detail, drawFont, brush, 0, 2)
        End Using
        MyBase.OnPaint(e)
    End Sub
End Class
