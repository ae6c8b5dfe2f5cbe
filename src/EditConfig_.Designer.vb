<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblName = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.myTrackBar1 = New System.Windows.Forms.TrackBar()
        Me.LblRange = New System.Windows.Forms.Label()
        Me.LblView = New System.Windows.Forms.Label()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblName
        '
        Me.LblName.Location = New System.Drawing.Point(0, 0)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(100, 29)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "CName"
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(100, 4)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDown1.TabIndex = 1
        '
        'LblUnit
        '
        Me.LblUnit.AutoSize = True
        Me.LblUnit.Location = New System.Drawing.Point(172, 8)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.Size = New System.Drawing.Size(0, 12)
        Me.LblUnit.TabIndex = 2
        '
        'myTrackBar1
        '
        Me.myTrackBar1.AutoSize = False
        Me.myTrackBar1.Location = New System.Drawing.Point(210, 2)
        Me.myTrackBar1.Maximum = 100
        Me.myTrackBar1.Name = "myTrackBar1"
        Me.myTrackBar1.Size = New System.Drawing.Size(195, 25)
        Me.myTrackBar1.TabIndex = 3
        Me.myTrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LblRange
        '
        Me.LblRange.AutoSize = True
        Me.LblRange.Location = New System.Drawing.Point(410, 8)
        Me.LblRange.Name = "LblRange"
        Me.LblRange.Size = New System.Drawing.Size(0, 12)
        Me.LblRange.TabIndex = 4
        '
        'LblView
        '
        Me.LblView.AutoSize = True
        Me.LblView.Location = New System.Drawing.Point(415, 8)
        Me.LblView.Name = "LblView"
        Me.LblView.Size = New System.Drawing.Size(0, 12)
        Me.LblView.TabIndex = 5
        '
        'EditConfig_
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.LblName)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.myTrackBar1)
        Me.Controls.Add(Me.LblRange)
        Me.Controls.Add(Me.LblView)
        Me.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(675, 29)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.myTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblUnit As System.Windows.Forms.Label
    Friend WithEvents myTrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents LblRange As System.Windows.Forms.Label
    Friend WithEvents LblView As System.Windows.Forms.Label

End Class
