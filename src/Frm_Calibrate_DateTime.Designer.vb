<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_DateTime
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox41 = New System.Windows.Forms.GroupBox
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.LblC_41 = New System.Windows.Forms.Label
        Me.LblC_42 = New System.Windows.Forms.Label
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.RuntimeSet_Command_B = New System.Windows.Forms.Button
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.RunNumSet_Command_B = New System.Windows.Forms.Button
        Me.LblC_43 = New System.Windows.Forms.Label
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.LblV_42 = New System.Windows.Forms.Label
        Me.LblV_41 = New System.Windows.Forms.Label
        Me.LblC_44 = New System.Windows.Forms.Label
        Me.LblC_45 = New System.Windows.Forms.Label
        Me.Groupbox31 = New System.Windows.Forms.GroupBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.LblC_31 = New System.Windows.Forms.Label
        Me.LblC_32 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.RuntimeSet_Command_A = New System.Windows.Forms.Button
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.RunNumSet_Command_A = New System.Windows.Forms.Button
        Me.LblC_33 = New System.Windows.Forms.Label
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.LblV_32 = New System.Windows.Forms.Label
        Me.LblV_31 = New System.Windows.Forms.Label
        Me.LblC_34 = New System.Windows.Forms.Label
        Me.LblC_35 = New System.Windows.Forms.Label
        Me.Groupbox21 = New System.Windows.Forms.GroupBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.LblC_21 = New System.Windows.Forms.Label
        Me.LblC_22 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.RuntimeSet_Command = New System.Windows.Forms.Button
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.RunNumSet_Command = New System.Windows.Forms.Button
        Me.LblC_23 = New System.Windows.Forms.Label
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.LblV_22 = New System.Windows.Forms.Label
        Me.LblV_21 = New System.Windows.Forms.Label
        Me.LblC_24 = New System.Windows.Forms.Label
        Me.LblC_25 = New System.Windows.Forms.Label
        Me.Groupbox11 = New System.Windows.Forms.GroupBox
        Me.Groupbox12 = New System.Windows.Forms.GroupBox
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TimeSet_Command = New System.Windows.Forms.Button
        Me.LblC_11 = New System.Windows.Forms.Label
        Me.LblC_12 = New System.Windows.Forms.Label
        Me._Frame2_89 = New System.Windows.Forms.GroupBox
        Me.PCTime_Command = New System.Windows.Forms.Button
        Me.Groupbox13 = New System.Windows.Forms.GroupBox
        Me.LblC_13 = New System.Windows.Forms.Label
        Me.LblV_11 = New System.Windows.Forms.Label
        Me.LblC_14 = New System.Windows.Forms.Label
        Me.LblV_12 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox43.SuspendLayout()
        Me.Groupbox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox33.SuspendLayout()
        Me.Groupbox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.Groupbox11.SuspendLayout()
        Me.Groupbox12.SuspendLayout()
        Me._Frame2_89.SuspendLayout()
        Me.Groupbox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox41)
        Me.Panel1.Controls.Add(Me.Groupbox31)
        Me.Panel1.Controls.Add(Me.Groupbox21)
        Me.Panel1.Controls.Add(Me.Groupbox11)
        Me.Panel1.Location = New System.Drawing.Point(45, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 632)
        Me.Panel1.TabIndex = 161
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.GroupBox42)
        Me.GroupBox41.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox41.Controls.Add(Me.RunNumSet_Command_B)
        Me.GroupBox41.Controls.Add(Me.LblC_43)
        Me.GroupBox41.Controls.Add(Me.GroupBox43)
        Me.GroupBox41.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox41.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox41.Location = New System.Drawing.Point(7, 489)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox41.Size = New System.Drawing.Size(597, 132)
        Me.GroupBox41.TabIndex = 706
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "用户累计开机B"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.LblC_41)
        Me.GroupBox42.Controls.Add(Me.LblC_42)
        Me.GroupBox42.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox42.Controls.Add(Me.RuntimeSet_Command_B)
        Me.GroupBox42.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox42.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox42.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox42.Location = New System.Drawing.Point(10, 25)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox42.TabIndex = 717
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "时间"
        '
        'LblC_41
        '
        Me.LblC_41.AutoSize = True
        Me.LblC_41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_41.ForeColor = System.Drawing.Color.Black
        Me.LblC_41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_41.Location = New System.Drawing.Point(97, 22)
        Me.LblC_41.Name = "LblC_41"
        Me.LblC_41.Size = New System.Drawing.Size(35, 14)
        Me.LblC_41.TabIndex = 714
        Me.LblC_41.Text = "小时"
        '
        'LblC_42
        '
        Me.LblC_42.AutoSize = True
        Me.LblC_42.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_42.ForeColor = System.Drawing.Color.Black
        Me.LblC_42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_42.Location = New System.Drawing.Point(191, 22)
        Me.LblC_42.Name = "LblC_42"
        Me.LblC_42.Size = New System.Drawing.Size(35, 14)
        Me.LblC_42.TabIndex = 716
        Me.LblC_42.Text = "分钟"
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown7.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown7.TabIndex = 713
        '
        'RuntimeSet_Command_B
        '
        Me.RuntimeSet_Command_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command_B.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command_B.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command_B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command_B.Location = New System.Drawing.Point(236, 17)
        Me.RuntimeSet_Command_B.Name = "RuntimeSet_Command_B"
        Me.RuntimeSet_Command_B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command_B.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command_B.TabIndex = 184
        Me.RuntimeSet_Command_B.Text = "设置"
        Me.RuntimeSet_Command_B.UseVisualStyleBackColor = True
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown8.Location = New System.Drawing.Point(143, 19)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown8.TabIndex = 715
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown9.Location = New System.Drawing.Point(104, 94)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown9.TabIndex = 186
        '
        'RunNumSet_Command_B
        '
        Me.RunNumSet_Command_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command_B.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command_B.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command_B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command_B.Location = New System.Drawing.Point(246, 97)
        Me.RunNumSet_Command_B.Name = "RunNumSet_Command_B"
        Me.RunNumSet_Command_B.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command_B.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command_B.TabIndex = 185
        Me.RunNumSet_Command_B.Text = "设置"
        Me.RunNumSet_Command_B.UseVisualStyleBackColor = True
        '
        'LblC_43
        '
        Me.LblC_43.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_43.ForeColor = System.Drawing.Color.Black
        Me.LblC_43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_43.Location = New System.Drawing.Point(20, 97)
        Me.LblC_43.Name = "LblC_43"
        Me.LblC_43.Size = New System.Drawing.Size(64, 16)
        Me.LblC_43.TabIndex = 176
        Me.LblC_43.Text = "开机次数"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.LblV_42)
        Me.GroupBox43.Controls.Add(Me.LblV_41)
        Me.GroupBox43.Controls.Add(Me.LblC_44)
        Me.GroupBox43.Controls.Add(Me.LblC_45)
        Me.GroupBox43.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox43.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox43.Location = New System.Drawing.Point(391, 13)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox43.Size = New System.Drawing.Size(196, 109)
        Me.GroupBox43.TabIndex = 174
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "当前模块"
        '
        'LblV_42
        '
        Me.LblV_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_42.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_42.Location = New System.Drawing.Point(6, 78)
        Me.LblV_42.Name = "LblV_42"
        Me.LblV_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_42.Size = New System.Drawing.Size(187, 24)
        Me.LblV_42.TabIndex = 190
        Me.LblV_42.Text = "---"
        Me.LblV_42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_41
        '
        Me.LblV_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_41.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_41.Location = New System.Drawing.Point(6, 40)
        Me.LblV_41.Name = "LblV_41"
        Me.LblV_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_41.Size = New System.Drawing.Size(187, 21)
        Me.LblV_41.TabIndex = 188
        Me.LblV_41.Text = "XX:XX:XX"
        Me.LblV_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_44
        '
        Me.LblC_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_44.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_44.Location = New System.Drawing.Point(6, 24)
        Me.LblC_44.Name = "LblC_44"
        Me.LblC_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_44.Size = New System.Drawing.Size(187, 16)
        Me.LblC_44.TabIndex = 187
        Me.LblC_44.Text = "累计运行时间"
        Me.LblC_44.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_45
        '
        Me.LblC_45.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_45.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_45.Location = New System.Drawing.Point(6, 61)
        Me.LblC_45.Name = "LblC_45"
        Me.LblC_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_45.Size = New System.Drawing.Size(187, 16)
        Me.LblC_45.TabIndex = 189
        Me.LblC_45.Text = "累计开机次数"
        Me.LblC_45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox31
        '
        Me.Groupbox31.Controls.Add(Me.GroupBox32)
        Me.Groupbox31.Controls.Add(Me.NumericUpDown2)
        Me.Groupbox31.Controls.Add(Me.RunNumSet_Command_A)
        Me.Groupbox31.Controls.Add(Me.LblC_33)
        Me.Groupbox31.Controls.Add(Me.GroupBox33)
        Me.Groupbox31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox31.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox31.Location = New System.Drawing.Point(7, 350)
        Me.Groupbox31.Name = "Groupbox31"
        Me.Groupbox31.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox31.Size = New System.Drawing.Size(597, 132)
        Me.Groupbox31.TabIndex = 706
        Me.Groupbox31.TabStop = False
        Me.Groupbox31.Text = "用户累计开机A"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.LblC_31)
        Me.GroupBox32.Controls.Add(Me.LblC_32)
        Me.GroupBox32.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox32.Controls.Add(Me.RuntimeSet_Command_A)
        Me.GroupBox32.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox32.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox32.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox32.Location = New System.Drawing.Point(10, 25)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox32.TabIndex = 717
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "时间"
        '
        'LblC_31
        '
        Me.LblC_31.AutoSize = True
        Me.LblC_31.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_31.ForeColor = System.Drawing.Color.Black
        Me.LblC_31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_31.Location = New System.Drawing.Point(97, 22)
        Me.LblC_31.Name = "LblC_31"
        Me.LblC_31.Size = New System.Drawing.Size(35, 14)
        Me.LblC_31.TabIndex = 714
        Me.LblC_31.Text = "小时"
        '
        'LblC_32
        '
        Me.LblC_32.AutoSize = True
        Me.LblC_32.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_32.ForeColor = System.Drawing.Color.Black
        Me.LblC_32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_32.Location = New System.Drawing.Point(191, 22)
        Me.LblC_32.Name = "LblC_32"
        Me.LblC_32.Size = New System.Drawing.Size(35, 14)
        Me.LblC_32.TabIndex = 716
        Me.LblC_32.Text = "分钟"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown3.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown3.TabIndex = 713
        '
        'RuntimeSet_Command_A
        '
        Me.RuntimeSet_Command_A.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command_A.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command_A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command_A.Location = New System.Drawing.Point(236, 17)
        Me.RuntimeSet_Command_A.Name = "RuntimeSet_Command_A"
        Me.RuntimeSet_Command_A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command_A.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command_A.TabIndex = 184
        Me.RuntimeSet_Command_A.Text = "设置"
        Me.RuntimeSet_Command_A.UseVisualStyleBackColor = True
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown4.Location = New System.Drawing.Point(143, 19)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown4.TabIndex = 715
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown2.Location = New System.Drawing.Point(104, 94)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown2.TabIndex = 186
        '
        'RunNumSet_Command_A
        '
        Me.RunNumSet_Command_A.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command_A.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command_A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command_A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command_A.Location = New System.Drawing.Point(246, 97)
        Me.RunNumSet_Command_A.Name = "RunNumSet_Command_A"
        Me.RunNumSet_Command_A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command_A.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command_A.TabIndex = 185
        Me.RunNumSet_Command_A.Text = "设置"
        Me.RunNumSet_Command_A.UseVisualStyleBackColor = True
        '
        'LblC_33
        '
        Me.LblC_33.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_33.ForeColor = System.Drawing.Color.Black
        Me.LblC_33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_33.Location = New System.Drawing.Point(20, 97)
        Me.LblC_33.Name = "LblC_33"
        Me.LblC_33.Size = New System.Drawing.Size(64, 16)
        Me.LblC_33.TabIndex = 176
        Me.LblC_33.Text = "开机次数"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.LblV_32)
        Me.GroupBox33.Controls.Add(Me.LblV_31)
        Me.GroupBox33.Controls.Add(Me.LblC_34)
        Me.GroupBox33.Controls.Add(Me.LblC_35)
        Me.GroupBox33.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox33.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox33.Location = New System.Drawing.Point(391, 13)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox33.Size = New System.Drawing.Size(196, 109)
        Me.GroupBox33.TabIndex = 174
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "当前模块"
        '
        'LblV_32
        '
        Me.LblV_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_32.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_32.Location = New System.Drawing.Point(6, 78)
        Me.LblV_32.Name = "LblV_32"
        Me.LblV_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_32.Size = New System.Drawing.Size(187, 24)
        Me.LblV_32.TabIndex = 190
        Me.LblV_32.Text = "---"
        Me.LblV_32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_31
        '
        Me.LblV_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_31.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_31.Location = New System.Drawing.Point(6, 40)
        Me.LblV_31.Name = "LblV_31"
        Me.LblV_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_31.Size = New System.Drawing.Size(187, 21)
        Me.LblV_31.TabIndex = 188
        Me.LblV_31.Text = "XX:XX:XX"
        Me.LblV_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_34
        '
        Me.LblC_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_34.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_34.Location = New System.Drawing.Point(6, 24)
        Me.LblC_34.Name = "LblC_34"
        Me.LblC_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_34.Size = New System.Drawing.Size(187, 16)
        Me.LblC_34.TabIndex = 187
        Me.LblC_34.Text = "累计运行时间"
        Me.LblC_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_35
        '
        Me.LblC_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_35.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_35.Location = New System.Drawing.Point(6, 61)
        Me.LblC_35.Name = "LblC_35"
        Me.LblC_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_35.Size = New System.Drawing.Size(187, 16)
        Me.LblC_35.TabIndex = 189
        Me.LblC_35.Text = "累计开机次数"
        Me.LblC_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox21
        '
        Me.Groupbox21.Controls.Add(Me.GroupBox22)
        Me.Groupbox21.Controls.Add(Me.NumericUpDown1)
        Me.Groupbox21.Controls.Add(Me.RunNumSet_Command)
        Me.Groupbox21.Controls.Add(Me.LblC_23)
        Me.Groupbox21.Controls.Add(Me.GroupBox23)
        Me.Groupbox21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox21.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox21.Location = New System.Drawing.Point(7, 213)
        Me.Groupbox21.Name = "Groupbox21"
        Me.Groupbox21.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox21.Size = New System.Drawing.Size(597, 130)
        Me.Groupbox21.TabIndex = 704
        Me.Groupbox21.TabStop = False
        Me.Groupbox21.Text = "累计开机"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.LblC_21)
        Me.GroupBox22.Controls.Add(Me.LblC_22)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox22.Controls.Add(Me.RuntimeSet_Command)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox22.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox22.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox22.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox22.TabIndex = 717
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "时间"
        '
        'LblC_21
        '
        Me.LblC_21.AutoSize = True
        Me.LblC_21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_21.ForeColor = System.Drawing.Color.Black
        Me.LblC_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_21.Location = New System.Drawing.Point(97, 22)
        Me.LblC_21.Name = "LblC_21"
        Me.LblC_21.Size = New System.Drawing.Size(35, 14)
        Me.LblC_21.TabIndex = 714
        Me.LblC_21.Text = "小时"
        '
        'LblC_22
        '
        Me.LblC_22.AutoSize = True
        Me.LblC_22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_22.ForeColor = System.Drawing.Color.Black
        Me.LblC_22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_22.Location = New System.Drawing.Point(191, 22)
        Me.LblC_22.Name = "LblC_22"
        Me.LblC_22.Size = New System.Drawing.Size(35, 14)
        Me.LblC_22.TabIndex = 716
        Me.LblC_22.Text = "分钟"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown5.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown5.TabIndex = 713
        '
        'RuntimeSet_Command
        '
        Me.RuntimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command.Location = New System.Drawing.Point(236, 17)
        Me.RuntimeSet_Command.Name = "RuntimeSet_Command"
        Me.RuntimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command.TabIndex = 184
        Me.RuntimeSet_Command.Text = "设置"
        Me.RuntimeSet_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown6.Location = New System.Drawing.Point(143, 19)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown6.TabIndex = 715
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(104, 91)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 24)
        Me.NumericUpDown1.TabIndex = 186
        '
        'RunNumSet_Command
        '
        Me.RunNumSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command.Location = New System.Drawing.Point(246, 94)
        Me.RunNumSet_Command.Name = "RunNumSet_Command"
        Me.RunNumSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command.TabIndex = 185
        Me.RunNumSet_Command.Text = "设置"
        Me.RunNumSet_Command.UseVisualStyleBackColor = True
        '
        'LblC_23
        '
        Me.LblC_23.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_23.ForeColor = System.Drawing.Color.Black
        Me.LblC_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_23.Location = New System.Drawing.Point(20, 94)
        Me.LblC_23.Name = "LblC_23"
        Me.LblC_23.Size = New System.Drawing.Size(64, 16)
        Me.LblC_23.TabIndex = 176
        Me.LblC_23.Text = "开机次数"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.LblV_22)
        Me.GroupBox23.Controls.Add(Me.LblV_21)
        Me.GroupBox23.Controls.Add(Me.LblC_24)
        Me.GroupBox23.Controls.Add(Me.LblC_25)
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox23.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox23.Location = New System.Drawing.Point(391, 10)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox23.Size = New System.Drawing.Size(196, 109)
        Me.GroupBox23.TabIndex = 174
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "当前模块"
        '
        'LblV_22
        '
        Me.LblV_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_22.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_22.Location = New System.Drawing.Point(6, 78)
        Me.LblV_22.Name = "LblV_22"
        Me.LblV_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_22.Size = New System.Drawing.Size(187, 24)
        Me.LblV_22.TabIndex = 190
        Me.LblV_22.Text = "---"
        Me.LblV_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_21
        '
        Me.LblV_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_21.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_21.Location = New System.Drawing.Point(6, 40)
        Me.LblV_21.Name = "LblV_21"
        Me.LblV_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_21.Size = New System.Drawing.Size(187, 21)
        Me.LblV_21.TabIndex = 188
        Me.LblV_21.Text = "XX:XX:XX"
        Me.LblV_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_24
        '
        Me.LblC_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_24.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_24.Location = New System.Drawing.Point(6, 24)
        Me.LblC_24.Name = "LblC_24"
        Me.LblC_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_24.Size = New System.Drawing.Size(187, 16)
        Me.LblC_24.TabIndex = 187
        Me.LblC_24.Text = "累计运行时间"
        Me.LblC_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_25
        '
        Me.LblC_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_25.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_25.Location = New System.Drawing.Point(6, 61)
        Me.LblC_25.Name = "LblC_25"
        Me.LblC_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_25.Size = New System.Drawing.Size(187, 16)
        Me.LblC_25.TabIndex = 189
        Me.LblC_25.Text = "累计开机次数"
        Me.LblC_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox11
        '
        Me.Groupbox11.Controls.Add(Me.Groupbox12)
        Me.Groupbox11.Controls.Add(Me._Frame2_89)
        Me.Groupbox11.Controls.Add(Me.Groupbox13)
        Me.Groupbox11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox11.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox11.Location = New System.Drawing.Point(7, 4)
        Me.Groupbox11.Name = "Groupbox11"
        Me.Groupbox11.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox11.Size = New System.Drawing.Size(597, 202)
        Me.Groupbox11.TabIndex = 159
        Me.Groupbox11.TabStop = False
        Me.Groupbox11.Text = "日期/时间"
        '
        'Groupbox12
        '
        Me.Groupbox12.Controls.Add(Me.DateTimePicker2)
        Me.Groupbox12.Controls.Add(Me.DateTimePicker1)
        Me.Groupbox12.Controls.Add(Me.TimeSet_Command)
        Me.Groupbox12.Controls.Add(Me.LblC_11)
        Me.Groupbox12.Controls.Add(Me.LblC_12)
        Me.Groupbox12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox12.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox12.Location = New System.Drawing.Point(12, 24)
        Me.Groupbox12.Name = "Groupbox12"
        Me.Groupbox12.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox12.Size = New System.Drawing.Size(369, 98)
        Me.Groupbox12.TabIndex = 165
        Me.Groupbox12.TabStop = False
        Me.Groupbox12.Text = "设置模块日期/时间"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(65, 57)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker2.TabIndex = 170
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(65, 22)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker1.TabIndex = 169
        Me.DateTimePicker1.Value = New Date(2010, 7, 12, 0, 0, 0, 0)
        '
        'TimeSet_Command
        '
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeSet_Command.Location = New System.Drawing.Point(241, 37)
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeSet_Command.Size = New System.Drawing.Size(107, 27)
        Me.TimeSet_Command.TabIndex = 166
        Me.TimeSet_Command.Text = "设置"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        '
        'LblC_11
        '
        Me.LblC_11.AutoSize = True
        Me.LblC_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_11.Location = New System.Drawing.Point(8, 22)
        Me.LblC_11.Name = "LblC_11"
        Me.LblC_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_11.Size = New System.Drawing.Size(35, 14)
        Me.LblC_11.TabIndex = 168
        Me.LblC_11.Text = "日期"
        '
        'LblC_12
        '
        Me.LblC_12.AutoSize = True
        Me.LblC_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_12.Location = New System.Drawing.Point(8, 60)
        Me.LblC_12.Name = "LblC_12"
        Me.LblC_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_12.Size = New System.Drawing.Size(35, 14)
        Me.LblC_12.TabIndex = 167
        Me.LblC_12.Text = "时间"
        '
        '_Frame2_89
        '
        Me._Frame2_89.Controls.Add(Me.PCTime_Command)
        Me._Frame2_89.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._Frame2_89.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_89.Location = New System.Drawing.Point(201, 127)
        Me._Frame2_89.Name = "_Frame2_89"
        Me._Frame2_89.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_89.Size = New System.Drawing.Size(180, 64)
        Me._Frame2_89.TabIndex = 164
        Me._Frame2_89.TabStop = False
        '
        'PCTime_Command
        '
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.PCTime_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PCTime_Command.Location = New System.Drawing.Point(15, 22)
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PCTime_Command.Size = New System.Drawing.Size(151, 27)
        Me.PCTime_Command.TabIndex = 169
        Me.PCTime_Command.Text = "与电脑时间同步"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        '
        'Groupbox13
        '
        Me.Groupbox13.Controls.Add(Me.LblC_13)
        Me.Groupbox13.Controls.Add(Me.LblV_11)
        Me.Groupbox13.Controls.Add(Me.LblC_14)
        Me.Groupbox13.Controls.Add(Me.LblV_12)
        Me.Groupbox13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox13.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox13.Location = New System.Drawing.Point(391, 20)
        Me.Groupbox13.Name = "Groupbox13"
        Me.Groupbox13.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox13.Size = New System.Drawing.Size(196, 175)
        Me.Groupbox13.TabIndex = 159
        Me.Groupbox13.TabStop = False
        Me.Groupbox13.Text = "当前模块"
        '
        'LblC_13
        '
        Me.LblC_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_13.Location = New System.Drawing.Point(10, 24)
        Me.LblC_13.Name = "LblC_13"
        Me.LblC_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_13.Size = New System.Drawing.Size(183, 17)
        Me.LblC_13.TabIndex = 163
        Me.LblC_13.Text = "模块日期(yyyy-mm-dd)"
        Me.LblC_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_11
        '
        Me.LblV_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_11.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_11.Location = New System.Drawing.Point(6, 52)
        Me.LblV_11.Name = "LblV_11"
        Me.LblV_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_11.Size = New System.Drawing.Size(187, 28)
        Me.LblV_11.TabIndex = 162
        Me.LblV_11.Text = "XXXX-XX-XX"
        Me.LblV_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_14
        '
        Me.LblC_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_14.Location = New System.Drawing.Point(6, 103)
        Me.LblC_14.Name = "LblC_14"
        Me.LblC_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_14.Size = New System.Drawing.Size(187, 17)
        Me.LblC_14.TabIndex = 161
        Me.LblC_14.Text = "模块时间(hh:mm:ss)"
        Me.LblC_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_12
        '
        Me.LblV_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_12.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_12.Location = New System.Drawing.Point(6, 126)
        Me.LblV_12.Name = "LblV_12"
        Me.LblV_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_12.Size = New System.Drawing.Size(187, 30)
        Me.LblV_12.TabIndex = 160
        Me.LblV_12.Text = "XX:XX:XX"
        Me.LblV_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Calibrate_DateTime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(706, 647)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Calibrate_DateTime"
        Me.Text = "Frm_Calibrate_DateTime"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox43.ResumeLayout(False)
        Me.Groupbox31.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.Groupbox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.Groupbox11.ResumeLayout(False)
        Me.Groupbox12.ResumeLayout(False)
        Me.Groupbox12.PerformLayout()
        Me._Frame2_89.ResumeLayout(False)
        Me.Groupbox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Groupbox31 As System.Windows.Forms.GroupBox
    Public WithEvents Groupbox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_21 As System.Windows.Forms.Label
    Friend WithEvents LblC_22 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command As System.Windows.Forms.Button
    Friend WithEvents LblC_23 As System.Windows.Forms.Label
    Public WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Public WithEvents LblV_22 As System.Windows.Forms.Label
    Public WithEvents LblV_21 As System.Windows.Forms.Label
    Public WithEvents LblC_24 As System.Windows.Forms.Label
    Public WithEvents LblC_25 As System.Windows.Forms.Label
    Public WithEvents Groupbox11 As System.Windows.Forms.GroupBox
    Public WithEvents Groupbox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents TimeSet_Command As System.Windows.Forms.Button
    Public WithEvents LblC_11 As System.Windows.Forms.Label
    Public WithEvents LblC_12 As System.Windows.Forms.Label
    Public WithEvents _Frame2_89 As System.Windows.Forms.GroupBox
    Public WithEvents PCTime_Command As System.Windows.Forms.Button
    Public WithEvents Groupbox13 As System.Windows.Forms.GroupBox
    Public WithEvents LblC_13 As System.Windows.Forms.Label
    Public WithEvents LblV_11 As System.Windows.Forms.Label
    Public WithEvents LblC_14 As System.Windows.Forms.Label
    Public WithEvents LblV_12 As System.Windows.Forms.Label
    Public WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox42 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_41 As System.Windows.Forms.Label
    Friend WithEvents LblC_42 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command_B As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command_B As System.Windows.Forms.Button
    Friend WithEvents LblC_43 As System.Windows.Forms.Label
    Public WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Public WithEvents LblV_42 As System.Windows.Forms.Label
    Public WithEvents LblV_41 As System.Windows.Forms.Label
    Public WithEvents LblC_44 As System.Windows.Forms.Label
    Public WithEvents LblC_45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_31 As System.Windows.Forms.Label
    Friend WithEvents LblC_32 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command_A As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command_A As System.Windows.Forms.Button
    Friend WithEvents LblC_33 As System.Windows.Forms.Label
    Public WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Public WithEvents LblV_32 As System.Windows.Forms.Label
    Public WithEvents LblV_31 As System.Windows.Forms.Label
    Public WithEvents LblC_34 As System.Windows.Forms.Label
    Public WithEvents LblC_35 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
