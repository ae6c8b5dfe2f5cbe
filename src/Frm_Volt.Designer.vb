<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Volt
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_1 = New NorleNix.EditConfig_
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.EditConfig_4 = New NorleNix.EditConfig_
        Me.EditConfig_3 = New NorleNix.EditConfig_
        Me.EditConfig_2 = New NorleNix.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.EditConfig_10 = New NorleNix.EditConfig_
        Me.EditConfig_9 = New NorleNix.EditConfig_
        Me.EditConfig_8 = New NorleNix.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.EditConfig_7 = New NorleNix.EditConfig_
        Me.EditConfig_5 = New NorleNix.EditConfig_
        Me.EditConfig_6 = New NorleNix.EditConfig_
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig_11 = New NorleNix.EditConfig_
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.EditConfig_12 = New NorleNix.EditConfig_
        Me.EditConfig_13 = New NorleNix.EditConfig_
        Me.EditConfig_14 = New NorleNix.EditConfig_
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.EditConfig_15 = New NorleNix.EditConfig_
        Me.EditConfig_16 = New NorleNix.EditConfig_
        Me.EditConfig_17 = New NorleNix.EditConfig_
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(133, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(685, 298)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "电池1电压"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig_1)
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel1.Location = New System.Drawing.Point(7, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(673, 34)
        Me.Panel1.TabIndex = 29
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "电池额定电压"
        Me.EditConfig_1.CNTScale = 10
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = 60
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 1
        Me.EditConfig_1.CNumRightMove = 0
        Me.EditConfig_1.CRange = "(0-60.0)V"
        Me.EditConfig_1.CRangeRightMove = 0
        Me.EditConfig_1.CTrackMax = 600
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "V"
        Me.EditConfig_1.CValue = 0
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(9, 3)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Panel4)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(674, 117)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "过压警告"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_4)
        Me.Panel4.Controls.Add(Me.EditConfig_3)
        Me.Panel4.Controls.Add(Me.EditConfig_2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(668, 95)
        Me.Panel4.TabIndex = 28
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "延时值"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 3600
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = -40
        Me.EditConfig_4.CRange = "(0-3600)s"
        Me.EditConfig_4.CRangeRightMove = 20
        Me.EditConfig_4.CTrackMax = 3600
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = 0
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(7, 60)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(648, 29)
        Me.EditConfig_4.TabIndex = 2
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "返回值"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 1000
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = -40
        Me.EditConfig_3.CRange = "(0-1000)%"
        Me.EditConfig_3.CRangeRightMove = 20
        Me.EditConfig_3.CTrackMax = 1000
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "%"
        Me.EditConfig_3.CValue = 0
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(7, 31)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_3.TabIndex = 1
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "阈值"
        Me.EditConfig_2.CNTScale = 1
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 1000
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = -40
        Me.EditConfig_2.CRange = "(0-1000)%"
        Me.EditConfig_2.CRangeRightMove = 20
        Me.EditConfig_2.CTrackMax = 1000
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "%"
        Me.EditConfig_2.CValue = 0
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(7, 2)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(674, 115)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_10)
        Me.Panel3.Controls.Add(Me.EditConfig_9)
        Me.Panel3.Controls.Add(Me.EditConfig_8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(668, 93)
        Me.Panel3.TabIndex = 28
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "延时值"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 3600
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = -40
        Me.EditConfig_10.CRange = "(0-3600)s"
        Me.EditConfig_10.CRangeRightMove = 20
        Me.EditConfig_10.CTrackMax = 3600
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = 0
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(7, 61)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(648, 29)
        Me.EditConfig_10.TabIndex = 2
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "返回值"
        Me.EditConfig_9.CNTScale = 1
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 1000
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = -40
        Me.EditConfig_9.CRange = "(0-1000)%"
        Me.EditConfig_9.CRangeRightMove = 20
        Me.EditConfig_9.CTrackMax = 1000
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = "%"
        Me.EditConfig_9.CValue = 0
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(7, 32)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_9.TabIndex = 1
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "阈值"
        Me.EditConfig_8.CNTScale = 1
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 1000
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = -40
        Me.EditConfig_8.CRange = "(0-1000)%"
        Me.EditConfig_8.CRangeRightMove = 20
        Me.EditConfig_8.CTrackMax = 1000
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = "%"
        Me.EditConfig_8.CValue = 0
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(7, 3)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_8.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "欠压警告"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox8.Controls.Add(Me.CheckBox5)
        Me.GroupBox8.Controls.Add(Me.Panel10)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox8.Location = New System.Drawing.Point(133, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(685, 117)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.TabStop = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(10, -1)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox5.TabIndex = 19
        Me.CheckBox5.Text = "充电失败警告"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.EditConfig_7)
        Me.Panel10.Controls.Add(Me.EditConfig_5)
        Me.Panel10.Controls.Add(Me.EditConfig_6)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(679, 95)
        Me.Panel10.TabIndex = 28
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "延时值"
        Me.EditConfig_7.CNTScale = 1
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = -40
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = 20
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = 0
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(13, 61)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(648, 29)
        Me.EditConfig_7.TabIndex = 2
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "阈值"
        Me.EditConfig_5.CNTScale = 10
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 60
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 1
        Me.EditConfig_5.CNumRightMove = -40
        Me.EditConfig_5.CRange = "(0-60.0)V"
        Me.EditConfig_5.CRangeRightMove = 20
        Me.EditConfig_5.CTrackMax = 600
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "V"
        Me.EditConfig_5.CValue = 0
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(13, 3)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_5.TabIndex = 1
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "返回值"
        Me.EditConfig_6.CNTScale = 10
        Me.EditConfig_6.CNumIncrement = 0.1
        Me.EditConfig_6.CNumMax = 60
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 1
        Me.EditConfig_6.CNumRightMove = -40
        Me.EditConfig_6.CRange = "(0-60.0)V"
        Me.EditConfig_6.CRangeRightMove = 20
        Me.EditConfig_6.CTrackMax = 600
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "V"
        Me.EditConfig_6.CValue = 0
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(13, 32)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_6.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(133, 433)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(685, 298)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "电池2电压"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_11)
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.Location = New System.Drawing.Point(7, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(673, 34)
        Me.Panel2.TabIndex = 29
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "电池额定电压"
        Me.EditConfig_11.CNTScale = 10
        Me.EditConfig_11.CNumIncrement = 0.1
        Me.EditConfig_11.CNumMax = 60
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 1
        Me.EditConfig_11.CNumRightMove = 0
        Me.EditConfig_11.CRange = "(0-60.0)V"
        Me.EditConfig_11.CRangeRightMove = 0
        Me.EditConfig_11.CTrackMax = 600
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "V"
        Me.EditConfig_11.CValue = 0
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(9, 3)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_11.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 53)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(674, 117)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox3.TabIndex = 19
        Me.CheckBox3.Text = "过压警告"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_12)
        Me.Panel5.Controls.Add(Me.EditConfig_13)
        Me.Panel5.Controls.Add(Me.EditConfig_14)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel5.Location = New System.Drawing.Point(3, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(668, 95)
        Me.Panel5.TabIndex = 28
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "延时值"
        Me.EditConfig_12.CNTScale = 1
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 3600
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = -40
        Me.EditConfig_12.CRange = "(0-3600)s"
        Me.EditConfig_12.CRangeRightMove = 20
        Me.EditConfig_12.CTrackMax = 3600
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "s"
        Me.EditConfig_12.CValue = 0
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(7, 60)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(648, 29)
        Me.EditConfig_12.TabIndex = 2
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "返回值"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 1000
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = -40
        Me.EditConfig_13.CRange = "(0-1000)%"
        Me.EditConfig_13.CRangeRightMove = 20
        Me.EditConfig_13.CTrackMax = 1000
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = 0
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(7, 31)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_13.TabIndex = 1
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "阈值"
        Me.EditConfig_14.CNTScale = 1
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 1000
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = -40
        Me.EditConfig_14.CRange = "(0-1000)%"
        Me.EditConfig_14.CRangeRightMove = 20
        Me.EditConfig_14.CTrackMax = 1000
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "%"
        Me.EditConfig_14.CValue = 0
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(7, 2)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_14.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel6)
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 175)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(674, 115)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.EditConfig_15)
        Me.Panel6.Controls.Add(Me.EditConfig_16)
        Me.Panel6.Controls.Add(Me.EditConfig_17)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel6.Location = New System.Drawing.Point(3, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(668, 93)
        Me.Panel6.TabIndex = 28
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "延时值"
        Me.EditConfig_15.CNTScale = 1
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 3600
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = -40
        Me.EditConfig_15.CRange = "(0-3600)s"
        Me.EditConfig_15.CRangeRightMove = 20
        Me.EditConfig_15.CTrackMax = 3600
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "s"
        Me.EditConfig_15.CValue = 0
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.显示时间
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(7, 61)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(648, 29)
        Me.EditConfig_15.TabIndex = 2
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "返回值"
        Me.EditConfig_16.CNTScale = 1
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 1000
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = -40
        Me.EditConfig_16.CRange = "(0-1000)%"
        Me.EditConfig_16.CRangeRightMove = 20
        Me.EditConfig_16.CTrackMax = 1000
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "%"
        Me.EditConfig_16.CValue = 0
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(7, 32)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_16.TabIndex = 1
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "阈值"
        Me.EditConfig_17.CNTScale = 1
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 1000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = -40
        Me.EditConfig_17.CRange = "(0-1000)%"
        Me.EditConfig_17.CRangeRightMove = 20
        Me.EditConfig_17.CTrackMax = 1000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "%"
        Me.EditConfig_17.CValue = 0
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.正常显示
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(7, 3)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(657, 29)
        Me.EditConfig_17.TabIndex = 0
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(10, 0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox4.TabIndex = 0
        Me.CheckBox4.Text = "欠压警告"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Frm_Volt
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(956, 736)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox8)
        Me.Name = "Frm_Volt"
        Me.Text = "Frm_Volt"
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
End Class
