<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeedList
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FeedList))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.ListBoxFeeds = New System.Windows.Forms.ListBox()
        Me.BtnAdd = New RssRefresherGarvilio.GradientFilledButton()
        Me.txtFeed = New System.Windows.Forms.TextBox()
        Me.BtnDelete = New RssRefresherGarvilio.GradientFilledButton()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuClose)
        '
        'mnuClose
        '
        Me.mnuClose.Text = "Close"
        '
        'ListBoxFeeds
        '
        Me.ListBoxFeeds.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListBoxFeeds.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxFeeds.Name = "ListBoxFeeds"
        Me.ListBoxFeeds.Size = New System.Drawing.Size(240, 142)
        Me.ListBoxFeeds.TabIndex = 0
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.SystemColors.Highlight
        Me.BtnAdd.EndColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnAdd.ForeColor = System.Drawing.SystemColors.Info
        Me.BtnAdd.Location = New System.Drawing.Point(0, 238)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(237, 30)
        Me.BtnAdd.StartColor = System.Drawing.Color.Blue
        Me.BtnAdd.TabIndex = 13
        Me.BtnAdd.Text = "Add Rss Feed"
        '
        'txtFeed
        '
        Me.txtFeed.Location = New System.Drawing.Point(0, 184)
        Me.txtFeed.Multiline = True
        Me.txtFeed.Name = "txtFeed"
        Me.txtFeed.Size = New System.Drawing.Size(237, 52)
        Me.txtFeed.TabIndex = 14
        '
        'BtnDelete
        '
        Me.BtnDelete.BackColor = System.Drawing.SystemColors.Highlight
        Me.BtnDelete.EndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnDelete.ForeColor = System.Drawing.SystemColors.Info
        Me.BtnDelete.Location = New System.Drawing.Point(2, 148)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(237, 30)
        Me.BtnDelete.StartColor = System.Drawing.Color.Red
        Me.BtnDelete.TabIndex = 15
        Me.BtnDelete.Text = "DeleteRss Feed"
        '
        'FeedList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.txtFeed)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.ListBoxFeeds)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "FeedList"
        Me.Text = "Feeds -Rss"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxFeeds As System.Windows.Forms.ListBox
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents BtnAdd As GradientFilledButton
    Friend WithEvents txtFeed As System.Windows.Forms.TextBox
    Friend WithEvents BtnDelete As GradientFilledButton
End Class
