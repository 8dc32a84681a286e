Public Class Log

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Enum FillDirection
        LeftToRight
        TopToBottom
    End Enum
    Dim gfLogTxt As LogTxt
#Region "Overrides"
    ''' <summary>
    ''' Paints the form's whole client area as a blue to white-smoke gradient, top to bottom.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        GradientFill.Fill(e.Graphics, Me.ClientRectangle, Color.Blue, Color.WhiteSmoke, GradientFill.FillDirection.TopToBottom)
    End Sub

    Dim drawFont As New Font("Arial", 9, FontStyle.Regular)
    ''' <summary>
    ''' Wired to every log entry at creation, so clicking any entry shows this message.
    ''' </summary>
    Private Sub gfLogTxt_Click(ByVal sender As Object, _
    ByVal e As System.EventArgs)

        ' Obtain the object from a type conversion
        Dim theControl As Control = _
           CType(sender, Control)

        ' Make sure it's not Nothing
        Debug.Assert(Not (theControl Is Nothing))

        MessageBox.Show("Clicked", "Click event handler")

    End Sub

#End Region

#Region "Logs"

    Private Sub GradientFilledButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GradientFilledButtonSend.Click
        AddLog(txtLog.Text)
    End Sub
    Dim EntryTop As Integer
    Dim LogNo As Integer
    Dim LastEntry As Control

    Sub AddLog(ByVal Log As String)
        LogNo += 1
        ' Each entry sits one pixel below the previous one; the first entry has no predecessor and
        ' keeps EntryTop at zero.
        If LogNo > 1 Then EntryTop = LastEntry.Top + LastEntry.Height + 1

        gfLogTxt = New LogTxt
        ' LogNo only increases, so each entry gets a distinct name.
        gfLogTxt.Name = "gfLogTxt" & LogNo
        LastEntry = gfLogTxt
        gfLogTxt.LogDetail = breakstring(Log, Me.Width)
        gfLogTxt.Location = New Point(0, EntryTop)
        ' Width is two pixels less than the form; height stays whatever LogTxt already has.
        gfLogTxt.Size = New System.Drawing.Size(Me.Width - 2, gfLogTxt.Height)
        AddHandler gfLogTxt.Click, AddressOf gfLogTxt_Click
        gfLogTxt.StartColor = Color.SlateBlue
        gfLogTxt.EndColor = Color.LightCyan
        PanelLogs.Controls.Add(gfLogTxt)


    End Sub


    Function breakstring(ByVal text As String, ByVal MaxWidth As Integer) As String
        Dim strTemp As String = ""
        Dim sze As SizeF
        Dim g As System.Drawing.Graphics
        Dim currentindex As Integer
        Dim inc As Integer
        Dim arr As New System.Collections.ArrayList()
        g = CreateGraphics()
        Dim textLength As Integer = Len(text)

        ' Appends one character at a time and re-measures in drawFont until the line fills.
        For inc = 1 To textLength
            Dim tempstr As String = Microsoft.VisualBasic.Left(text, inc)
            strTemp = strTemp & Microsoft.VisualBasic.Right(tempstr, 1)
            sze = g.MeasureString(strTemp, drawFont)
            ' With a 240-pixel form, a line is cut once it measures 239 pixels or more.
            If sze.Width >= MaxWidth - 1 Then
                arr.Add(strTemp)
                strTemp = ""
            End If
        Next inc
        g.Dispose()

        ' Text that never fills a line, including empty text, is returned as it is.
        If arr.Count = 0 Then
            Return strTemp
        Else
            If strTemp <> "" Then arr.Add(strTemp)
            strTemp = ""
            For currentindex = 0 To arr.Count - 1
                If Not currentindex = 0 Then
                    strTemp = strTemp & ControlChars.CrLf
                End If
                strTemp = strTemp & arr(currentindex)
            Next
        End If
        Return strTemp
    End Function



#End Region

#Region "Painting"
    Private Sub PanelLogs_Paint(ByVal sender As System.Object, ByVal e As PaintEventArgs) Handles PanelLogs.Paint
        ' The gradient is drawn off-screen first, then copied to the panel in one DrawImage call.
        Dim newImage As Bitmap = _
           New Bitmap(Me.Width, Me.Height)

        ' Instantiate a Graphics object for the bitmap.
        Dim graphics As Graphics
        graphics = _
           Graphics.FromImage(newImage)

        ' Paint the bitmap using the FillGradient() routine.
        GradientFill.Fill(graphics, PanelLogs.ClientRectangle, Color.Blue, Color.Wheat, GradientFill.FillDirection.TopToBottom)

        ' Transfer the bitmap to the form using the DrawImage() method.
        e.Graphics.DrawImage(newImage, 0, 0)

        ' Clean up garbage by disposing the Bitmap and Graphics objects.
        graphics.Dispose()
        newImage.Dispose()


    End Sub



#End Region


End Class
