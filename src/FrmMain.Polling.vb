' Runs the polling loop for the serial link to the connected controller and keeps the main
' window's connection status in step with it. On each tick the handler applies any changed serial
' settings and reopens the port when asked. Every twelfth tick it reads a register that identifies
' the model. It then passes control to that model's work routine and turns the error flags that
' routine leaves behind into status text, an alarm label, and enabled or disabled read/write
' commands. State is shared across ticks through the times counter, the APC.Common error flags,
' CurrentMonitorModuleName and FirstConnect. ComCheck rebuilds the port lists and is reused by the
' refresh and new-configuration handlers.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stopping the timer first matters because the ReadWriteData exchange and the modal MsgBox
    ''' prompts both run inside this handler, and MsgBox pumps messages that could otherwise fire
    ''' another tick. The timer is restarted on both exit paths: the early Exit Sub and the end of
    ''' the method.
    ''' </summary>
    Private Sub TmrMain_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrMain.Tick

        TmrMain.Stop()
        ' times sets how often the model is identified. It is incremented here, the model is
        ' identified only when it reaches 0, and it is wrapped to -1 once it passes 10. For
        ' example, a tick that makes it 11 resets it to -1, and the next tick makes it 0 and
        ' identifies the model, so identification recurs every 12 ticks.
        times += 1
        Debug.Print("######################TmrMain.Tick")

        ' Each setting is written only when it differs from the port's current value, so an
        ' unchanged setting is not reassigned every 10 ms. A StopBit of 2 maps to StopBits.Two,
        ' and every other value maps to StopBits.One.
        If (SysSetting.StopBit <> APC.Common.COM.StopBits) Then APC.Common.COM.StopBits = IIf(SysSetting.StopBit = 2, Ports.StopBits.Two, Ports.StopBits.One)
        ' CheckBit is assigned to Parity without conversion, so its numeric value must match the
        ' System.IO.Ports.Parity enum, where None is 0, Odd 1, Even 2, Mark 3 and Space 4.
        If (SysSetting.CheckBit <> APC.Common.COM.Parity) Then APC.Common.COM.Parity = SysSetting.CheckBit
        If (SysSetting.BaudRate <> APC.Common.COM.BaudRate) Then APC.Common.COM.BaudRate = SysSetting.BaudRate


        ' Com_Refresh is a one-shot request. It is cleared before OpenCom runs, so the port is
        ' reopened once per request, and the result of OpenCom is not acted on here.
        If APC.Common.Com_Refresh Then
            APC.Common.Com_Refresh = False
            If Not OpenCom() Then

            End If
        End If

        Dim max_num As Integer

        ' Identification runs when at least one of the two error flags is clear and the counter
        ' has just reached 0. Because VB's Or and And evaluate both operands, every part is always
        ' checked.
        If ((Not APC.Common.ComData_Err) Or (Not APC.Common.Com_Err)) And (times = 0) Then

            ' When the read succeeds, InData(0) holds a model code. When it fails, the previously
            ' identified model name stays in use.
            If ReadWriteData(APC.Common.ModAddr, &H3, &HD9, 2, 0) Then
                ' Codes 1715 and 11700 are special-cased. Any other code becomes "APC" plus its
                ' value, so 615 gives "APC615" and 716 gives "APC716", while 1715 gives "APC715N"
                ' rather than "APC1715".
                If (InData(0) = 1715) Then
                    CurrentMonitorModuleName = "APC715N"
                Else
                    If (InData(0) = 11700) Then
                        CurrentMonitorModuleName = "APC1700"
                    Else
                        CurrentMonitorModuleName = "APC" & InData(0)
                    End If
                End If
                ' When the identified model differs from the loaded configuration, an unsupported
                ' name sets both error flags, which sends this tick into the disconnected branch
                ' below. A supported name closes fr and APC.Common.fr, reloads through
                ' ChangeLanguage, and stores the new ModName.
                If (ContrConfig.Name <> CurrentMonitorModuleName) Then
                    If (CurrentMonitorModuleName <> "APC615") And (CurrentMonitorModuleName <> "APC715") And (CurrentMonitorModuleName <> "APC716") And (CurrentMonitorModuleName <> "APC715N") And (CurrentMonitorModuleName <> "APC1700") Then
                        APC.Common.ComData_Err = True
                        APC.Common.Com_Err = True
                    Else
                        fr.Close()
                        APC.Common.fr.Close()
                        ChangeLanguage(CurrentMonitorModuleName, False, True)
                        SysSetting.ModName = CurrentMonitorModuleName
                    End If
                End If
                ' This is checked again after the switch attempt. Red status text means
                ' ContrConfig.Name still differs from the identified model.
                If (ContrConfig.Name <> CurrentMonitorModuleName) Then
                    ToolStripStatusLabel2.ForeColor = Color.Red
                Else
                    ToolStripStatusLabel2.ForeColor = Color.Black
                End If
            Else
                max_num = 0
            End If
        End If

        If (times > 10) Then
            times = -1
        End If

        ' Both model-independent failures land here and skip every work routine. The
        ' identification step above requires at least one flag to be clear, so once both are set
        ' the tick keeps exiting here until something else clears a flag, for example
        ' RefreshToolStrip_Click clearing Com_Err. The interval is left at whatever value it last
        ' had.
        If APC.Common.ComData_Err Or APC.Common.Com_Err Then
            With ToolStripStatusLabel2
                .Text = Common.Info(info_Text.未连接)
                ReadToolStripButton.Enabled = False
                WriteToolStripButton.Enabled = False
                ReadConfigToolStripMenuItem.Enabled = False
                WriteToolStripMenuItem.Enabled = False
                .Image = My.Resources.通讯故障
            End With
            ToolStripStatusLabel6.Visible = False
            TmrMain.Start()
            Exit Sub

        ElseIf (CurrentMonitorModuleName = "APC715") Or (CurrentMonitorModuleName = "APC716") Then

            ' APC715 and APC716 share MainFun.MainWork. That routine may set the error flags,
            ' which are tested immediately afterwards to choose between the failure and connected
            ' displays.
            MainFun.MainWork()

            If APC.Common.ComData_Err Or APC.Common.Com_Err Then


                ' While the link fails, polling slows to 500 ms. On success it returns to 10 ms.
                TmrMain.Interval = 500

                With ToolStripStatusLabel2
                    .Text = Common.Info(info_Text.未连接)
                    ReadToolStripButton.Enabled = False
                    WriteToolStripButton.Enabled = False
                    ReadConfigToolStripMenuItem.Enabled = False
                    WriteToolStripMenuItem.Enabled = False

                    ' Tag alternates the two images so the icon blinks, with one change per 500 ms
                    ' tick. An unset Tag is Nothing and does not equal 1, so the first failing
                    ' tick shows the connection image and sets Tag to 1.
                    If .Tag = 1 Then
                        .Image = My.Resources.通讯故障
                        .Tag = 0

                    Else
                        .Image = My.Resources.通讯连接
                        .Tag = 1
                    End If
                End With
                ' If a mode-config read or a config write was running when the link dropped, its
                ' progress bar and Button1 are hidden. This branch tests ComCmd, while the APC615
                ' branch tests APC.Common.ComCmd.
                If (ComCmd.RModeConfig Or ComCmd.WConfig) Then
                    ProgressBar.Visible = False
                    Button1.Visible = False
                End If
            Else

                TmrMain.Interval = 10

                ' Only the 715/716 branch labels the connection with ContrMonitor.Name. The other
                ' branches use CurrentMonitorModuleName.
                ToolStripStatusLabel2.Text = Common.Info(info_Text.已连接) & "-" & ContrMonitor.Name
                ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ReadToolStripButton.Enabled = True
                WriteToolStripButton.Enabled = True
                ReadConfigToolStripMenuItem.Enabled = True
                WriteToolStripMenuItem.Enabled = True

                With ToolStripStatusLabel6

                    ' Alarms are checked in priority order: Stop, Warning, SharpStop, SharpError.
                    ' Only the first active one is shown, with its own colours. With no alarm
                    ' active, the label is blanked and hidden.
                    If ContrMonitor.AlarmList(Common._AlarmType.Stop).State Then
                        .Visible = True
                        .Text = Common.Info(info_Text.停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf ContrMonitor.AlarmList(Common._AlarmType.Warning).State Then
                        .Visible = True
                        .Text = Common.Info(info_Text.警告报警)
                        .ForeColor = Color.Black
                        .BackColor = Color.Yellow
                    ElseIf ContrMonitor.AlarmList(Common._AlarmType.SharpStop).State Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共散热停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    ElseIf ContrMonitor.AlarmList(Common._AlarmType.SharpError).State Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共故障怠速报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Olive
                    Else
                        .Text = ""
                        .Visible = False
                    End If

                End With

                ' FirstConnect is set whether the user chooses OK or Cancel, so the
                ' read-configuration prompt appears only on the first connected tick until
                ' FirstConnect is reset elsewhere. On OK, this path sets WorkNum to 5 and raises
                ' ComCmd.RConfig.
                If Not FirstConnect Then
                    If (MsgBox(Common.Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                        WorkNum = 5
                        ComCmd.RConfig = True
                    End If
                    FirstConnect = True
                End If

            End If


        ElseIf CurrentMonitorModuleName = "APC715N" Then

            ' APC715N has its own work routine. The alarm state then comes from the single code
            ' APC.Common.AlarmType rather than from an alarm list.
            CurrentContr715N.MainWork_APC()

            If APC.Common.ComData_Err Or APC.Common.Com_Err Then

                TmrMain.Interval = 500

                With ToolStripStatusLabel2
                    .Text = Common.Info(info_Text.未连接)
                    ReadToolStripButton.Enabled = False
                    WriteToolStripButton.Enabled = False
                    ReadConfigToolStripMenuItem.Enabled = False
                    WriteToolStripMenuItem.Enabled = False

                    If .Tag = 1 Then
                        .Image = My.Resources.通讯故障
                        .Tag = 0
                    Else
                        .Image = My.Resources.通讯连接
                        .Tag = 1
                    End If
                End With
                If (ComCmd.RModeConfig Or ComCmd.WConfig) Then
                    ProgressBar.Visible = False
                    Button1.Visible = False
                End If
            Else

                TmrMain.Interval = 10

                ToolStripStatusLabel2.Text = Common.Info(info_Text.已连接) & "-" & CurrentMonitorModuleName
                ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ReadToolStripButton.Enabled = True
                WriteToolStripButton.Enabled = True
                ReadConfigToolStripMenuItem.Enabled = True
                WriteToolStripMenuItem.Enabled = True

                With ToolStripStatusLabel6

                    ' Codes 0 to 3 map to the same four labels and colours as the 715/716 alarm
                    ' list, in the same order. Any other code hides the label.
                    If (APC.Common.AlarmType = 0) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf (APC.Common.AlarmType = 1) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.警告报警)
                        .ForeColor = Color.Black
                        .BackColor = Color.Yellow
                    ElseIf (APC.Common.AlarmType = 2) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共散热停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    ElseIf (APC.Common.AlarmType = 3) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共故障怠速报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Olive
                    Else
                        .Text = ""
                        .Visible = False
                    End If

                End With

                If Not FirstConnect Then
                    If (MsgBox(Common.Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then

                        ' FirstRConfig runs before the read request is raised. The config-file
                        ' name box is then cleared and hidden, just as a manual read does.
                        APC715N.APC715NFunction.FirstRConfig()
                        APC.Common.ComCmd.RConfig = True
                        ToolStripTextBox4.Text = ""
                        ConfigFileToolStrip.Visible = False
                        ToolStripTextBox4.Visible = False
                    End If
                    FirstConnect = True
                End If


            End If

        ElseIf CurrentMonitorModuleName = "APC615" Then

            ' APC615 uses CurrentContr for its work routine. Its status and alarm handling below
            ' follow the same pattern as the APC715N branch.
            CurrentContr.MainWork_APC()

            If APC.Common.ComData_Err Or APC.Common.Com_Err Then

                TmrMain.Interval = 500

                With ToolStripStatusLabel2
                    .Text = Common.Info(info_Text.未连接)
                    ReadToolStripButton.Enabled = False
                    WriteToolStripButton.Enabled = False
                    ReadConfigToolStripMenuItem.Enabled = False
                    WriteToolStripMenuItem.Enabled = False

                    If .Tag = 1 Then
                        .Image = My.Resources.通讯故障
                        .Tag = 0

                    Else
                        .Image = My.Resources.通讯连接
                        .Tag = 1
                    End If
                End With
                ' Unlike the other branches, this one checks the request flags on
                ' APC.Common.ComCmd.
                If (APC.Common.ComCmd.RModeConfig Or APC.Common.ComCmd.WConfig) Then
                    ProgressBar.Visible = False
                    Button1.Visible = False
                End If
            Else

                TmrMain.Interval = 10

                ToolStripStatusLabel2.Text = Common.Info(info_Text.已连接) & "-" & CurrentMonitorModuleName
                ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ReadToolStripButton.Enabled = True
                WriteToolStripButton.Enabled = True
                ReadConfigToolStripMenuItem.Enabled = True
                WriteToolStripMenuItem.Enabled = True


                With ToolStripStatusLabel6

                    If (APC.Common.AlarmType = 0) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf (APC.Common.AlarmType = 1) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.警告报警)
                        .ForeColor = Color.Black
                        .BackColor = Color.Yellow
                    ElseIf (APC.Common.AlarmType = 2) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共散热停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    ElseIf (APC.Common.AlarmType = 3) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共故障怠速报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Olive
                    Else
                        .Text = ""
                        .Visible = False
                    End If

                End With

                If Not FirstConnect Then
                    If (MsgBox(Common.Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then
                        APC615.APC615Function.FirstRConfig()
                        APC.Common.ComCmd.RConfig = True
                        ToolStripTextBox4.Text = ""
                        ConfigFileToolStrip.Visible = False
                        ToolStripTextBox4.Visible = False
                    End If
                    FirstConnect = True
                End If

            End If

        ElseIf CurrentMonitorModuleName = "APC1700" Then

            ' APC1700 uses CurrentContr1700. The rest of this branch follows the same pattern as
            ' the APC715N branch, using APC1700Function.FirstRConfig.
            CurrentContr1700.MainWork_APC()

            If APC.Common.ComData_Err Or APC.Common.Com_Err Then

                TmrMain.Interval = 500
                With ToolStripStatusLabel2
                    .Text = Common.Info(info_Text.未连接)

                        ReadToolStripButton.Enabled = False
                        WriteToolStripButton.Enabled = False
                        ReadConfigToolStripMenuItem.Enabled = False
                        WriteToolStripMenuItem.Enabled = False

                        If .Tag = 1 Then
                            .Image = My.Resources.通讯故障
                            .Tag = 0

                        Else
                            .Image = My.Resources.通讯连接
                            .Tag = 1
                        End If

                End With
                If (ComCmd.RModeConfig Or ComCmd.WConfig) Then
                    ProgressBar.Visible = False
                    Button1.Visible = False
                End If
            Else

                TmrMain.Interval = 10


                ToolStripStatusLabel2.Text = Common.Info(info_Text.已连接) & "-" & CurrentMonitorModuleName
                ToolStripStatusLabel2.Image = My.Resources.通讯正常
                ReadToolStripButton.Enabled = True
                WriteToolStripButton.Enabled = True
                ReadConfigToolStripMenuItem.Enabled = True
                WriteToolStripMenuItem.Enabled = True


                With ToolStripStatusLabel6

                    If (APC.Common.AlarmType = 0) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    ElseIf (APC.Common.AlarmType = 1) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.警告报警)
                        .ForeColor = Color.Black
                        .BackColor = Color.Yellow
                    ElseIf (APC.Common.AlarmType = 2) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共散热停机报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Purple
                    ElseIf (APC.Common.AlarmType = 3) Then
                        .Visible = True
                        .Text = Common.Info(info_Text.公共故障怠速报警)
                        .ForeColor = Color.White
                        .BackColor = Color.Olive
                    Else
                        .Text = ""
                        .Visible = False
                    End If

                End With

                If Not FirstConnect Then
                    If (MsgBox(Common.Info(info_Text.通讯已连接是否读取配置), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Ok) Then

                        APC1700.APC1700Function.FirstRConfig()
                        APC.Common.ComCmd.RConfig = True
                        ToolStripTextBox4.Text = ""
                        ConfigFileToolStrip.Visible = False
                        ToolStripTextBox4.Visible = False
                    End If
                    FirstConnect = True
                End If

            End If

        End If
        ' Every path that did not exit early reaches this point, so the timer resumes with the
        ' interval chosen above.
        TmrMain.Start()
    End Sub

    ''' <summary>
    ''' The configuration is saved before the user is asked, so it is stored even when the user
    ''' cancels closing. On OK, End stops the application immediately.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If APC.Common.ComCmd.ReadPLCDebugData Then APC.Common.TestFrm.Close()

        SaveConfig()

        Select Case MsgBox(Common.Info(info_Text.退出), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Common.Info(info_Text.提示))
            Case MsgBoxResult.Ok
                e.Cancel = False
                End
            Case MsgBoxResult.Cancel
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Only Com_Err is cleared. ComData_Err is left as it is, so the link counts as up only once
    ''' the next polling cycle clears it as well.
    ''' </summary>
    Private Sub RefreshToolStrip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshToolStrip.Click
        APC.Common.Com_Err = False
        ComCheck()
    End Sub
    ''' <summary>
    ''' On Error Resume Next makes any failing statement be skipped. An example is CByte(-1) raising
    ''' an overflow when GetPortNames returns no ports. The Byte loop counter also caps the loop at
    ''' 256 ports.
    ''' </summary>
    Public Sub ComCheck()
        On Error Resume Next

        ' Both lists are rebuilt in the same order: USB first, then TCP/IP for APC715N only, then
        ' the serial ports. This keeps their indexes aligned, so index 0 is USB in both.
        PortToolStripMenuItem.DropDownItems.Clear()
        ToolStripSplitButton1.Items.Clear()
        PortToolStripMenuItem.DropDownItems.Add("USB")
        ToolStripSplitButton1.Items.Add("USB")

        If SysSetting.ModName = "APC715N" Then
            ToolStripSplitButton1.Items.Add("TCP/IP")
            PortToolStripMenuItem.DropDownItems.Add("TCP/IP")
        End If
        ToolStripSplitButton1.Items.AddRange(SerialPort.GetPortNames())

        For i As Byte = 0 To CByte(SerialPort.GetPortNames.GetLongLength(0) - 1)
            PortToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames()(i))
        Next


        If ToolStripSplitButton1.Items.Count > 0 Then
            ' With no saved port name, the first entry (USB) is selected and ComStyle is set to 0,
            ' so OpenCom is skipped. If the saved name is no longer listed, such as an unplugged
            ' COM port, SelectedItem becomes Nothing and the selection falls back to USB. In that
            ' case ComStyle keeps its previous value.
            If (Len(SysSetting.ComName) = 0) Then
                ToolStripSplitButton1.SelectedIndex = 0
                PortToolStripMenuItem.DropDownItems.Item(0).Select()
                ComStyle = 0
            Else
                ToolStripSplitButton1.SelectedItem = SysSetting.ComName
                If ToolStripSplitButton1.SelectedItem Is Nothing Then
                    ToolStripSplitButton1.SelectedIndex = 0
                End If
            End If
            ' The port is opened only when ComStyle is nonzero. It is set elsewhere when a port is
            ' chosen.
            If ComStyle <> 0 Then
                OpenCom()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The read request is raised on both ComCmd and APC.Common.ComCmd. The 715/716 polling path
    ''' and the other models' paths each read their own copy. The config-file name box is cleared
    ''' and hidden because the settings shown will now come from the device.
    ''' </summary>
    Private Sub ReadToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadToolStripButton.Click, ReadConfigToolStripMenuItem.Click
        ComCmd.RConfig = True
        APC.Common.ComCmd.RConfig = True


        ToolStripTextBox4.Text = ""
        ConfigFileToolStrip.Visible = False
        ToolStripTextBox4.Visible = False


    End Sub

    ''' <summary>
    ''' Only the first checked model item is acted on, in this order: 715, 716, 615, 715N, 1700.
    ''' After the user confirms, the model is reloaded through ChangeLanguage and its name is saved.
    ''' ModName is set before ComCheck so that the port list gains the TCP/IP entry when APC715N is
    ''' chosen.
    ''' </summary>
    Private Sub NewToolStripSplitButton_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles NewToolStripSplitButton.ButtonClick


        If APC715ToolStripMenuItem.Checked Then
            If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ChangeLanguage("APC715", False, True)
                SysSetting.ModName = "APC715"
                ToolStripTextBox4.Text = ""
                ConfigFileToolStrip.Visible = False
                ToolStripTextBox4.Visible = False
                ComCheck()
            End If
        ElseIf APC716ToolStripMenuItem.Checked Then
            If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ChangeLanguage("APC716", False, True)
                SysSetting.ModName = "APC716"
                ToolStripTextBox4.Text = ""
                ConfigFileToolStrip.Visible = False
                ToolStripTextBox4.Visible = False
                ComCheck()
            End If
        ElseIf APC615ToolStripMenuItem.Checked Then
            If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ChangeLanguage("APC615", False, True)
                SysSetting.ModName = "APC615"

                ToolStripTextBox4.Text = ""
                ConfigFileToolStrip.Visible = False
                ToolStripTextBox4.Visible = False

                ' Besides the shared reset, APC615 and APC715N also clear their stored
                ' configuration strings before the port list is rebuilt.
                CurrentContr.Clear_Config_String()

                ComCheck()
            End If
        ElseIf APC715NToolStripMenuItem.Checked Then
            If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ChangeLanguage("APC715N", False, True)
                SysSetting.ModName = "APC715N"
                ToolStripTextBox4.Text = ""

                ConfigFileToolStrip.Visible = False
                ToolStripTextBox4.Visible = False
                CurrentContr715N.Clear_Config_String()
                ComCheck()
            End If
        ElseIf APC1700ToolStripMenuItem.Checked Then
            If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Critical Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ChangeLanguage("APC1700", False, True)
                SysSetting.ModName = "APC1700"
                ToolStripTextBox4.Text = ""
                ConfigFileToolStrip.Visible = False
                ToolStripTextBox4.Visible = False
                ComCheck()
            End If
        End If
    End Sub
End Class
