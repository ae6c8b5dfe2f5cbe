''' <summary>
''' Runs a polling state machine, one step per call: each call increments WorkNum and runs the
''' matching case, so steps 2 to 15 run in turn and WorkNum 16 wraps to 1, making the next call
''' start at 2 again. Most steps do nothing unless a ComCmd flag set elsewhere asks for them, and
''' they clear that flag when done. Several steps wait while other flags are pending, which orders
''' the work: module-config read before config write, flash clear before font write, and both before
''' language strings. Any failed device call sets WorkNum to 0, so the next call runs step 1, which
''' reconnects and resets the flags.
''' </summary>
Module MainFun
    Sub MainWork()
        WorkNum += 1

        Dim MConfig1 As String
        Dim MConfig2 As String

        Dim modUcode As String

        Dim i As Integer
        Dim j As Integer

        Dim m1 As Integer
        Dim m2 As Integer
        Dim m3 As Integer
        Dim m4 As Integer

        ' A pending register write pre-empts the cycle: it runs step 11 now, and the next call
        ' goes on from 12.
        If ComCmd.WriteJZData > 0 Then WorkNum = 11

        Select Case WorkNum
            ' The reconnect step drops pending user requests and queues a display read, a
            ' module-config read and a Ucode read.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.WriteClearFlash = False
                ComCmd.WriteChars = False
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.RData = 0

                ' If the port already reports an error, or opening it fails, WorkNum stays at 0 so
                ' the next call tries again.
                If APC.Common.Com_Err = False Then
                    If Common.OpenCom() = False Then WorkNum = 0 : Exit Sub
                Else
                    WorkNum = 0 : Exit Sub
                End If

                ' Jumps ahead so the next call runs step 15 and reads the font table before
                ' regular polling begins at step 2.
                WorkNum = 14
            Case 2
                ''0713
                MConfig1 = ContrMonitor.ReadName
                ' Rebuilds the monitor controller only when the device reports a different
                ' name. A language suffix is added, e.g. "APC615" becomes "APC615_C" for
                ' simplified Chinese, "_TW" for traditional and "_E" otherwise.
                If MConfig1 <> ContrMonitor.Name Then
                    Select Case SysSetting.Language
                        Case LanguageType.简体中文
                            MConfig2 = (MConfig1) & "_C"
                        Case LanguageType.繁体中文
                            MConfig2 = (MConfig1) & "_TW"
                        Case Else
                            MConfig2 = (MConfig1) & "_E"
                    End Select

                    ContrMonitor = New Controller((MConfig1), (MConfig2))
                    ContrMonitor.InitAlarm()
                End If


                ''读取实时数据
                If ContrMonitor.ReadMonitoring() = False Then WorkNum = 0 : Exit Sub

                ''控制器的类型为GAC-E300控制器时,本系统只支持GAC-E300 16路模块
                ''对于GAC-E300[控制器模块]掉线问题进行相关处理

                If ReadGOVModconfig Then
                    ' A failure here resets the cycle like any other device error.
                    If ContrMonitor.RWConfigList(13).ReadModValue() = False Then WorkNum = 0 : Exit Sub
                End If

            Case 3
                If ComCmd.RModeConfig = False Then Exit Sub
                ' The flag is cleared even on failure, but WorkNum 0 sends the next call to step
                ' 1, which sets it again.
                If ContrMonitor.ReadModConfigs = False Then WorkNum = 0

                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RemoteControl = 0 Then Exit Sub


                ''端口灰色时,仍可发送按键查看故障指令
                If RemoteControlFlag = 0 Then
                    ' In Modbus terms, function code 5 writes one coil, with &HFF00 meaning on and
                    ' 0 meaning off.
                    If Common.ReadWriteData(SysSetting.ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = False Then WorkNum = 0 : Exit Sub
                Else
                    If Common.ReadWriteData(SysSetting.ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then WorkNum = 0 : Exit Sub
                End If

                RemoteControlFlag = 1

                ComCmd.RemoteControl = 0
            Case 5

            Case 6
                ' While a module-config read, a Ucode read or a held port is pending, RConfig
                ' stays set, so the read runs on a later cycle.
                If ComCmd.RConfig = False Then Exit Sub
                If ComCmd.RModeConfig Then Exit Sub
                If ComCmd.ReadUcode Then Exit Sub
                If APC.Common.Com_Hold Then Exit Sub

                If ContrConfig.Name <> ContrMonitor.Name Then

                    FrmMain.ChangeLanguage((ContrMonitor.Name), False, True)


                End If

                If ContrConfig.ReadConfigs() Then
                    ''0802
                    RWWords.Get_Config_string()

                    '1118
                    If ContrConfig.RWConfigList(13).ConfigList(5).IndataValue = 1 Then
                        ' Step 7 applies the same entry-13/5 test when it defaults the sensor 5
                        ' label.
                        Common.SetFlexibleSensor2(1)
                    End If

                    ReadWriteFlag = True

                    fr.Visible = False
                    fr.Enabled = False
                    fr.Visible = True
                    fr.Enabled = True
                    MsgBox(Common.Info(ParaSet.info_Text.读取配置完成), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Else
                    MsgBox(Common.Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                End If

                ComCmd.RConfig = False
            Case 7
                If ComCmd.WConfig = False Then Exit Sub
                If ComCmd.ReadUcode Then Exit Sub

                ' Only levels 1, 2, 4 and 5 reach the write. If the level is still outside that
                ' set after the dialog, nothing is written and WConfig is still cleared.
                If OperatePower = 0 Or OperatePower = 3 Then
                    InPW.ShowDialog()
                End If

                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                    ' Exits with WConfig still set, so the write waits until step 3 has re-read
                    ' the module configs.
                    If ComCmd.RModeConfig = True Then Exit Sub

                    ReadWriteFlag = False

                    fr.Enabled = False
                    fr.Enabled = True
                    CancelFlag = False

                    If APC.Common.Com_Hold Then Exit Sub


                    If ContrConfig.RWConfigList(13).ConfigList(5).IndataValue = 1 Then
                        ' A blank sensor 5 label gets a default chosen by language, where 0 and 2
                        ' match LanguageType.
                        If Trim(Config_string.传感器5字符串) = "" Then
                            If SysSetting.Language = 0 Then
                                Config_string.传感器5字符串 = "进水压力"
                            ElseIf SysSetting.Language = 2 Then
                                Config_string.传感器5字符串 = "進水壓力"
                            Else
                                Config_string.传感器5字符串 = "Inlet Pressure"
                            End If
                        End If
                    End If
                    ''744
                    RWWords.Set_Config_string_Position()

                    ' If the font is pending, steps 12 and 13 are queued and the exit below leaves
                    ' WConfig set. Step 13 then clears WriteChars and WriteZiKuFlag, so the next
                    ' pass here takes the first branch and writes the configuration.
                    If Len(ZK.ByteNum) = 0 Or ZK.WriteZiKuFlag = False Then
                        ZK.ByteNum = ""
                    ElseIf Len(ZK.ByteNum) <> 0 And ZK.WriteZiKuFlag = True Then
                        ComCmd.WriteClearFlash = True
                        ComCmd.WriteChars = True
                    End If

                    If ComCmd.WriteChars = True Then Exit Sub

                    FrmMain.Button1.Visible = True

                    ' On an APC715 whose live value 170 is between 1 and 38, entry 34 of list 14
                    ' is forced to 0 before writing if it is above 1.
                    If ContrMonitor.Name = "APC715" And (RealTimeData(170) > 0 And RealTimeData(170) < 39) And ContrConfig.RWConfigList(14).ConfigList(34).IndataValue > 1 Then
                        ContrConfig.RWConfigList(14).ConfigList(34).IndataValue = 0
                    End If

                    If ContrConfig.WriteConfigs() Then
                        FrmMain.Button1.Visible = False
                        MsgBox(Common.Info(ParaSet.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    Else
                        FrmMain.Button1.Visible = False
                        MsgBox(Common.Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                    End If
                End If

                ComCmd.WConfig = False
                ' Whatever the outcome, the next step 3 re-reads the module configs.
                ComCmd.RModeConfig = True
            Case 8
                If ComCmd.ReadEventLog = False Then Exit Sub
                ComCmd.ReadEventLog = False
                ' The flag is cleared before the read, so a failed read is not retried by itself;
                ' the button is re-enabled in both outcomes.
                If ContrMonitor.ReadEventlogF Then
                    MsgBox(Common.Info(ParaSet.info_Text.读历史记录成功), 0 + 64, Common.Info(ParaSet.info_Text.提示))
                    Frm_Event.Button1.Enabled = True
                Else
                    MsgBox(Common.Info(ParaSet.info_Text.读历史记录失败), 0 + 64, Common.Info(ParaSet.info_Text.提示))
                    Frm_Event.Button1.Enabled = True

                End If
            Case 9
                If ComCmd.ClrEventLog = False Then Exit Sub

                ' Only level 0 prompts here; levels 1 to 5 may clear the log.
                If OperatePower = 0 Then InPW.ShowDialog()

                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then


                    If ContrMonitor.ClearEvent = False Then
                        MsgBox(Common.Info(ParaSet.info_Text.清除历史记录失败), 0 + 64, Common.Info(ParaSet.info_Text.提示))
                    Else
                        MsgBox(Common.Info(ParaSet.info_Text.清除历史记录成功), 0 + 64, Common.Info(ParaSet.info_Text.提示))
                    End If
                End If

                ComCmd.ClrEventLog = False
            Case 10
                If ComCmd.ReadJZData = False Then Exit Sub

                ' Function code 3 reads &H3D = 61 registers, which fill JZSJData(0) to
                ' JZSJData(60). ReadJZData is not cleared in this step, so the read repeats each
                ' cycle while the flag stays set.
                If Common.ReadWriteData(SysSetting.ModAddr, 3, Mod_ComProtocol.CompanyJZAddr, &H3D, 0) = False Then WorkNum = 0 : Exit Sub

                ReDim JZSJData(&H3C)
                For i = 0 To 60
                    JZSJData(i) = InData(i)
                Next

            Case 11
                If ComCmd.WriteJZData = 0 Then Exit Sub

                ' Levels 0 and 2 prompt; levels 1, 3, 4 and 5 may write.
                If OperatePower = 0 Or OperatePower = 2 Then
                    InPW.ShowDialog()
                End If

                If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    For j = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(j) <> &HFFFF Then
                            ' Function code 6 writes word j to register (low 16 bits + j) on the
                            ' device given by the high 16 bits; for example, &H00010200 with j = 3
                            ' writes register &H203 of device 1. A failure abandons the remaining
                            ' words and drops the request.
                            If Common.ReadWriteData((ComCmd.WriteJZData >> 16), 6, (ComCmd.WriteJZData And &HFFFFL) + j, JZDataBuf(j), 0) = False Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                        End If
                    Next
                End If

                ComCmd.WriteJZData = 0

            Case 12
                If ComCmd.WriteClearFlash = False Then Exit Sub
                ' WriteChars stays set, so step 13 writes the font on the next call.
                ProgressBar.Value = 0
                ProgressBar.Visible = True
                RWWords.ClrFlashZK()
                ComCmd.WriteClearFlash = False

            Case 13
                If ComCmd.WriteChars = False Then Exit Sub
                ' The font is never written before the clear in step 12 has finished.
                If ComCmd.WriteClearFlash Then Exit Sub

                RWWords.WriteFlashZK()
                RWWords.WriteUcode()

                ComCmd.WriteChars = False
                ZK.WriteZiKuFlag = False
            Case 14
                ' Language strings are written only after any pending font clear and font write.
                If ComCmd.WriteClearFlash Then Exit Sub
                If ComCmd.WriteChars Then Exit Sub
                If ComCmd.WriteLangString = False Then Exit Sub
                RWWords.WriteFlashString()
                ComCmd.WriteLangString = False


            Case 15
                If ComCmd.ReadUcode = False Then Exit Sub

                ' The flag is cleared before reading, so a failed read waits until step 1 queues
                ' it again after the reset.
                ComCmd.ReadUcode = False

                If Common.ReadWriteData(SysSetting.ModAddr, 3, 20000, 4, 0) = False Then WorkNum = 0 : Exit Sub

                If InData(0) > 1000 Then '界限值要大于数据库中最大中文个数 可设置成 1000
                    ZK.WStrWordUcodeFlag = True
                    Exit Sub
                End If

                ZK.ZK_Num_HZ = InData(0)
                ZK.ZK_Num_OHZ = InData(1)
                ZK.ZK_Num_OASC = InData(2)
                ZK.ZK_Num_Label = InData(3)

                ' The four groups follow back to back from register 20004, so a single read of
                ' their total size fetches them all, in the order Chinese, other Chinese, other
                ' ASCII, label.
                If Common.ReadWriteData(SysSetting.ModAddr, 3, 20004, ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC + ZK.ZK_Num_Label, 0) = False Then WorkNum = 0 : Exit Sub

                ' Emptied first because the loops below append to these strings.
                ZK.StrWord = ""
                ZK.StrWordUcode = ""
                ZK.OtherStrWord = ""
                ZK.OtherStrWordUcode = ""
                ZK.OtherStrAsc = ""
                ZK.OtherStrAscUcode = ""
                ZK.LabelStrWord = ""
                ZK.LabelStrWordUcode = ""

                For m1 = 0 To ZK.ZK_Num_HZ - 1
                    ' Adding 65536 makes Hex return five digits, and Mid drops the leading 1 to
                    ' leave four zero-padded ones: &H41 gives Hex(65601) = "10041", which becomes
                    ' "0041".
                    modUcode = Mid(Hex(InData(m1) + 65536), 2, 4)
                    ZK.StrWordUcode = ZK.StrWordUcode & modUcode
                    ZK.StrWord = ZK.StrWord & ChrW(CInt("&h" & modUcode))
                Next
                For m2 = 0 To ZK.ZK_Num_OHZ - 1
                    ' Each later group is offset by the sizes of the groups before it; with 3
                    ' Chinese and 2 other-Chinese codes, the ASCII group starts at InData(5).
                    modUcode = Mid(Hex(InData(m2 + ZK.ZK_Num_HZ) + 65536), 2, 4)
                    ZK.OtherStrWordUcode = ZK.OtherStrWordUcode & modUcode
                    ZK.OtherStrWord = ZK.OtherStrWord & ChrW(CInt("&h" & modUcode))
                Next
                For m3 = 0 To ZK.ZK_Num_OASC - 1
                    modUcode = Mid(Hex(InData(m3 + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ) + 65536), 2, 4)
                    ZK.OtherStrAscUcode = ZK.OtherStrAscUcode & modUcode
                    ZK.OtherStrAsc = ZK.OtherStrAsc & ChrW(CInt("&h" & modUcode))
                Next
                For m4 = 0 To ZK.ZK_Num_Label - 1
                    modUcode = Mid(Hex(InData(m4 + ZK.ZK_Num_HZ + ZK.ZK_Num_OHZ + ZK.ZK_Num_OASC) + 65536), 2, 4)
                    ZK.LabelStrWordUcode = ZK.LabelStrWordUcode & modUcode
                    ZK.LabelStrWord = ZK.LabelStrWord & ChrW(CInt("&h" & modUcode))
                Next


                ComCmd.ReadUcode = False
            Case Else
                ' Reached after step 15 with WorkNum 16. Setting 1 makes the next call run step 2
                ' rather than the reconnect step.
                WorkNum = 1
        End Select

    End Sub

End Module
