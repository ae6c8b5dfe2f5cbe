<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor_Water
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.EditConfig_18 = New NorleNix.EditConfig_
        Me.EditConfig_19 = New NorleNix.EditConfig_
        Me.EditConfig_20 = New NorleNix.EditConfig_
        Me.EditConfig_15 = New NorleNix.EditConfig_
        Me.EditConfig_16 = New NorleNix.EditConfig_
        Me.EditConfig_17 = New NorleNix.EditConfig_
        Me.EditConfig_13 = New NorleNix.EditConfig_
        Me.EditConfig_14 = New NorleNix.EditConfig_
        Me.EditConfig_12 = New NorleNix.EditConfig_
        Me.EditConfig_11 = New NorleNix.EditConfig_
        Me.EditConfig_7 = New NorleNix.EditConfig_
        Me.EditConfig_5 = New NorleNix.EditConfig_
        Me.EditConfig_6 = New NorleNix.EditConfig_
        Me.EditConfig_10 = New NorleNix.EditConfig_
        Me.EditConfig_8 = New NorleNix.EditConfig_
        Me.EditConfig_9 = New NorleNix.EditConfig_
        Me.EditConfig_4 = New NorleNix.EditConfig_
        Me.EditConfig_3 = New NorleNix.EditConfig_
        Me.EditConfig_2 = New NorleNix.EditConfig_
        Me.EditConfig_1 = New NorleNix.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(217, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(781, 1010)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(768, 1000)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "出水压力传感器"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox9)
        Me.Panel6.Controls.Add(Me.GroupBox3)
        Me.Panel6.Controls.Add(Me.GroupBox2)
        Me.Panel6.Location = New System.Drawing.Point(4, 646)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(758, 348)
        Me.Panel6.TabIndex = 46
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel8)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 101)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(749, 120)
        Me.GroupBox9.TabIndex = 53
        Me.GroupBox9.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.EditConfig_18)
        Me.Panel8.Controls.Add(Me.EditConfig_19)
        Me.Panel8.Controls.Add(Me.EditConfig_20)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 22)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(743, 95)
        Me.Panel8.TabIndex = 37
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(7, 0)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(110, 18)
        Me.CheckBox7.TabIndex = 54
        Me.CheckBox7.Text = "压力过高警告"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.Panel7)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 225)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(749, 120)
        Me.GroupBox3.TabIndex = 54
        Me.GroupBox3.TabStop = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(7, 2)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(138, 18)
        Me.CheckBox6.TabIndex = 53
        Me.CheckBox6.Text = "空载压力过高警告"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.EditConfig_15)
        Me.Panel7.Controls.Add(Me.EditConfig_16)
        Me.Panel7.Controls.Add(Me.EditConfig_17)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 22)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(743, 95)
        Me.Panel7.TabIndex = 38
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Panel10)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(749, 94)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(7, -1)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(110, 18)
        Me.CheckBox5.TabIndex = 52
        Me.CheckBox5.Text = "压力过高停机"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.EditConfig_13)
        Me.Panel10.Controls.Add(Me.EditConfig_14)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(3, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(743, 69)
        Me.Panel10.TabIndex = 38
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.EditConfig_12)
        Me.GroupBox8.Controls.Add(Me.EditConfig_11)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.ComboBox2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.ComboBox1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(752, 161)
        Me.GroupBox8.TabIndex = 45
        Me.GroupBox8.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"kPa", "MPa"})
        Me.ComboBox3.Location = New System.Drawing.Point(137, 77)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox3.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(10, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "压力单位"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.曲线
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(314, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 24)
        Me.Button1.TabIndex = 10
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(137, 48)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox2.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "曲线类型"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(137, 20)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "开路动作"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox6)
        Me.Panel9.Controls.Add(Me.GroupBox7)
        Me.Panel9.Controls.Add(Me.GroupBox5)
        Me.Panel9.Controls.Add(Me.GroupBox4)
        Me.Panel9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Panel9.Location = New System.Drawing.Point(4, 185)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(758, 458)
        Me.Panel9.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel3)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 205)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(752, 120)
        Me.GroupBox6.TabIndex = 50
        Me.GroupBox6.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_7)
        Me.Panel3.Controls.Add(Me.EditConfig_5)
        Me.Panel3.Controls.Add(Me.EditConfig_6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(746, 98)
        Me.Panel3.TabIndex = 37
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(7, 0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox3.TabIndex = 54
        Me.CheckBox3.Text = "过高警告"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBox4)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(752, 120)
        Me.GroupBox7.TabIndex = 51
        Me.GroupBox7.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(7, 2)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox4.TabIndex = 53
        Me.CheckBox4.Text = "过低警告"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_10)
        Me.Panel4.Controls.Add(Me.EditConfig_8)
        Me.Panel4.Controls.Add(Me.EditConfig_9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(746, 98)
        Me.Panel4.TabIndex = 38
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 105)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(752, 94)
        Me.GroupBox5.TabIndex = 49
        Me.GroupBox5.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(7, -1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox2.TabIndex = 52
        Me.CheckBox2.Text = "过低停机"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(746, 72)
        Me.Panel2.TabIndex = 38
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(752, 94)
        Me.GroupBox4.TabIndex = 48
        Me.GroupBox4.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(7, -1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox1.TabIndex = 55
        Me.CheckBox1.Text = "过高停机"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_2)
        Me.Panel5.Controls.Add(Me.EditConfig_1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(746, 72)
        Me.Panel5.TabIndex = 37
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "延时值"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 3600
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = CType(-50, Long)
        Me.EditConfig_18.CRange = "(0-3600)s"
        Me.EditConfig_18.CRangeRightMove = CType(90, Long)
        Me.EditConfig_18.CTrackMax = 3600
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.CUnit = "s"
        Me.EditConfig_18.CValue = CType(0, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(6, 62)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_18.TabIndex = 59
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "阈值"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 9000
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = CType(-50, Long)
        Me.EditConfig_19.CRange = "(0-9000)"
        Me.EditConfig_19.CRangeRightMove = CType(90, Long)
        Me.EditConfig_19.CTrackMax = 9000
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = ""
        Me.EditConfig_19.CValue = CType(0, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(6, 4)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_19.TabIndex = 58
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "返回值"
        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 9000
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CNumRightMove = CType(-50, Long)
        Me.EditConfig_20.CRange = "(0-9000)"
        Me.EditConfig_20.CRangeRightMove = CType(90, Long)
        Me.EditConfig_20.CTrackMax = 9000
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = ""
        Me.EditConfig_20.CValue = CType(0, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(6, 33)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_20.TabIndex = 57
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "延时值"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 3600
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = CType(-50, Long)
        Me.EditConfig_15.CRange = "(0-3600)s"
        Me.EditConfig_15.CRangeRightMove = CType(90, Long)
        Me.EditConfig_15.CTrackMax = 3600
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "s"
        Me.EditConfig_15.CValue = CType(0, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(10, 64)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_15.TabIndex = 62
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "阈值"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 9000
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(-50, Long)
        Me.EditConfig_16.CRange = "(0-9000)"
        Me.EditConfig_16.CRangeRightMove = CType(90, Long)
        Me.EditConfig_16.CTrackMax = 9000
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = ""
        Me.EditConfig_16.CValue = CType(0, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(10, 6)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_16.TabIndex = 61
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "返回值"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 9000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = CType(-50, Long)
        Me.EditConfig_17.CRange = "(0-9000)"
        Me.EditConfig_17.CRangeRightMove = CType(90, Long)
        Me.EditConfig_17.CTrackMax = 9000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = ""
        Me.EditConfig_17.CValue = CType(0, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(10, 35)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_17.TabIndex = 60
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "延时值"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 3600
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(-50, Long)
        Me.EditConfig_13.CRange = "(0-3600)s"
        Me.EditConfig_13.CRangeRightMove = CType(90, Long)
        Me.EditConfig_13.CTrackMax = 3600
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "s"
        Me.EditConfig_13.CValue = CType(0, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(6, 37)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_13.TabIndex = 58
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "阈值"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 9000
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = CType(-50, Long)
        Me.EditConfig_14.CRange = "(0-9000)"
        Me.EditConfig_14.CRangeRightMove = CType(90, Long)
        Me.EditConfig_14.CTrackMax = 9000
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = ""
        Me.EditConfig_14.CValue = CType(0, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(6, 8)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_14.TabIndex = 57
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "静态水压"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 9000
        Me.EditConfig_12.CNumMin = -9000
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = CType(0, Long)
        Me.EditConfig_12.CRange = "((-9000)-9000)kPa"
        Me.EditConfig_12.CRangeRightMove = CType(15, Long)
        Me.EditConfig_12.CTrackMax = 9000
        Me.EditConfig_12.CTrackMin = -9000
        Me.EditConfig_12.CUnit = "kPa"
        Me.EditConfig_12.CValue = CType(-9000, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(10, 130)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(721, 29)
        Me.EditConfig_12.TabIndex = 58
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "额定出水压力"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 9000
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = CType(0, Long)
        Me.EditConfig_11.CRange = "(0-9000)kPa"
        Me.EditConfig_11.CRangeRightMove = CType(15, Long)
        Me.EditConfig_11.CTrackMax = 9000
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "kPa"
        Me.EditConfig_11.CValue = CType(0, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(10, 102)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(721, 29)
        Me.EditConfig_11.TabIndex = 58
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "延时值"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(-50, Long)
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = CType(90, Long)
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(0, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(6, 62)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_7.TabIndex = 59
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "阈值"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 9000
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(-50, Long)
        Me.EditConfig_5.CRange = "(0-9000)%"
        Me.EditConfig_5.CRangeRightMove = CType(90, Long)
        Me.EditConfig_5.CTrackMax = 9000
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "%"
        Me.EditConfig_5.CValue = CType(0, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(6, 4)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_5.TabIndex = 58
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "返回值"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 9000
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = CType(-50, Long)
        Me.EditConfig_6.CRange = "(0-9000)%"
        Me.EditConfig_6.CRangeRightMove = CType(90, Long)
        Me.EditConfig_6.CTrackMax = 9000
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(6, 33)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_6.TabIndex = 57
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "延时值"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 3600
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(-50, Long)
        Me.EditConfig_10.CRange = "(0-3600)s"
        Me.EditConfig_10.CRangeRightMove = CType(90, Long)
        Me.EditConfig_10.CTrackMax = 3600
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(0, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(10, 64)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_10.TabIndex = 62
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "阈值"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 9000
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(-50, Long)
        Me.EditConfig_8.CRange = "(0-9000)%"
        Me.EditConfig_8.CRangeRightMove = CType(90, Long)
        Me.EditConfig_8.CTrackMax = 9000
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = "%"
        Me.EditConfig_8.CValue = CType(0, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(10, 6)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_8.TabIndex = 61
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "返回值"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 9000
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(-50, Long)
        Me.EditConfig_9.CRange = "(0-9000)%"
        Me.EditConfig_9.CRangeRightMove = CType(90, Long)
        Me.EditConfig_9.CTrackMax = 9000
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = "%"
        Me.EditConfig_9.CValue = CType(0, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(10, 35)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_9.TabIndex = 60
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "延时值"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 3600
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(-50, Long)
        Me.EditConfig_4.CRange = "(0-3600)s"
        Me.EditConfig_4.CRangeRightMove = CType(90, Long)
        Me.EditConfig_4.CTrackMax = 3600
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(6, 37)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_4.TabIndex = 58
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "阈值"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 9000
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(-50, Long)
        Me.EditConfig_3.CRange = "(0-9000)%"
        Me.EditConfig_3.CRangeRightMove = CType(90, Long)
        Me.EditConfig_3.CTrackMax = 9000
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "%"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(6, 8)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_3.TabIndex = 57
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "延时值"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 3600
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(-50, Long)
        Me.EditConfig_2.CRange = "(0-3600)s"
        Me.EditConfig_2.CRangeRightMove = CType(90, Long)
        Me.EditConfig_2.CTrackMax = 3600
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "s"
        Me.EditConfig_2.CValue = CType(0, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(6, 37)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_2.TabIndex = 58
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "阈值"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 9000
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(-50, Long)
        Me.EditConfig_1.CRange = "(0-9000)%"
        Me.EditConfig_1.CRangeRightMove = CType(90, Long)
        Me.EditConfig_1.CTrackMax = 9000
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "%"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(6, 8)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(725, 29)
        Me.EditConfig_1.TabIndex = 57
        '
        'Frm_Sensor_Water
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1285, 836)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Sensor_Water"
        Me.Text = "Frm_Sensor_Water"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_18 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
End Class
