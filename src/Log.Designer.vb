<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Log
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GradientFilledButtonSend As GradientFilledButton
    Friend WithEvents PanelLogs As System.Windows.Forms.Panel
    Friend WithEvents MyLogs As System.Data.DataTable
    Friend WithEvents LogText As System.Data.DataColumn
    Friend WithEvents LogTime As System.Data.DataColumn
    Friend WithEvents LogTxt2 As LogTxt
    Friend WithEvents txtLog As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GradientFilledButtonSend = New GradientFilledButton()
        Me.PanelLogs = New System.Windows.Forms.Panel()
        Me.MyLogs = New System.Data.DataTable()
        Me.LogText = New System.Data.DataColumn()
        Me.LogTime = New System.Data.DataColumn()
        Me.LogTxt2 = New LogTxt()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.MyLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtLog)
        Me.Panel1.Controls.Add(Me.GradientFilledButtonSend)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 231)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 37)
        '
        'GradientFilledButtonSend
        '
        Me.GradientFilledButtonSend.BackColor = System.Drawing.SystemColors.Highlight
        Me.GradientFilledButtonSend.EndColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GradientFilledButtonSend.ForeColor = System.Drawing.SystemColors.Info
        Me.GradientFilledButtonSend.Location = New System.Drawing.Point(180, 6)
        Me.GradientFilledButtonSend.Name = "GradientFilledButtonSend"
        Me.GradientFilledButtonSend.Size = New System.Drawing.Size(57, 30)
        Me.GradientFilledButtonSend.StartColor = System.Drawing.Color.Gray
        Me.GradientFilledButtonSend.TabIndex = 11
        Me.GradientFilledButtonSend.Text = "Send"
        '
        'PanelLogs
        '
        Me.PanelLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLogs.Location = New System.Drawing.Point(0, 0)
        Me.PanelLogs.Name = "PanelLogs"
        Me.PanelLogs.Size = New System.Drawing.Size(240, 231)
        '
        'MyLogs
        '
        Me.MyLogs.Columns.AddRange(New System.Data.DataColumn() {Me.LogText, Me.LogTime})
        Me.MyLogs.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"LogTime"}, True)})
        Me.MyLogs.DisplayExpression = ""
        Me.MyLogs.Prefix = ""
        Me.MyLogs.PrimaryKey = New System.Data.DataColumn() {Me.LogTime}
        Me.MyLogs.TableName = "MyLogs"
        '
        'LogText
        '
        Me.LogText.ColumnMapping = System.Data.MappingType.Element
        Me.LogText.ColumnName = "LogText"
        Me.LogText.DataType = GetType(String)
        Me.LogText.DateTimeMode = System.Data.DataSetDateTime.UnspecifiedLocal
        Me.LogText.Expression = ""
        Me.LogText.Prefix = ""
        '
        'LogTime
        '
        Me.LogTime.AllowDBNull = False
        Me.LogTime.Caption = "LogTime"
        Me.LogTime.ColumnMapping = System.Data.MappingType.Element
        Me.LogTime.ColumnName = "LogTime"
        Me.LogTime.DataType = GetType(Date)
        Me.LogTime.DateTimeMode = System.Data.DataSetDateTime.UnspecifiedLocal
        Me.LogTime.Expression = ""
        Me.LogTime.Prefix = ""
        Me.LogTime.ReadOnly = True
        '
        'LogTxt2
        '
        Me.LogTxt2.Location = New System.Drawing.Point(0, 0)
        Me.LogTxt2.Name = "LogTxt2"
        Me.LogTxt2.Size = New System.Drawing.Size(150, 150)
        Me.LogTxt2.TabIndex = 0
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(0, 3)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(174, 31)
        Me.txtLog.TabIndex = 12
        '
        'Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PanelLogs)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Menu = Me.mainMenu1
        Me.Name = "Log"
        Me.Text = "My Logs"
        Me.Panel1.ResumeLayout(False)
        CType(Me.MyLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
