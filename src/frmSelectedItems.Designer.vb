<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectedItems
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub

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

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectedItems))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuReturn = New System.Windows.Forms.MenuItem
        Me.textSelectedItems = New System.Windows.Forms.TextBox
        Me.LabelSelectedItems = New System.Windows.Forms.Label
        Me.NotifySeconds = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnSave = New RssRefresherGarvilio.GradientFilledButton
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mnuReturn)
        '
        'mnuReturn
        '
        Me.mnuReturn.Text = "Return"
        '
        'textSelectedItems
        '
        Me.textSelectedItems.Location = New System.Drawing.Point(3, 60)
        Me.textSelectedItems.Multiline = True
        Me.textSelectedItems.Name = "textSelectedItems"
        Me.textSelectedItems.Size = New System.Drawing.Size(223, 76)
        Me.textSelectedItems.TabIndex = 0
        '
        'LabelSelectedItems
        '
        Me.LabelSelectedItems.Location = New System.Drawing.Point(3, 10)
        Me.LabelSelectedItems.Name = "LabelSelectedItems"
        Me.LabelSelectedItems.Size = New System.Drawing.Size(223, 47)
        Me.LabelSelectedItems.Text = "Selected Item to show in Notification." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter the item" & _
            " Serial Numbers separated by comma."
        '
        'NotifySeconds
        '
        Me.NotifySeconds.Location = New System.Drawing.Point(141, 155)
        Me.NotifySeconds.Name = "NotifySeconds"
        Me.NotifySeconds.Size = New System.Drawing.Size(85, 22)
        Me.NotifySeconds.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 25)
        Me.Label2.Text = "Notification  Seconds. "
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.SystemColors.Highlight
        Me.BtnSave.EndColor = System.Drawing.Color.Blue
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(3, 206)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(223, 40)
        Me.BtnSave.StartColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.TabIndex = 12
        Me.BtnSave.Text = "Clisk here to save before returning."
        '
        'frmSelectedItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NotifySeconds)
        Me.Controls.Add(Me.LabelSelectedItems)
        Me.Controls.Add(Me.textSelectedItems)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mainMenu1
        Me.Name = "frmSelectedItems"
        Me.Text = "Selected Items"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuReturn As System.Windows.Forms.MenuItem
    Friend WithEvents textSelectedItems As System.Windows.Forms.TextBox
    Friend WithEvents LabelSelectedItems As System.Windows.Forms.Label
    Friend WithEvents NotifySeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As RssRefresherGarvilio.GradientFilledButton
End Class
