<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ExpOutputMonitor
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel_Output = New System.Windows.Forms.Panel
        Me.Pic_Output1 = New System.Windows.Forms.PictureBox
        Me.Pic_Output2 = New System.Windows.Forms.PictureBox
        Me.Pic_Output3 = New System.Windows.Forms.PictureBox
        Me.Pic_Output4 = New System.Windows.Forms.PictureBox
        Me.Pic_Output5 = New System.Windows.Forms.PictureBox
        Me.Pic_Output6 = New System.Windows.Forms.PictureBox
        Me.Pic_Output7 = New System.Windows.Forms.PictureBox
        Me.Pic_Output8 = New System.Windows.Forms.PictureBox
        Me.Pic_Output13 = New System.Windows.Forms.PictureBox
        Me.Pic_Output9 = New System.Windows.Forms.PictureBox
        Me.Pic_Output16 = New System.Windows.Forms.PictureBox
        Me.Pic_Output15 = New System.Windows.Forms.PictureBox
        Me.Pic_Output12 = New System.Windows.Forms.PictureBox
        Me.Pic_Output14 = New System.Windows.Forms.PictureBox
        Me.Pic_Output11 = New System.Windows.Forms.PictureBox
        Me.Pic_Output10 = New System.Windows.Forms.PictureBox
        Me.LblC_816 = New System.Windows.Forms.Label
        Me.LblC_815 = New System.Windows.Forms.Label
        Me.LblC_812 = New System.Windows.Forms.Label
        Me.LblC_814 = New System.Windows.Forms.Label
        Me.LblC_811 = New System.Windows.Forms.Label
        Me.LblC_813 = New System.Windows.Forms.Label
        Me.LblC_810 = New System.Windows.Forms.Label
        Me.LblC_89 = New System.Windows.Forms.Label
        Me.LblC_88 = New System.Windows.Forms.Label
        Me.LblC_87 = New System.Windows.Forms.Label
        Me.LblC_86 = New System.Windows.Forms.Label
        Me.LblC_85 = New System.Windows.Forms.Label
        Me.LblC_84 = New System.Windows.Forms.Label
        Me.LblC_83 = New System.Windows.Forms.Label
        Me.LblC_81 = New System.Windows.Forms.Label
        Me.LblC_82 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox8.SuspendLayout()
        Me.Panel_Output.SuspendLayout()
        CType(Me.Pic_Output1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Output10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox8.Controls.Add(Me.Panel_Output)
        Me.GroupBox8.Controls.Add(Me.LblC_816)
        Me.GroupBox8.Controls.Add(Me.LblC_815)
        Me.GroupBox8.Controls.Add(Me.LblC_812)
        Me.GroupBox8.Controls.Add(Me.LblC_814)
        Me.GroupBox8.Controls.Add(Me.LblC_811)
        Me.GroupBox8.Controls.Add(Me.LblC_813)
        Me.GroupBox8.Controls.Add(Me.LblC_810)
        Me.GroupBox8.Controls.Add(Me.LblC_89)
        Me.GroupBox8.Controls.Add(Me.LblC_88)
        Me.GroupBox8.Controls.Add(Me.LblC_87)
        Me.GroupBox8.Controls.Add(Me.LblC_86)
        Me.GroupBox8.Controls.Add(Me.LblC_85)
        Me.GroupBox8.Controls.Add(Me.LblC_84)
        Me.GroupBox8.Controls.Add(Me.LblC_83)
        Me.GroupBox8.Controls.Add(Me.LblC_81)
        Me.GroupBox8.Controls.Add(Me.LblC_82)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(155, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(279, 431)
        Me.GroupBox8.TabIndex = 71
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "扩展输出口"
        '
        'Panel_Output
        '
        Me.Panel_Output.Controls.Add(Me.Pic_Output1)
        Me.Panel_Output.Controls.Add(Me.Pic_Output2)
        Me.Panel_Output.Controls.Add(Me.Pic_Output3)
        Me.Panel_Output.Controls.Add(Me.Pic_Output4)
        Me.Panel_Output.Controls.Add(Me.Pic_Output5)
        Me.Panel_Output.Controls.Add(Me.Pic_Output6)
        Me.Panel_Output.Controls.Add(Me.Pic_Output7)
        Me.Panel_Output.Controls.Add(Me.Pic_Output8)
        Me.Panel_Output.Controls.Add(Me.Pic_Output13)
        Me.Panel_Output.Controls.Add(Me.Pic_Output9)
        Me.Panel_Output.Controls.Add(Me.Pic_Output16)
        Me.Panel_Output.Controls.Add(Me.Pic_Output15)
        Me.Panel_Output.Controls.Add(Me.Pic_Output12)
        Me.Panel_Output.Controls.Add(Me.Pic_Output14)
        Me.Panel_Output.Controls.Add(Me.Pic_Output11)
        Me.Panel_Output.Controls.Add(Me.Pic_Output10)
        Me.Panel_Output.Location = New System.Drawing.Point(231, 0)
        Me.Panel_Output.Name = "Panel_Output"
        Me.Panel_Output.Size = New System.Drawing.Size(21, 419)
        Me.Panel_Output.TabIndex = 26
        '
        'Pic_Output1
        '
        Me.Pic_Output1.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output1.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output1.Location = New System.Drawing.Point(3, 30)
        Me.Pic_Output1.Name = "Pic_Output1"
        Me.Pic_Output1.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output1.TabIndex = 20
        Me.Pic_Output1.TabStop = False
        '
        'Pic_Output2
        '
        Me.Pic_Output2.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output2.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output2.Location = New System.Drawing.Point(3, 54)
        Me.Pic_Output2.Name = "Pic_Output2"
        Me.Pic_Output2.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output2.TabIndex = 22
        Me.Pic_Output2.TabStop = False
        '
        'Pic_Output3
        '
        Me.Pic_Output3.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output3.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output3.Location = New System.Drawing.Point(3, 78)
        Me.Pic_Output3.Name = "Pic_Output3"
        Me.Pic_Output3.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output3.TabIndex = 24
        Me.Pic_Output3.TabStop = False
        '
        'Pic_Output4
        '
        Me.Pic_Output4.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output4.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output4.Location = New System.Drawing.Point(3, 102)
        Me.Pic_Output4.Name = "Pic_Output4"
        Me.Pic_Output4.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output4.TabIndex = 26
        Me.Pic_Output4.TabStop = False
        '
        'Pic_Output5
        '
        Me.Pic_Output5.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output5.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output5.Location = New System.Drawing.Point(3, 126)
        Me.Pic_Output5.Name = "Pic_Output5"
        Me.Pic_Output5.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output5.TabIndex = 40
        Me.Pic_Output5.TabStop = False
        '
        'Pic_Output6
        '
        Me.Pic_Output6.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output6.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output6.Location = New System.Drawing.Point(3, 150)
        Me.Pic_Output6.Name = "Pic_Output6"
        Me.Pic_Output6.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output6.TabIndex = 38
        Me.Pic_Output6.TabStop = False
        '
        'Pic_Output7
        '
        Me.Pic_Output7.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output7.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output7.Location = New System.Drawing.Point(3, 174)
        Me.Pic_Output7.Name = "Pic_Output7"
        Me.Pic_Output7.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output7.TabIndex = 36
        Me.Pic_Output7.TabStop = False
        '
        'Pic_Output8
        '
        Me.Pic_Output8.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output8.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output8.Location = New System.Drawing.Point(3, 198)
        Me.Pic_Output8.Name = "Pic_Output8"
        Me.Pic_Output8.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output8.TabIndex = 41
        Me.Pic_Output8.TabStop = False
        '
        'Pic_Output13
        '
        Me.Pic_Output13.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output13.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output13.Location = New System.Drawing.Point(2, 318)
        Me.Pic_Output13.Name = "Pic_Output13"
        Me.Pic_Output13.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output13.TabIndex = 41
        Me.Pic_Output13.TabStop = False
        '
        'Pic_Output9
        '
        Me.Pic_Output9.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output9.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output9.Location = New System.Drawing.Point(3, 222)
        Me.Pic_Output9.Name = "Pic_Output9"
        Me.Pic_Output9.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output9.TabIndex = 41
        Me.Pic_Output9.TabStop = False
        '
        'Pic_Output16
        '
        Me.Pic_Output16.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output16.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output16.Location = New System.Drawing.Point(2, 390)
        Me.Pic_Output16.Name = "Pic_Output16"
        Me.Pic_Output16.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output16.TabIndex = 41
        Me.Pic_Output16.TabStop = False
        '
        'Pic_Output15
        '
        Me.Pic_Output15.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output15.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output15.Location = New System.Drawing.Point(2, 366)
        Me.Pic_Output15.Name = "Pic_Output15"
        Me.Pic_Output15.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output15.TabIndex = 41
        Me.Pic_Output15.TabStop = False
        '
        'Pic_Output12
        '
        Me.Pic_Output12.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output12.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output12.Location = New System.Drawing.Point(3, 294)
        Me.Pic_Output12.Name = "Pic_Output12"
        Me.Pic_Output12.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output12.TabIndex = 41
        Me.Pic_Output12.TabStop = False
        '
        'Pic_Output14
        '
        Me.Pic_Output14.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output14.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output14.Location = New System.Drawing.Point(2, 342)
        Me.Pic_Output14.Name = "Pic_Output14"
        Me.Pic_Output14.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output14.TabIndex = 41
        Me.Pic_Output14.TabStop = False
        '
        'Pic_Output11
        '
        Me.Pic_Output11.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output11.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output11.Location = New System.Drawing.Point(3, 270)
        Me.Pic_Output11.Name = "Pic_Output11"
        Me.Pic_Output11.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output11.TabIndex = 41
        Me.Pic_Output11.TabStop = False
        '
        'Pic_Output10
        '
        Me.Pic_Output10.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Output10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pic_Output10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Output10.Image = My.Resources.Resources.Green_Ulight
        Me.Pic_Output10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pic_Output10.Location = New System.Drawing.Point(3, 246)
        Me.Pic_Output10.Name = "Pic_Output10"
        Me.Pic_Output10.Size = New System.Drawing.Size(16, 16)
        Me.Pic_Output10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Output10.TabIndex = 41
        Me.Pic_Output10.TabStop = False
        '
        'LblC_816
        '
        Me.LblC_816.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_816.ForeColor = System.Drawing.Color.Black
        Me.LblC_816.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_816.Location = New System.Drawing.Point(8, 390)
        Me.LblC_816.Name = "LblC_816"
        Me.LblC_816.Size = New System.Drawing.Size(219, 16)
        Me.LblC_816.TabIndex = 38
        Me.LblC_816.Text = "输出口 12"
        '
        'LblC_815
        '
        Me.LblC_815.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_815.ForeColor = System.Drawing.Color.Black
        Me.LblC_815.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_815.Location = New System.Drawing.Point(8, 366)
        Me.LblC_815.Name = "LblC_815"
        Me.LblC_815.Size = New System.Drawing.Size(219, 16)
        Me.LblC_815.TabIndex = 38
        Me.LblC_815.Text = "输出口 11"
        '
        'LblC_812
        '
        Me.LblC_812.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_812.ForeColor = System.Drawing.Color.Black
        Me.LblC_812.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_812.Location = New System.Drawing.Point(8, 294)
        Me.LblC_812.Name = "LblC_812"
        Me.LblC_812.Size = New System.Drawing.Size(219, 16)
        Me.LblC_812.TabIndex = 38
        Me.LblC_812.Text = "输出口 12"
        '
        'LblC_814
        '
        Me.LblC_814.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_814.ForeColor = System.Drawing.Color.Black
        Me.LblC_814.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_814.Location = New System.Drawing.Point(8, 342)
        Me.LblC_814.Name = "LblC_814"
        Me.LblC_814.Size = New System.Drawing.Size(219, 16)
        Me.LblC_814.TabIndex = 38
        Me.LblC_814.Text = "输出口 10"
        '
        'LblC_811
        '
        Me.LblC_811.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_811.ForeColor = System.Drawing.Color.Black
        Me.LblC_811.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_811.Location = New System.Drawing.Point(8, 270)
        Me.LblC_811.Name = "LblC_811"
        Me.LblC_811.Size = New System.Drawing.Size(219, 16)
        Me.LblC_811.TabIndex = 38
        Me.LblC_811.Text = "输出口 11"
        '
        'LblC_813
        '
        Me.LblC_813.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_813.ForeColor = System.Drawing.Color.Black
        Me.LblC_813.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_813.Location = New System.Drawing.Point(8, 318)
        Me.LblC_813.Name = "LblC_813"
        Me.LblC_813.Size = New System.Drawing.Size(219, 16)
        Me.LblC_813.TabIndex = 36
        Me.LblC_813.Text = "输出口 9"
        '
        'LblC_810
        '
        Me.LblC_810.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_810.ForeColor = System.Drawing.Color.Black
        Me.LblC_810.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_810.Location = New System.Drawing.Point(8, 246)
        Me.LblC_810.Name = "LblC_810"
        Me.LblC_810.Size = New System.Drawing.Size(219, 16)
        Me.LblC_810.TabIndex = 38
        Me.LblC_810.Text = "输出口 10"
        '
        'LblC_89
        '
        Me.LblC_89.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_89.ForeColor = System.Drawing.Color.Black
        Me.LblC_89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_89.Location = New System.Drawing.Point(8, 222)
        Me.LblC_89.Name = "LblC_89"
        Me.LblC_89.Size = New System.Drawing.Size(219, 16)
        Me.LblC_89.TabIndex = 36
        Me.LblC_89.Text = "输出口 9"
        '
        'LblC_88
        '
        Me.LblC_88.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_88.ForeColor = System.Drawing.Color.Black
        Me.LblC_88.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_88.Location = New System.Drawing.Point(8, 198)
        Me.LblC_88.Name = "LblC_88"
        Me.LblC_88.Size = New System.Drawing.Size(219, 16)
        Me.LblC_88.TabIndex = 38
        Me.LblC_88.Text = "输出口 8"
        '
        'LblC_87
        '
        Me.LblC_87.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_87.ForeColor = System.Drawing.Color.Black
        Me.LblC_87.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_87.Location = New System.Drawing.Point(8, 174)
        Me.LblC_87.Name = "LblC_87"
        Me.LblC_87.Size = New System.Drawing.Size(219, 16)
        Me.LblC_87.TabIndex = 36
        Me.LblC_87.Text = "输出口 7"
        '
        'LblC_86
        '
        Me.LblC_86.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_86.ForeColor = System.Drawing.Color.Black
        Me.LblC_86.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_86.Location = New System.Drawing.Point(8, 150)
        Me.LblC_86.Name = "LblC_86"
        Me.LblC_86.Size = New System.Drawing.Size(219, 16)
        Me.LblC_86.TabIndex = 34
        Me.LblC_86.Text = "输出口 6"
        '
        'LblC_85
        '
        Me.LblC_85.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_85.ForeColor = System.Drawing.Color.Black
        Me.LblC_85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_85.Location = New System.Drawing.Point(8, 126)
        Me.LblC_85.Name = "LblC_85"
        Me.LblC_85.Size = New System.Drawing.Size(219, 16)
        Me.LblC_85.TabIndex = 23
        Me.LblC_85.Text = "输出口 5"
        '
        'LblC_84
        '
        Me.LblC_84.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_84.ForeColor = System.Drawing.Color.Black
        Me.LblC_84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_84.Location = New System.Drawing.Point(8, 102)
        Me.LblC_84.Name = "LblC_84"
        Me.LblC_84.Size = New System.Drawing.Size(219, 16)
        Me.LblC_84.TabIndex = 21
        Me.LblC_84.Text = "输出口 4"
        '
        'LblC_83
        '
        Me.LblC_83.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_83.ForeColor = System.Drawing.Color.Black
        Me.LblC_83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_83.Location = New System.Drawing.Point(8, 78)
        Me.LblC_83.Name = "LblC_83"
        Me.LblC_83.Size = New System.Drawing.Size(219, 16)
        Me.LblC_83.TabIndex = 19
        Me.LblC_83.Text = "输出口 3"
        '
        'LblC_81
        '
        Me.LblC_81.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_81.ForeColor = System.Drawing.Color.Black
        Me.LblC_81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_81.Location = New System.Drawing.Point(8, 30)
        Me.LblC_81.Name = "LblC_81"
        Me.LblC_81.Size = New System.Drawing.Size(219, 16)
        Me.LblC_81.TabIndex = 17
        Me.LblC_81.Text = "输出口 1"
        '
        'LblC_82
        '
        Me.LblC_82.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_82.ForeColor = System.Drawing.Color.Black
        Me.LblC_82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_82.Location = New System.Drawing.Point(8, 54)
        Me.LblC_82.Name = "LblC_82"
        Me.LblC_82.Size = New System.Drawing.Size(219, 16)
        Me.LblC_82.TabIndex = 17
        Me.LblC_82.Text = "输出口 2"
        '
        'Timer1
        '
        '
        'Frm_ExpOutputMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 532)
        Me.Controls.Add(Me.GroupBox8)
        Me.Name = "Frm_ExpOutputMonitor"
        Me.Text = "Frm_ExpOutput"
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel_Output.ResumeLayout(False)
        Me.Panel_Output.PerformLayout()
        CType(Me.Pic_Output1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Output10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel_Output As System.Windows.Forms.Panel
    Friend WithEvents Pic_Output1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output6 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output7 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output8 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output9 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output12 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output11 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output10 As System.Windows.Forms.PictureBox
    Friend WithEvents LblC_812 As System.Windows.Forms.Label
    Friend WithEvents LblC_811 As System.Windows.Forms.Label
    Friend WithEvents LblC_810 As System.Windows.Forms.Label
    Friend WithEvents LblC_89 As System.Windows.Forms.Label
    Friend WithEvents LblC_88 As System.Windows.Forms.Label
    Friend WithEvents LblC_87 As System.Windows.Forms.Label
    Friend WithEvents LblC_86 As System.Windows.Forms.Label
    Friend WithEvents LblC_85 As System.Windows.Forms.Label
    Friend WithEvents LblC_84 As System.Windows.Forms.Label
    Friend WithEvents LblC_83 As System.Windows.Forms.Label
    Friend WithEvents LblC_81 As System.Windows.Forms.Label
    Friend WithEvents LblC_82 As System.Windows.Forms.Label
    Friend WithEvents Pic_Output13 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output16 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output15 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output14 As System.Windows.Forms.PictureBox
    Friend WithEvents LblC_816 As System.Windows.Forms.Label
    Friend WithEvents LblC_815 As System.Windows.Forms.Label
    Friend WithEvents LblC_814 As System.Windows.Forms.Label
    Friend WithEvents LblC_813 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
