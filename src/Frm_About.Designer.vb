<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_About
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_About))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblC_4 = New System.Windows.Forms.Label()
        Me.LblC_2 = New System.Windows.Forms.Label()
        Me.LblC_3 = New System.Windows.Forms.Label()
        Me.LblV_4 = New System.Windows.Forms.Label()
        Me.LblV_3 = New System.Windows.Forms.Label()
        Me.LblV_1 = New System.Windows.Forms.Label()
        Me.LblC_1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblC_4)
        Me.GroupBox1.Controls.Add(Me.LblC_2)
        Me.GroupBox1.Controls.Add(Me.LblC_3)
        Me.GroupBox1.Controls.Add(Me.LblV_4)
        Me.GroupBox1.Controls.Add(Me.LblV_3)
        Me.GroupBox1.Controls.Add(Me.LblV_1)
        Me.GroupBox1.Controls.Add(Me.LblC_1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'LblC_4
        '
        resources.ApplyResources(Me.LblC_4, "LblC_4")
        Me.LblC_4.ForeColor = System.Drawing.Color.Black
        Me.LblC_4.Name = "LblC_4"
        '
        'LblC_2
        '
        resources.ApplyResources(Me.LblC_2, "LblC_2")
        Me.LblC_2.ForeColor = System.Drawing.Color.Black
        Me.LblC_2.Name = "LblC_2"
        '
        'LblC_3
        '
        resources.ApplyResources(Me.LblC_3, "LblC_3")
        Me.LblC_3.ForeColor = System.Drawing.Color.Black
        Me.LblC_3.Name = "LblC_3"
        '
        'LblV_4
        '
        resources.ApplyResources(Me.LblV_4, "LblV_4")
        Me.LblV_4.ForeColor = System.Drawing.Color.Black
        Me.LblV_4.Name = "LblV_4"
        '
        'LblV_3
        '
        resources.ApplyResources(Me.LblV_3, "LblV_3")
        Me.LblV_3.ForeColor = System.Drawing.Color.Black
        Me.LblV_3.Name = "LblV_3"
        '
        'LblV_1
        '
        resources.ApplyResources(Me.LblV_1, "LblV_1")
        Me.LblV_1.ForeColor = System.Drawing.Color.Black
        Me.LblV_1.Name = "LblV_1"
        '
        'LblC_1
        '
        resources.ApplyResources(Me.LblC_1, "LblC_1")
        Me.LblC_1.ForeColor = System.Drawing.Color.Black
        Me.LblC_1.Name = "LblC_1"
        '
        'Frm_About
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_About"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblC_1 As System.Windows.Forms.Label
    Friend WithEvents LblC_4 As System.Windows.Forms.Label
    Friend WithEvents LblC_2 As System.Windows.Forms.Label
    Friend WithEvents LblC_3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LblV_4 As System.Windows.Forms.Label
    Friend WithEvents LblV_3 As System.Windows.Forms.Label
    Friend WithEvents LblV_1 As System.Windows.Forms.Label
End Class
