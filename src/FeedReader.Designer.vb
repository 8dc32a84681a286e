<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeedReader
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FeedReader))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuFeeds = New System.Windows.Forms.MenuItem
        Me.mnuNotification = New System.Windows.Forms.MenuItem
        Me.mnuLog = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.MenuClose = New System.Windows.Forms.MenuItem
        Me.Notification1 = New Microsoft.WindowsCE.Forms.Notification
        Me.RefreshTime = New System.Windows.Forms.NumericUpDown
        Me.BalanceSecs = New System.Windows.Forms.Label
        Me.TxtBoxTimer = New System.Windows.Forms.Timer
        Me.BalanceTimer = New System.Windows.Forms.Timer
        Me.BtnStart1 = New RssRefresherGarvilio.GradientFilledButton
        Me.txtRss = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuTools)
        Me.mainMenu1.MenuItems.Add(Me.MenuClose)
        '
        'mnuTools
        '
        Me.mnuTools.MenuItems.Add(Me.mnuFeeds)
        Me.mnuTools.MenuItems.Add(Me.mnuNotification)
        Me.mnuTools.MenuItems.Add(Me.mnuLog)
        Me.mnuTools.MenuItems.Add(Me.mnuHelp)
        Me.mnuTools.Text = "Tools"
        '
        'mnuFeeds
        '
        Me.mnuFeeds.Text = "Feeds"
        '
        'mnuNotification
        '
        Me.mnuNotification.Text = "Notification"
        '
        'mnuLog
        '
        Me.mnuLog.Text = "Log"
        '
        'mnuHelp
        '
        Me.mnuHelp.Text = "Help"
        '
        'MenuClose
        '
        Me.MenuClose.Text = "Close"
        '
        'Notification1
        '
        Me.Notification1.InitialDuration = 5
        Me.Notification1.Text = "Notification1"
        '
        'RefreshTime
        '
        Me.RefreshTime.BackColor = System.Drawing.Color.Linen
        Me.RefreshTime.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.RefreshTime.Location = New System.Drawing.Point(3, 234)
        Me.RefreshTime.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.RefreshTime.Name = "RefreshTime"
        Me.RefreshTime.Size = New System.Drawing.Size(81, 30)
        Me.RefreshTime.TabIndex = 2
        Me.RefreshTime.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'BalanceSecs
        '
        Me.BalanceSecs.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.BalanceSecs.Location = New System.Drawing.Point(90, 234)
        Me.BalanceSecs.Name = "BalanceSecs"
        Me.BalanceSecs.Size = New System.Drawing.Size(65, 30)
        Me.BalanceSecs.Text = "-"
        Me.BalanceSecs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BalanceTimer
        '
        Me.BalanceTimer.Interval = 1000
        '
        'BtnStart1
        '
        Me.BtnStart1.BackColor = System.Drawing.SystemColors.Highlight
        Me.BtnStart1.EndColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnStart1.ForeColor = System.Drawing.SystemColors.Info
        Me.BtnStart1.Location = New System.Drawing.Point(161, 234)
        Me.BtnStart1.Name = "BtnStart1"
        Me.BtnStart1.Size = New System.Drawing.Size(75, 30)
        Me.BtnStart1.StartColor = System.Drawing.Color.Blue
        Me.BtnStart1.TabIndex = 12
        Me.BtnStart1.Text = "Start"
        '
        'txtRss
        '
        Me.txtRss.Location = New System.Drawing.Point(0, 0)
        Me.txtRss.Multiline = True
        Me.txtRss.Name = "txtRss"
        Me.txtRss.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRss.Size = New System.Drawing.Size(239, 228)
        Me.txtRss.TabIndex = 14
        Me.txtRss.Text = resources.GetString("txtRss.Text")
        '
        'FeedReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(239, 267)
        Me.Controls.Add(Me.txtRss)
        Me.Controls.Add(Me.BtnStart1)
        Me.Controls.Add(Me.BalanceSecs)
        Me.Controls.Add(Me.RefreshTime)
        Me.Menu = Me.mainMenu1
        Me.Name = "FeedReader"
        Me.Text = "RSS Refresher"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Notification1 As Microsoft.WindowsCE.Forms.Notification
    Friend WithEvents RefreshTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents BalanceSecs As System.Windows.Forms.Label
    Friend WithEvents TxtBoxTimer As System.Windows.Forms.Timer
    Friend WithEvents mnuTools As System.Windows.Forms.MenuItem
    Friend WithEvents MenuClose As System.Windows.Forms.MenuItem
    Friend WithEvents BalanceTimer As System.Windows.Forms.Timer
    Friend WithEvents BtnStart1 As RssRefresherGarvilio.GradientFilledButton
    Friend WithEvents mnuFeeds As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNotification As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLog As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents txtRss As System.Windows.Forms.TextBox

End Class
