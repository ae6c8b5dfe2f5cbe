' Refreshes the generator status form on each timer tick from shared controller data: analog
' readings in RealTimeData, bit words in BitData, configuration switches and the alarm list in
' ContrMonitor, and captions in Monitor_string. A communication error resets the view and ends the
' tick early. Otherwise each analog value is formatted with its unit, and rows whose configuration
' switch is zero are disabled or dashed. Input and output captions, indicator images, run and
' maintenance timers, and the controller date and time are refreshed next. Last, active alarms are
' sorted into five blinking lists by type. The timer stays stopped while this runs and is
' restarted in Finally.
Imports NorleNix.Define
Imports NorleNix.Common
Imports NorleNix.Mod_ComProtocol
Partial Public Class Frm_GensState
    Inherits Form

    ''' <summary>
    ''' Every exit from the Try block passes through Finally, including the early Exit Sub on an
    ''' error and any caught exception. That means Timer1 is always re-enabled and polling
    ''' continues, so the form recovers by itself once the error flags clear.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim k As Byte
        Dim txt As Label
        ' The timer is stopped for the whole refresh and restarted only in Finally. The next
        ' interval therefore starts counting after this tick's work is done.
        Timer1.Enabled = False
        ' This is set before the error check, so it is true on every tick, including ticks that
        ' leave early.
        Define.ComCmd.RModeConfig = True
        Try
            ' Or on Booleans evaluates both flags, and either one being true is enough to reset
            ' the view. GroupBox3 is also disabled here, because the branch that normally
            ' re-enables it is never reached on this tick.
            If (APC.Common.ComData_Err Or APC.Common.Com_Err) Then
                InitView()
                GroupBox3.Enabled = False
                Exit Sub
            End If
            ' Every analog reading below follows the same rule: 32767 is shown as "++++", 32766 as
            ' "####", and any other value as a number. The speed is shown raw, for example 1500
            ' becomes "1500 r/min".
            If RealTimeData(93) = 32767 Then
                LblV_11.Text = ("++++" & " ") & ("r/min" & " ")
            ElseIf RealTimeData(93) = 32766 Then
                LblV_11.Text = ("####" & " ") & ("r/min" & " ")
            Else
                LblV_11.Text = (RealTimeData(93)) & " " & ("r/min" & " ")
            End If

            If RealTimeData(95) = 32767 Then
                LblV_12.Text = ("++++" & " ") & ("V")
            ElseIf RealTimeData(95) = 32766 Then
                LblV_12.Text = ("####" & " ") & ("V")
            Else
                ' Voltages arrive in tenths and are divided by 10 to give one decimal place, so
                ' 2305 becomes "230.5 V". The "###0.0" pattern keeps at least one whole digit, so
                ' 5 becomes "0.5".
                LblV_12.Text = Format((RealTimeData(95) / 10#), "###0.0") & " " & ("V" & " ")
            End If

            If RealTimeData(94) = 32767 Then
                LblV_13.Text = ("++++" & " ") & ("V")
            ElseIf RealTimeData(94) = 32766 Then
                LblV_13.Text = ("####" & " ") & ("V")
            Else
                LblV_13.Text = Format((RealTimeData(94) / 10#), "###0.0") & " " & ("V")
            End If

            If RealTimeData(97) = 32767 Then
                LblV_14.Text = ("++++" & " ") & ("V")
            ElseIf RealTimeData(97) = 32766 Then
                LblV_14.Text = ("####" & " ") & ("V")
            Else
                LblV_14.Text = Format((RealTimeData(97) / 10#), "###0.0") & " " & ("V")
            End If

            If RealTimeData(99) = 32767 Then
                LblV_15.Text = ("++++" & " ") & ("%")
            ElseIf RealTimeData(99) = 32766 Then
                LblV_15.Text = ("####" & " ") & ("%")
            Else
                ' This percentage is also in tenths, so 853 becomes "85.3 %".
                LblV_15.Text = Format(RealTimeData(99) / 10#, "###0.0") & " " & ("%")
            End If

            ' When this configuration entry is zero, the caption and value labels are greyed out
            ' and the value shows "++++%" whatever the reading is. Otherwise the labels are
            ' enabled again on every tick. This percentage is not scaled, so 85 shows as "85%".
            If ContrMonitor.RWConfigList(9).ConfigList(95).ModValue = 0 Then
                LblC_21.Enabled = False
                LblV_21.Enabled = False
                LblV_21.Text = "++++" & "%"
            Else
                If RealTimeData(105) = 32767 Then
                    LblV_21.Text = ("++++" & "%")
                ElseIf RealTimeData(105) = 32766 Then
                    LblV_21.Text = ("####" & "%")
                Else
                    LblV_21.Text = RealTimeData(105) & "%"
                End If

                LblC_21.Enabled = True
                LblV_21.Enabled = True
            End If

            If ContrMonitor.RWConfigList(9).ConfigList(1).ModValue = 0 Then
                LblC_210.Enabled = False
                LblV_210.Enabled = False
                LblV_210.Text = "++++" & "°C" & "," & "++++" & "°F"
            Else
                If RealTimeData(101) = 32767 Then
                    LblV_210.Text = "++++" & "°C" & "," & "++++" & "°F"
                ElseIf RealTimeData(101) = 32766 Then
                    LblV_210.Text = "####" & "°C" & "," & "####" & "°F"
                Else
                    ' The Cint16 result feeds both units, with Fahrenheit computed as 32 + C ×
                    ' 1.8. For example, 90 becomes "90°C,194°F" because 32 + 162 = 194.
                    LblV_210.Text = Cint16(RealTimeData(101)) & "°C" & "," & Format(32 + (Cint16(RealTimeData(101)) * 1.8), "###") & "°F"
                End If
                LblC_210.Enabled = True
                LblV_210.Enabled = True
            End If

            If ContrMonitor.RWConfigList(9).ConfigList(52).ModValue = 0 Then
                LblC_22.Enabled = False
                LblV_22.Enabled = False
                LblV_22.Text = "++++" & "kPa" & "," & "++++" & "Bar" & "," & "++++" & "Psi"
            Else
                If RealTimeData(103) = 32767 Then
                    LblV_22.Text = "++++" & "kPa" & "," & "++++" & "Bar" & "," & "++++" & "Psi"
                ElseIf RealTimeData(103) = 32766 Then
                    LblV_22.Text = "####" & "kPa" & "," & "####" & "Bar" & "," & "####" & "Psi"
                Else
                    ' Pressure arrives in kPa. Bar is kPa / 100 and psi is kPa × 0.145, so 300
                    ' becomes "300kPa,3.00Bar,43.50Psi".
                    LblV_22.Text = RealTimeData(103) & "kPa" & "," & Format(RealTimeData(103) / 100, "0.00") & "Bar" & "," & Format(RealTimeData(103) * 0.145, "0.00") & "Psi"
                End If

                LblC_22.Enabled = True
                LblV_22.Enabled = True
            End If

            ' Keep this call ahead of every read of Monitor_string below, because those fields
            ' supply the sensor 4 caption, the input captions and the maintenance labels.
            RWWords.Get_Monitor_string()

            ' A caption that is blank or only whitespace falls back to the default
            ' ConfigSensorStr(0). The caption is set before ReadConfigSensor is called, and
            ' ReadConfigSensor receives both the caption label and the value label.
            If Trim(Monitor_string.传感器4字符串) = "" Then
                LblC_24.Text = ConfigSensorStr(0)
            Else
                LblC_24.Text = Monitor_string.传感器4字符串
            End If
            ReadConfigSensor(Config_Sensor.传感器4类型, Config_Sensor.传感器4曲线类型, JianKong.传感器4数值, LblC_24, LblV_24)

            ' When this switch is zero, every label in the group whose name starts with "LblV" is
            ' set to "- - -". The group's specific value labels are then not written on this tick.
            If ContrMonitor.RWConfigList(2).ConfigList(0).ModValue = 0 Then
                GroupBox3.Enabled = False
                ' The loop variable is typed Label, so every control in GroupBox3 has to be a
                ' Label. Any other control type throws here, and the Catch then ends the
                ' rest of this tick.
                For Each txt In GroupBox3.Controls
                    If txt.Name.StartsWith("LblV") = True Then
                        txt.Text = "- - -"
                    End If
                Next
            Else
                GroupBox3.Enabled = True
                ' The readings in this group use the same sentinel rule. Pressures and the
                ' percentage are shown unscaled, and temperatures use the same Celsius/Fahrenheit
                ' pair as above.
                If RealTimeData(117) = 32767 Then
                    LblV_31.Text = "++++" & "kPa"
                ElseIf RealTimeData(117) = 32766 Then
                    LblV_31.Text = "####" & "kPa"
                Else
                    LblV_31.Text = RealTimeData(117) & "kPa"
                End If

                If RealTimeData(118) = 32767 Then
                    LblV_32.Text = "++++" & "°C" & "," & "++++" & "°F"
                ElseIf RealTimeData(118) = 32766 Then
                    LblV_32.Text = "####" & "°C" & "," & "####" & "°F"
                Else
                    LblV_32.Text = Cint16(RealTimeData(118)) & "°C" & "," & Format(32 + (Cint16(RealTimeData(118)) * 1.8), "###") & "°F"
                End If

                If RealTimeData(115) = 32767 Then
                    LblV_33.Text = "++++" & "°C" & "," & "++++" & "°F"
                ElseIf RealTimeData(115) = 32766 Then
                    LblV_33.Text = "####" & "°C" & "," & "####" & "°F"
                Else
                    LblV_33.Text = Cint16(RealTimeData(115)) & "°C" & "," & Format(32 + (Cint16(RealTimeData(115)) * 1.8), "###") & "°F"
                End If

                If RealTimeData(119) = 32767 Then
                    LblV_34.Text = "++++" & "°C" & "," & "++++" & "°F"
                ElseIf RealTimeData(119) = 32766 Then
                    LblV_34.Text = "####" & "°C" & "," & "####" & "°F"
                Else
                    LblV_34.Text = Cint16(RealTimeData(119)) & "°C" & "," & Format(32 + (Cint16(RealTimeData(119)) * 1.8), "###") & "°F"
                End If

                If RealTimeData(120) = 32767 Then
                    LblV_35.Text = "++++" & "°C" & "," & "++++" & "°F"
                ElseIf RealTimeData(120) = 32766 Then
                    LblV_35.Text = "####" & "°C" & "," & "####" & "°F"
                Else
                    LblV_35.Text = Cint16(RealTimeData(120)) & "°C" & "," & Format(32 + (Cint16(RealTimeData(120)) * 1.8), "###") & "°F"
                End If

                If RealTimeData(121) = 32767 Then
                    LblV_36.Text = "++++" & "kPa"
                ElseIf RealTimeData(121) = 32766 Then
                    LblV_36.Text = "####" & "kPa"
                Else
                    LblV_36.Text = RealTimeData(121) & "kPa"
                End If

                If RealTimeData(114) = 32767 Then
                    LblV_37.Text = "++++" & "%"
                ElseIf RealTimeData(114) = 32766 Then
                    LblV_37.Text = "####" & "%"
                Else
                    LblV_37.Text = RealTimeData(114) & "%"
                End If

                If RealTimeData(116) = 32767 Then
                    LblV_38.Text = "++++" & "kPa"
                ElseIf RealTimeData(116) = 32766 Then
                    LblV_38.Text = "####" & "kPa"
                Else
                    LblV_38.Text = RealTimeData(116) & "kPa"
                End If

                If RealTimeData(122) = 32767 Then
                    LblV_39.Text = "++++" & " " & "L/h"
                ElseIf RealTimeData(122) = 32766 Then
                    LblV_39.Text = "####" & " " & "L/h"
                Else
                    ' The flow rate is in tenths, so 125 becomes "12.5 L/h".
                    LblV_39.Text = Format(RealTimeData(122) / 10#, "#######0.0") & " " & "L/h"
                End If

                ' The total is built from two words: word 124 is the high half, shifted up by 16,
                ' and word 123 is added as the low half. For example, a high word of 1 and a low
                ' word of 500 give 65536 + 500 = 66036 L. The sentinels are the 32-bit
                ' counterparts, 2147483647 and 2147483646. The same expression is repeated in all
                ' three branches, so any change must be made in all three.
                If ((RealTimeData(124) << 16) + RealTimeData(123)) = 2147483647 Then
                    LblV_310.Text = "++++" & " " & "L"
                ElseIf ((RealTimeData(124) << 16) + RealTimeData(123)) = 2147483646 Then
                    LblV_310.Text = "####" & " " & "L"
                Else
                    LblV_310.Text = ((RealTimeData(124) << 16) + RealTimeData(123)) & " " & "L"
                End If
            End If

            ' Each of the ten inputs gets its caption from its input setting, its display string
            ' and its port number, counted from 1.
            LblC_41.Text = GetInputString(Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, 1)
            LblC_42.Text = GetInputString(Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, 2)
            LblC_43.Text = GetInputString(Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, 3)
            LblC_44.Text = GetInputString(Config_Input.开关量输入口4设置, Monitor_string.开关量输入口4显示字符串, 4)
            LblC_45.Text = GetInputString(Config_Input.开关量输入口5设置, Monitor_string.开关量输入口5显示字符串, 5)
            LblC_46.Text = GetInputString(Config_Input.开关量输入口6设置, Monitor_string.开关量输入口6显示字符串, 6)
            LblC_47.Text = GetInputString(Config_Input.开关量输入口7设置, Monitor_string.开关量输入口7显示字符串, 7)
            LblC_48.Text = GetInputString(Config_Input.开关量输入口8设置, Monitor_string.开关量输入口8显示字符串, 8)
            LblC_49.Text = GetInputString(Config_Input.开关量输入口9设置, Monitor_string.开关量输入口9显示字符串, 9)
            LblC_410.Text = GetInputString(Config_Input.开关量输入口10设置, Monitor_string.开关量输入口10显示字符串, 10)


            ' Control k in the panel is paired with the enum member named by the fixed prefix, the
            ' number k + 1 and the fixed suffix. Panel order must therefore follow the enum
            ' numbering. If the panel has more controls than the enum has members, Enum.Parse
            ' throws, and the Catch skips the rest of the tick.
            For k = 0 To Panel_Input.Controls.Count - 1
                DigitalDisplayN(Panel_Input.Controls(k), BitData(35), [Enum].Parse(GetType(JianKong36), "输入口" + (k + 1).ToString + "状态"))
            Next

            ' The BitDataN result for index 0 of word 35 chooses between the two resource images.
            If (BitDataN(BitData(35), 0)) Then
                Pic_Stop.Image = My.Resources.急停_合
            Else
                Pic_Stop.Image = My.Resources.急停_断
            End If


            ' The output captions depend only on each output setting and its port number, counted
            ' from 1.
            LblC_81.Text = GetOutputString(Config_Output.开关量输出口1设置, 1)
            LblC_82.Text = GetOutputString(Config_Output.开关量输出口2设置, 2)
            LblC_83.Text = GetOutputString(Config_Output.开关量输出口3设置, 3)
            LblC_84.Text = GetOutputString(Config_Output.开关量输出口4设置, 4)
            LblC_85.Text = GetOutputString(Config_Output.开关量输出口5设置, 5)
            LblC_86.Text = GetOutputString(Config_Output.开关量输出口6设置, 6)
            LblC_87.Text = GetOutputString(Config_Output.开关量输出口7设置, 7)
            LblC_88.Text = GetOutputString(Config_Output.开关量输出口8设置, 8)
            LblC_89.Text = GetOutputString(Config_Output.开关量输出口9设置, 9)
            LblC_810.Text = GetOutputString(Config_Output.开关量输出口10设置, 10)


            ' The output LEDs use the same index-to-enum pairing as the inputs, reading word 37.
            ' After the loop, Pic_Oil and Pic_Start read indices 0 and 1 of that same word.
            For k = 0 To Panel_Output.Controls.Count - 1
                LedDisplayN1(Panel_Output.Controls(k), BitData(37), [Enum].Parse(GetType(JianKong38), "可编程输出口" + (k + 1).ToString + "状态"))
            Next
            LedDisplayN1(Pic_Oil, BitData(37), 0)
            LedDisplayN1(Pic_Start, BitData(37), 1)


            ' Each output port's setting is passed with its own pair of buttons, so port n uses
            ' Btn_n1 and Btn_n2.
            RemoteOutput(Config_Output.开关量输出口1设置, Btn_11, Btn_12)

            RemoteOutput(Config_Output.开关量输出口2设置, Btn_21, Btn_22)

            RemoteOutput(Config_Output.开关量输出口3设置, Btn_31, Btn_32)

            RemoteOutput(Config_Output.开关量输出口4设置, Btn_41, Btn_42)

            RemoteOutput(Config_Output.开关量输出口5设置, Btn_51, Btn_52)

            RemoteOutput(Config_Output.开关量输出口6设置, Btn_61, Btn_62)

            RemoteOutput(Config_Output.开关量输出口7设置, Btn_71, Btn_72)

            RemoteOutput(Config_Output.开关量输出口8设置, Btn_81, Btn_82)

            RemoteOutput(Config_Output.开关量输出口9设置, Btn_91, Btn_92)

            RemoteOutput(Config_Output.开关量输出口10设置, Btn_101, Btn_102)

            '=================================================================
            LedDisplayN1(Pic_state1, BitData(0), 11)

            ' The six state indicators read BitData(0) at indices 11, 10, 8, 9, 0 and 15, in that
            ' order. The pairing is not in ascending order, so check each picture against its
            ' index when editing.
            LedDisplayN1(Pic_state2, BitData(0), 10)

            LedDisplayN1(Pic_state3, BitData(0), 8)

            LedDisplayN1(Pic_state4, BitData(0), 9)

            LedDisplayN1(Pic_state5, BitData(0), 0)

            LedDisplayN1(Pic_state6, BitData(0), 15)

            '----------------------------------------------------------------
            LblV_51.Text = Format(RealTimeData(151), "######0:") &
                    Format(RealTimeData(152), "00:") &
                    Format(RealTimeData(153), "00")
            ' Each counter is built from three consecutive words. The hours are unpadded and the
            ' minutes and seconds are padded to two digits, so 1234, 5 and 9 become "1234:05:09".
            ' The word that follows the three is shown as is in a separate label.
            LblV_52.Text = RealTimeData(154)


            LblV_71.Text = Format(RealTimeData(222), "######0:") &
                           Format(RealTimeData(223), "00:") &
                           Format(RealTimeData(224), "00")
            ' This uses the same hours:minutes:seconds layout, reading words 222 to 224, with word
            ' 225 shown on its own.
            LblV_72.Text = RealTimeData(225)


            '----------------------------------------------------------------

            LblV_1101.Text = Format(RealTimeData(228), "######0:") &
                    Format(RealTimeData(229), "00:") &
                    Format(RealTimeData(230), "00")
            ' This uses the same layout, reading words 228 to 230, with word 231 shown on its own.
            LblV_1102.Text = RealTimeData(231)

            ' The five maintenance timers are each switched by an entry in configuration list 15,
            ' at indices 0, 20, 40, 60 and 80. A zero entry shows "- - -". The first timer reads
            ' words 163 to 165, and the other four read consecutive groups of three from 210 to
            ' 221.
            If ContrMonitor.RWConfigList(15).ConfigList(0).ModValue = 0 Then
                LblV_1201.Text = "- - -"
            Else
                LblV_1201.Text = Format(RealTimeData(163), "######0:") &
                  Format(RealTimeData(164), "00:") &
                  Format(RealTimeData(165), "00")
            End If

            If ContrMonitor.RWConfigList(15).ConfigList(20).ModValue = 0 Then
                LblV_1202.Text = "- - -"
            Else
                LblV_1202.Text = Format(RealTimeData(210), "######0:") &
                   Format(RealTimeData(211), "00:") &
                   Format(RealTimeData(212), "00")
            End If

            If ContrMonitor.RWConfigList(15).ConfigList(40).ModValue = 0 Then
                LblV_1203.Text = "- - -"
            Else
                LblV_1203.Text = Format(RealTimeData(213), "######0:") &
                 Format(RealTimeData(214), "00:") &
                 Format(RealTimeData(215), "00")
            End If

            If ContrMonitor.RWConfigList(15).ConfigList(60).ModValue = 0 Then
                LblV_1204.Text = "- - -"
            Else
                LblV_1204.Text = Format(RealTimeData(216), "######0:") &
                 Format(RealTimeData(217), "00:") &
                 Format(RealTimeData(218), "00")
            End If

            '----------------------------------------------
            If ContrMonitor.RWConfigList(15).ConfigList(80).ModValue = 0 Then
                LblV_1205.Text = "- - -"
            Else
                LblV_1205.Text = Format(RealTimeData(219), "######0:") &
                 Format(RealTimeData(220), "00:") &
                 Format(RealTimeData(221), "00")
            End If


            '******************************************************************
            If Trim(Monitor_string.维护1标签) = "" Then
                ' A maintenance caption that is blank or only whitespace falls back to the
                ' matching WHStr entry, 0 to 4.
                LblC_1201.Text = WHStr(0)
            Else
                LblC_1201.Text = Monitor_string.维护1标签
            End If

            If Trim(Monitor_string.维护2标签) = "" Then
                LblC_1202.Text = WHStr(1)
            Else
                LblC_1202.Text = Monitor_string.维护2标签
            End If

            If Trim(Monitor_string.维护3标签) = "" Then
                LblC_1203.Text = WHStr(2)
            Else
                LblC_1203.Text = Monitor_string.维护3标签
            End If

            If Trim(Monitor_string.维护4标签) = "" Then
                LblC_1204.Text = WHStr(3)
            Else
                LblC_1204.Text = Monitor_string.维护4标签
            End If

            If Trim(Monitor_string.维护5标签) = "" Then
                LblC_1205.Text = WHStr(4)
            Else
                LblC_1205.Text = Monitor_string.维护5标签
            End If

            ' The year word holds only two digits, and "20" is always put in front of it. The time
            ' below reads words 181 to 183.
            LblV_101.Text = "20" & Format(RealTimeData(177), "00") & "-" & _
                            Format(RealTimeData(178), "00") & "-" & _
                            Format(RealTimeData(179), "00")

            LblV_102.Text = Format(RealTimeData(181), "00") & ":" & _
                                        Format(RealTimeData(182), "00") & ":" & _
                                        Format(RealTimeData(183), "00")


            ' One list is kept per alarm type.
            Dim p_List As New List(Of String)
            Dim s_List As New List(Of String)
            Dim c_List As New List(Of String)
            Dim w_List As New List(Of String)
            Dim i_List As New List(Of String)

            ' Only alarms whose State is true are collected. Types outside 1 to 5 are dropped, and
            ' each list keeps the order of ContrMonitor.AlarmList.
            For Each alarmEntry As Alarm In ContrMonitor.AlarmList
                If alarmEntry.State Then
                    Select Case alarmEntry.AlarmType
                        Case 1
                            p_List.Add(alarmEntry.AlarmName)
                        Case 2
                            s_List.Add(alarmEntry.AlarmName)
                        Case 3
                            c_List.Add(alarmEntry.AlarmName)
                        Case 4
                            w_List.Add(alarmEntry.AlarmName)
                        Case 5
                            i_List.Add(alarmEntry.AlarmName)
                    End Select
                End If
            Next

            ' Each tick swaps the label between the alarm colour and white, so it flashes at the
            ' timer rate while any alarm of this type is active. The count is added in
            ' parentheses, for example "(3)" when there are three active alarms.
            If (p_List.Count > 0) Then
                ListBox1.Visible = True
                Lbl_Alarm1.Visible = True
                Lbl_Alarm1.Text = AlarmLbl(0) & "(" & CStr(p_List.Count) & ")"
                If (Lbl_Alarm1.BackColor = Color.Red) Then
                    Lbl_Alarm1.BackColor = Color.White
                    Lbl_Alarm1.ForeColor = Color.Red
                Else
                    Lbl_Alarm1.BackColor = Color.Red
                    Lbl_Alarm1.ForeColor = Color.White
                End If
                ' The list box is rebuilt only when its count or any entry differs. An unchanged
                ' list is therefore not cleared on each tick and keeps its selection.
                If (p_List.Count = ListBox1.Items.Count) Then
                    For k = 0 To ListBox1.Items.Count - 1
                        If (ListBox1.Items(k).ToString <> p_List(k)) Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(p_List.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(p_List.ToArray)
                End If

            Else
                ' Hiding leaves the label colours as they were on the last tick, so the flashing
                ' resumes from that point when alarms come back.
                ListBox1.Visible = False
                Lbl_Alarm1.Visible = False

            End If

            If (s_List.Count > 0) Then
                ListBox2.Visible = True
                Lbl_Alarm2.Visible = True
                Lbl_Alarm2.Text = AlarmLbl(1) & "(" & CStr(s_List.Count) & ")"
                If (Lbl_Alarm2.BackColor = Color.Purple) Then
                    Lbl_Alarm2.BackColor = Color.White
                    Lbl_Alarm2.ForeColor = Color.Purple
                Else
                    Lbl_Alarm2.BackColor = Color.Purple
                    Lbl_Alarm2.ForeColor = Color.White
                End If
                If (s_List.Count = ListBox2.Items.Count) Then
                    For k = 0 To ListBox2.Items.Count - 1
                        If (ListBox2.Items(k).ToString <> s_List(k)) Then
                            ListBox2.Items.Clear()
                            ListBox2.Items.AddRange(s_List.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox2.Items.Clear()
                    ListBox2.Items.AddRange(s_List.ToArray)
                End If
            Else
                ListBox2.Visible = False
                Lbl_Alarm2.Visible = False
            End If

            If (c_List.Count > 0) Then
                ListBox3.Visible = True
                Lbl_Alarm3.Visible = True
                Lbl_Alarm3.Text = AlarmLbl(2) & "(" & CStr(c_List.Count) & ")"
                If (Lbl_Alarm3.BackColor = Color.Olive) Then
                    Lbl_Alarm3.BackColor = Color.White
                    Lbl_Alarm3.ForeColor = Color.Olive
                Else
                    Lbl_Alarm3.BackColor = Color.Olive
                    Lbl_Alarm3.ForeColor = Color.White
                End If
                If (c_List.Count = ListBox3.Items.Count) Then
                    For k = 0 To ListBox3.Items.Count - 1
                        If (ListBox3.Items(k).ToString <> c_List(k)) Then
                            ListBox3.Items.Clear()
                            ListBox3.Items.AddRange(c_List.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox3.Items.Clear()
                    ListBox3.Items.AddRange(c_List.ToArray)
                End If
            Else
                ListBox3.Visible = False
                Lbl_Alarm3.Visible = False
            End If

            If (w_List.Count > 0) Then
                ListBox4.Visible = True
                Lbl_Alarm4.Visible = True
                Lbl_Alarm4.Text = AlarmLbl(3) & "(" & CStr(w_List.Count) & ")"
                ' Unlike the other four types, only the background alternates here. The foreground
                ' colour is never changed.
                If (Lbl_Alarm4.BackColor = Color.Yellow) Then
                    Lbl_Alarm4.BackColor = Color.White
                Else
                    Lbl_Alarm4.BackColor = Color.Yellow
                End If
                If (w_List.Count = ListBox4.Items.Count) Then
                    For k = 0 To ListBox4.Items.Count - 1
                        If (ListBox4.Items(k).ToString <> w_List(k)) Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(w_List.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(w_List.ToArray)
                End If
            Else
                ListBox4.Visible = False
                Lbl_Alarm4.Visible = False
            End If

            If (i_List.Count > 0) Then
                ListBox5.Visible = True
                Lbl_Alarm5.Visible = True
                Lbl_Alarm5.Text = AlarmLbl(4) & "(" & CStr(i_List.Count) & ")"
                If (Lbl_Alarm5.BackColor = Color.LimeGreen) Then
                    Lbl_Alarm5.BackColor = Color.White
                    Lbl_Alarm5.ForeColor = Color.LimeGreen
                Else
                    Lbl_Alarm5.BackColor = Color.LimeGreen
                    Lbl_Alarm5.ForeColor = Color.White
                End If
                If (i_List.Count = ListBox5.Items.Count) Then
                    For k = 0 To ListBox5.Items.Count - 1
                        If (ListBox5.Items(k).ToString <> i_List(k)) Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(i_List.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox5.Items.Clear()
                    ListBox5.Items.AddRange(i_List.ToArray)
                End If

            Else
                ListBox5.Visible = False
                Lbl_Alarm5.Visible = False
            End If

        Catch ex As Exception
            ' The exception message is logged with the form name. Labels already updated earlier
            ' in the tick keep their new values, and the remaining updates wait for the next tick.
            debugPrint(ex.Message & vbTab & "Error:" & Me.Name, True)
        Finally
            ' This runs on every path out of the Try block, so the refresh cycle continues after
            ' errors and early exits.
            Timer1.Enabled = True
        End Try
    End Sub

End Class
