' Starts up the main form, closes it, and handles a hidden key sequence. On load, the language and
' ModAddr settings from SysSetting are copied into APC.Common, along with the tree view. InitValue
' then builds the tree, allocates the data buffers and fills the serial toolbar defaults, and only
' after that does the main timer start. KeyPress keeps KeyName across presses and watches for
' Ctrl+J followed by Ctrl+Z. When it sees that pair, it adds or removes calibration entries under
' the third top-level tree node, depending on the model name.
Imports System.Threading
Imports System.IO.Ports
Imports APC


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Ctrl+J arrives as character 10 and Ctrl+Z as 26. Any other key clears KeyName, so only
        ' an unbroken J-then-Z run reaches the check below.
        If (e.KeyChar = ChrW(10)) Then
            KeyName = KeyName + "J"
        ElseIf (e.KeyChar = ChrW(26)) Then
            KeyName = KeyName + "Z"
        Else
            KeyName = ""
        End If

        If KeyName = "JZ" Then
            If SysSetting.ModName = "APC715" Or SysSetting.ModName = "APC716" Then
                ' The node object is held in AdjustNode. If it is currently the last child it is
                ' removed, otherwise it is added back and selected, so the same node flips in and
                ' out on each sequence.
                If TreeView1.Nodes(2).LastNode Is AdjustNode Then
                    AdjustNode = TreeView1.Nodes(2).LastNode
                    TreeView1.Nodes(2).LastNode.Remove()
                Else
                    TreeView1.Nodes(2).Nodes.Add(AdjustNode)
                    TreeView1.SelectedNode = TreeView1.Nodes(2).LastNode
                End If
            ElseIf SysSetting.modName = "APC615" Then
                ' A count above 1 means entries were added after the first child. Index 1 is
                ' removed up to twice, which covers the two entries APC1700 adds, and the
                ' selection moves to node 1 so it does not stay on a removed node.
                If TreeView1.Nodes(2).Nodes.Count > 1 Then
                    TreeView1.Nodes(2).Nodes(1).Remove()
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        TreeView1.Nodes(2).Nodes(1).Remove()
                    End If
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                Else
                    ' Language 0 picks simplified Chinese text, 2 picks traditional, and any other
                    ' value picks English. The same choice is made in the other model branches and
                    ' in InitValue.
                    If SysSetting.Language = 0 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                    ElseIf SysSetting.Language = 2 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                    Else
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                    End If
                    ' Selects the entry just added, which sits at index 1 after the existing first
                    ' child.
                    TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                End If

            ElseIf SysSetting.modName = "APC715N" Then
                If TreeView1.Nodes(2).Nodes.Count > 1 Then
                    TreeView1.Nodes(2).Nodes(1).Remove()
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        TreeView1.Nodes(2).Nodes(1).Remove()
                    End If
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                Else
                    If SysSetting.Language = 0 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                    ElseIf SysSetting.Language = 2 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                    Else
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                    End If
                    TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                End If
            ElseIf SysSetting.modName = "APC1700" Then
                If TreeView1.Nodes(2).Nodes.Count > 1 Then
                    TreeView1.Nodes(2).Nodes(1).Remove()
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        TreeView1.Nodes(2).Nodes(1).Remove()
                    End If
                    TreeView1.SelectedNode = TreeView1.Nodes(1)
                Else
                    If SysSetting.Language = 0 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                        TreeView1.Nodes(2).Nodes.Add("LockCloud", "锁机云猫")
                    ElseIf SysSetting.Language = 2 Then
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                        TreeView1.Nodes(2).Nodes.Add("LockCloud", "锁机云猫")
                    Else
                        TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                        TreeView1.Nodes(2).Nodes.Add("LockCloud", "Modem&Lock")
                    End If
                    TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                End If
            End If
            ' Clears the sequence after handling it, so the next toggle needs a fresh Ctrl+J,
            ' Ctrl+Z.
            KeyName = ""
        End If
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These APC.Common values are set before InitValue runs, and the timer starts only after
        ' everything it may use has been allocated.
        APC.Common.Language = SysSetting.Language
        APC.Common.ModAddr = SysSetting.ModAddr
        APC.Common.Fr_M_Tree = TreeView1
        InitValue()
        APC.PicDefine.warnFrm = New Frm_DownLoadPic
        APC.PicDefine.warnFrm1700 = New Frm_DownLoadPic1700
        fr.Enabled = False
        fr.Enabled = True
        TmrMain.Start()
    End Sub

    Public Sub InitValue()

        ChangeLanguage(SysSetting.ModName, True, True)
        TreeView1.Nodes(1).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
        ' A VB array bound is the upper index, so these arrays hold 48 and 246 elements.
        BitData = New UShort(47) {}
        RealTimeData = New UShort(245) {}
        Dim i As Integer = 0
        ToolStripTextBox3.BeginUpdate()
        ' Offers addresses 1 to 254, then shows the saved address as the current text.
        For i = 1 To 254
            ToolStripTextBox3.Items.Add(i)
        Next
        ToolStripTextBox3.EndUpdate()
        ToolStripTextBox3.Text = SysSetting.ModAddr
        ComCheck()
        APC.Common.COM.BaudRate = 9600
        APC.Common.COM.DataBits = 8
        ' A setting of 2 gives two stop bits and anything else gives one. The Tag stores the
        ' matching combo index, 1 or 0.
        APC.Common.COM.StopBits = IIf(SysSetting.StopBit = 2, 2, 1)
        ToolStripComboBox3.Tag = IIf(SysSetting.StopBit = 2, 1, 0)
        ToolStripComboBox3.SelectedIndex = ToolStripComboBox3.Tag
        ToolStripComboBox2.Items.Clear()
        If SysSetting.Language = 0 Then
            ToolStripComboBox2.Items.AddRange(New Object() {"无校验", "奇校验", "偶校验"})
        ElseIf SysSetting.Language = 2 Then
            ToolStripComboBox2.Items.AddRange(New Object() {"無校驗", "奇校驗", "偶校驗"})
        Else
            ' An unrecognised language value falls back to English and forces APC.Common.Language
            ' to 1.
            APC.Common.Language = 1
            ToolStripComboBox2.Items.AddRange(New Object() {"No check", "Odd check", "Even Check"})
        End If
        ToolStripComboBox2.SelectedIndex = 0
        ToolStripComboBox1.Items.Clear()
        ToolStripComboBox1.Items.AddRange(New Object() {"2400", "4800", "9600", "19200", "38400"})
        ' Index 2 is "9600", which keeps the display in line with the baud rate set above.
        ToolStripComboBox1.SelectedIndex = 2
        APC.Common.ModAddr = SysSetting.ModAddr
        APC.Common.ComStyle = Define.ComStyle
    End Sub

End Class
