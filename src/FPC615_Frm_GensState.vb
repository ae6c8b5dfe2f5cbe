''' <summary>
''' Refreshes a genset status panel from the shared RealTimeData and BitData arrays and the
''' ContrMonitor configuration. Load first stores the designer captions in the form's string arrays,
''' and it enables Timer1. Each tick then rewrites every reading, input, output, countdown, state
''' text and alarm list. If a communication error flag is set, the tick calls InitView instead,
''' which puts back placeholders and the captions Load saved. The GensStateView module builds input
''' and output captions, shows or hides remote output buttons and formats one configurable sensor
''' into a caption/value label pair, using only its arguments and the shared state.
''' </summary>
Public Class FPC615_Frm_GensState
    Dim ConfigSensorStr(5) As String
    ''' <summary>
    ''' Designer captions of the three switch inputs, saved by Load; only indices 0 to 2 are filled,
    ''' and InitView uses them to restore LblC_41 to LblC_43.
    ''' </summary>
    Dim InputStr(9) As String
    Dim OutputStr(9) As String
    ''' <summary>
    ''' Default captions of the five maintenance timers, saved by Load; they are used whenever the
    ''' matching custom label in Monitor_string is blank.
    ''' </summary>
    Dim WHStr(5) As String
    ''' <summary>
    ''' Base captions of the two alarm headers, saved by Load; only indices 0 and 3 are filled, and
    ''' each tick appends the active alarm count to them.
    ''' </summary>
    Dim AlarmLbl(4) As String
    ''' <summary>
    ''' The timer is stopped on entry and restarted in Finally, so a slow refresh never overlaps the
    ''' next tick. Any exception is caught and ignored, which leaves the labels updated so far and
    ''' retries on the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            ' On a communication error the readings are not trusted, so every value gets a
            ' placeholder; Exit Sub still runs the Finally block, so polling continues.
            If ComData_Err Or Com_Err Then
                InitView()
                Exit Sub
            End If
            ' Every reading uses the same two sentinels: 32767 shows "++++" and 32766 shows "####"
            ' in place of digits; any other value is formatted, e.g. 1500 gives "1500 r/min ".
            If RealTimeData(93) = 32767 Then
                LblV_11.Text = "++++ r/min "
            ElseIf RealTimeData(93) = 32766 Then
                LblV_11.Text = "#### r/min "
            Else
                LblV_11.Text = RealTimeData(93) & " r/min "
            End If
            If RealTimeData(95) = 32767 Then
                LblV_12.Text = "++++ V"
            ElseIf RealTimeData(95) = 32766 Then
                LblV_12.Text = "#### V"
            Else
                ' Voltages arrive in tenths of a volt, so 2305 is divided by 10 and formatted
                ' "###0.0" to give "230.5 V ".
                LblV_12.Text = Format(RealTimeData(95) / 10, "###0.0") & " V "
            End If
            If RealTimeData(94) = 32767 Then
                LblV_13.Text = "++++ V"
            ElseIf RealTimeData(94) = 32766 Then
                LblV_13.Text = "#### V"
            Else
                LblV_13.Text = Format(RealTimeData(94) / 10, "###0.0") & " V"
            End If

            If RealTimeData(97) = 32767 Then
                LblV_14.Text = "++++ V"
            ElseIf RealTimeData(97) = 32766 Then
                LblV_14.Text = "#### V"
            Else
                LblV_14.Text = Format(RealTimeData(97) / 10, "###0.0") & " V"
            End If

            If RealTimeData(99) = 32767 Then
                LblV_15.Text = "++++ %"
            ElseIf RealTimeData(99) = 32766 Then
                LblV_15.Text = "#### %"
            Else
                LblV_15.Text = RealTimeData(99) & " %"
            End If

            ' When this sensor's configuration entry is 0, the label pair is greyed out and shows
            ' the "++++" text whatever the reading; otherwise it is re-enabled on each tick.
            If ContrMonitor.RWConfigList(9).ConfigList(1).ModValue = 0 Then
                LblC_210.Enabled = False
                LblV_210.Enabled = False
                LblV_210.Text = "++++°C,++++°F"
            Else
                If RealTimeData(101) = 32767 Then
                    LblV_210.Text = "++++°C,++++°F"
                ElseIf RealTimeData(101) = 32766 Then
                    LblV_210.Text = "####°C,####°F"
                Else
                    ' The raw value goes through Cint16 before both units are built; Fahrenheit is
                    ' 32 + C × 1.8, rounded to a whole number by "###", so 25 gives "25°C,77°F".
                    LblV_210.Text = Cint16(RealTimeData(101)) & "°C," & Format(32 + Cint16(RealTimeData(101)) * 1.8, "###") & "°F"
                End If
                LblC_210.Enabled = True
                LblV_210.Enabled = True
            End If

            If ContrMonitor.RWConfigList(9).ConfigList(52).ModValue = 0 Then
                LblC_21.Enabled = False
                LblV_21.Enabled = False
                LblV_21.Text = "++++°C,++++°F"
            Else
                If RealTimeData(103) = 32767 Then
                    LblV_21.Text = "++++°C,++++°F"
                ElseIf RealTimeData(103) = 32766 Then
                    LblV_21.Text = "####°C,####°F"
                Else
                    LblV_21.Text = Cint16(RealTimeData(103)) & "°C," & Format(32 + Cint16(RealTimeData(103)) * 1.8, "###") & "°F"
                End If
                LblC_21.Enabled = True
                LblV_21.Enabled = True
            End If

            If ContrMonitor.RWConfigList(9).ConfigList(95).ModValue = 0 Then
                LblC_22.Enabled = False
                LblV_22.Enabled = False
                LblV_22.Text = "++++kPa,++++bar,++++psi"
            Else
                If RealTimeData(105) = 32767 Then
                    LblV_22.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(105) = 32766 Then
                    LblV_22.Text = "####kPa,####bar,####psi"
                Else
                    ' Pressure arrives in kPa; bar is kPa / 100 and psi is kPa × 0.145, so 300
                    ' gives "300kPa,3.00bar,43.50psi".
                    LblV_22.Text = RealTimeData(105) & "kPa," & Format(RealTimeData(105) / 100, "0.00") & "bar," & Format(RealTimeData(105) * 0.145, "0.00") & "psi"
                End If
                LblC_22.Enabled = True
                LblV_22.Enabled = True
            End If


            ' Input captions are rebuilt on every tick, so changes to the input configuration or
            ' to the custom texts appear without reopening the form.
            LblC_41.Text = GetInputString(Config_Input.开关量输入口1设置, Monitor_string.开关量输入口1显示字符串, "A")
            LblC_42.Text = GetInputString(Config_Input.开关量输入口2设置, Monitor_string.开关量输入口2显示字符串, "B")
            LblC_43.Text = GetInputString(Config_Input.开关量输入口3设置, Monitor_string.开关量输入口3显示字符串, "C")

            ' The three inputs read bit positions 1 to 3 of BitData(35), and the ten outputs read
            ' positions 0 to 9 of BitData(37).
            DigitalDisplayN(Pic_Input1, BitData(35), 1)
            DigitalDisplayN(Pic_Input2, BitData(35), 2)
            DigitalDisplayN(Pic_Input3, BitData(35), 3)

            LedDisplayN1(Pic_Output4, BitData(37), 0, True)
            LedDisplayN1(Pic_Output5, BitData(37), 1, True)
            LedDisplayN1(Pic_Output6, BitData(37), 2, True)
            LedDisplayN1(Pic_Output7, BitData(37), 3, True)
            LedDisplayN1(Pic_Output8, BitData(37), 4, True)
            LedDisplayN1(Pic_Output9, BitData(37), 5, True)
            LedDisplayN1(Pic_Output10, BitData(37), 6, True)
            LedDisplayN1(Pic_Output11, BitData(37), 7, True)
            LedDisplayN1(Pic_Output12, BitData(37), 8, True)
            LedDisplayN1(Pic_Output13, BitData(37), 9, True)

            ' Hours may run to seven digits, while minutes and seconds are padded to two, so 123,
            ' 5 and 9 give "123:05:09".
            LblV_51.Text = Format(RealTimeData(151), "######0:") & Format(RealTimeData(152), "00:") & Format(RealTimeData(153), "00")
            LblV_52.Text = RealTimeData(154)

            ' Each maintenance countdown is shown only when its enable entry (configuration
            ' indices 0, 20, 40, 60, 80) is nonzero; otherwise it shows "- - -".
            If ContrMonitor.RWConfigList(15).ConfigList(0).ModValue = 0 Then
                LblV_1201.Text = "- - -"
            Else
                LblV_1201.Text = Format(RealTimeData(163), "######0:") & Format(RealTimeData(164), "00:") & Format(RealTimeData(165), "00")
            End If
            If ContrMonitor.RWConfigList(15).ConfigList(20).ModValue = 0 Then
                LblV_1202.Text = "- - -"
            Else
                LblV_1202.Text = Format(RealTimeData(210), "######0:") & Format(RealTimeData(211), "00:") & Format(RealTimeData(212), "00")
            End If
            If ContrMonitor.RWConfigList(15).ConfigList(40).ModValue = 0 Then
                LblV_1203.Text = "- - -"
            Else
                LblV_1203.Text = Format(RealTimeData(213), "######0:") & Format(RealTimeData(214), "00:") & Format(RealTimeData(215), "00")
            End If
            If ContrMonitor.RWConfigList(15).ConfigList(60).ModValue = 0 Then
                LblV_1204.Text = "- - -"
            Else
                LblV_1204.Text = Format(RealTimeData(216), "######0:") & Format(RealTimeData(217), "00:") & Format(RealTimeData(218), "00")
            End If
            If ContrMonitor.RWConfigList(15).ConfigList(80).ModValue = 0 Then
                LblV_1205.Text = "- - -"
            Else
                LblV_1205.Text = Format(RealTimeData(219), "######0:") & Format(RealTimeData(220), "00:") & Format(RealTimeData(221), "00")
            End If

            ' A custom maintenance label is used unless it is empty or only spaces, in which case
            ' the designer caption saved in WHStr comes back.
            If Trim(Monitor_string.维护1标签) = "" Then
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



            ' States 0, 4 and 8 always show their plain text; any other state gets its countdown
            ' appended when RealTimeData(142) is nonzero, e.g. 15 adds " 15s".
            Select Case RealTimeData(141)
                Case 0, 4, 8
                    Label4.Text = StrList.GensState(RealTimeData(141))
                Case Else
                    If RealTimeData(142) = 0 Then
                        Label4.Text = StrList.GensState(RealTimeData(141))
                    Else
                        Label4.Text = StrList.GensState(RealTimeData(141)) & " " & RealTimeData(142) & "s"
                    End If
            End Select

            ' The remote start text follows the same rule: state 0 is shown plain, and other
            ' states add the seconds from RealTimeData(144) when that value is nonzero.
            Select Case RealTimeData(143)
                Case 0
                    Label3.Text = StrList.RemoteStartState(RealTimeData(143))
                Case Else
                    If RealTimeData(144) = 0 Then
                        Label3.Text = StrList.RemoteStartState(RealTimeData(143))
                    Else
                        Label3.Text = StrList.RemoteStartState(RealTimeData(143)) & " " & RealTimeData(144) & "s"
                    End If
            End Select
            LedDisplayN1(Pic_state1, BitData(0), 10, True)
            LedDisplayN1(Pic_state2, BitData(0), 9, True)


            ' The year is stored as two digits and prefixed with "20"; RealTimeData(180) is shown
            ' unformatted in parentheses after the date.
            LblV_101.Text = "20" & Format(RealTimeData(177), "00") & "-" & Format(RealTimeData(178), "00") & "-" & Format(RealTimeData(179), "00") & "(" & RealTimeData(180) & ")"
            LblV_102.Text = Format(RealTimeData(181), "00") & ":" & Format(RealTimeData(182), "00") & ":" & Format(RealTimeData(183), "00")



            Dim I As Byte

            Dim g1 As New List(Of String)
            Dim g3 As New List(Of String)
            Dim g2 As New List(Of String)
            Dim g4 As New List(Of String)
            Dim g5 As New List(Of String)

            ' Only active alarms are counted, grouped by AlarmType; type 1 feeds ListBox1 and type
            ' 4 feeds ListBox4.
            For Each alarm As Alarm In ContrMonitor.AlarmList
                If alarm.State = True Then
                    Select Case alarm.AlarmType
                        Case 1
                            g1.Add(alarm.AlarmName)
                        Case 2
                            g3.Add(alarm.AlarmName)
                        Case 3
                            g2.Add(alarm.AlarmName)
                        Case 4
                            g4.Add(alarm.AlarmName)
                        Case 5
                            g5.Add(alarm.AlarmName)
                    End Select
                End If
            Next
            If g1.Count > 0 Then
                ListBox1.Visible = True
                Lbl_Alarm1.Visible = True
                Lbl_Alarm1.Text = AlarmLbl(0) & "(" & g1.Count & ")"
                ' The colours swap on every tick while alarms of this group exist, so the header
                ' blinks at the timer interval.
                If Lbl_Alarm1.BackColor = Color.Red Then
                    Lbl_Alarm1.BackColor = Color.White
                    Lbl_Alarm1.ForeColor = Color.Red
                Else
                    Lbl_Alarm1.BackColor = Color.Red
                    Lbl_Alarm1.ForeColor = Color.White
                End If
                ' The list is rebuilt only when the count differs or some item differs at the same
                ' position; an unchanged list is left as it is between ticks.
                If g1.Count = ListBox1.Items.Count Then
                    For I = 0 To ListBox1.Items.Count - 1
                        If ListBox1.Items(I).ToString <> g1(I) Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(g1.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(g1.ToArray)
                End If
            Else
                ListBox1.Visible = False
                Lbl_Alarm1.Visible = False
            End If

            If g4.Count > 0 Then
                ListBox4.Visible = True
                Lbl_Alarm4.Visible = True
                Lbl_Alarm4.Text = AlarmLbl(3) & "(" & g4.Count & ")"
                ' The second header blinks between yellow and white backgrounds only; its text
                ' colour is not changed.
                If Lbl_Alarm4.BackColor = Color.Yellow Then
                    Lbl_Alarm4.BackColor = Color.White
                Else
                    Lbl_Alarm4.BackColor = Color.Yellow
                End If
                If g4.Count = ListBox4.Items.Count Then
                    For I = 0 To ListBox4.Items.Count - 1
                        If ListBox4.Items(I).ToString <> g4(I) Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(g4.ToArray)
                            Exit For
                        End If
                    Next
                Else
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(g4.ToArray)
                End If
            Else
                ListBox4.Visible = False
                Lbl_Alarm4.Visible = False
            End If
        Catch ex As Exception

        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Resets the panel after a communication error: every control whose name starts with "LblV" in
    ''' the five group boxes shows "- - -", images go to their off state, and captions return to the
    ''' values saved in Load. It depends on Load having filled InputStr and WHStr.
    ''' </summary>
    Private Sub InitView()
        Dim lb As Control
        For Each lb In GroupBox1.Controls
            If lb.Name.StartsWith("LblV") Then
                lb.Text = "- - -"
            End If
        Next
        For Each lb In GroupBox2.Controls
            If lb.Name.StartsWith("LblV") Then
                lb.Text = "- - -"
            End If
        Next
        For Each lb In GroupBox3.Controls
            If lb.Name.StartsWith("LblV") Then
                lb.Text = "- - -"
            End If
        Next
        For Each lb In GroupBox5.Controls
            If lb.Name.StartsWith("LblV") Then
                lb.Text = "- - -"
            End If
        Next
        For Each lb In GroupBox12.Controls
            If lb.Name.StartsWith("LblV") Then
                lb.Text = "- - -"
            End If
        Next
        Label4.Text = "- - -"
        Label3.Text = "- - -"
        ' Date and time get an "XX" pattern in place of "- - -", keeping their separators in view.
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"
        Pic_Input1.Image = My.Resources.Resources.开关_断
        Pic_Input2.Image = My.Resources.Resources.开关_断
        Pic_Input3.Image = My.Resources.Resources.开关_断
        Pic_Output4.Image = My.Resources.Resources.Green_Ulight
        Pic_Output5.Image = My.Resources.Resources.Green_Ulight
        Pic_Output6.Image = My.Resources.Resources.Green_Ulight
        Pic_Output7.Image = My.Resources.Resources.Green_Ulight
        Pic_Output8.Image = My.Resources.Resources.Green_Ulight
        Pic_Output9.Image = My.Resources.Resources.Green_Ulight
        Pic_Output10.Image = My.Resources.Resources.Green_Ulight
        Pic_Output11.Image = My.Resources.Resources.Green_Ulight
        Pic_Output12.Image = My.Resources.Resources.Green_Ulight
        Pic_Output13.Image = My.Resources.Resources.Green_Ulight
        Pic_state1.Image = My.Resources.Resources.Green_Ulight
        Pic_state2.Image = My.Resources.Resources.Green_Ulight

        ' Restoring the designer captions drops any custom input or maintenance texts that an
        ' earlier tick had written.
        LblC_41.Text = InputStr(0)
        LblC_42.Text = InputStr(1)
        LblC_43.Text = InputStr(2)

        LblC_1201.Text = WHStr(0)
        LblC_1202.Text = WHStr(1)
        LblC_1203.Text = WHStr(2)
        LblC_1204.Text = WHStr(3)
        LblC_1205.Text = WHStr(4)


        'Alarm
        ListBox1.Visible = False
        ListBox4.Visible = False
        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the designer captions before any tick can overwrite them; InitView and the
    ''' blank-label fallbacks in Timer1_Tick read these copies.
    ''' </summary>
    Private Sub Frm_GensState_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        InputStr(0) = LblC_41.Text
        InputStr(1) = LblC_42.Text
        InputStr(2) = LblC_43.Text

        OutputStr(3) = LblC_84.Text
        OutputStr(4) = LblC_85.Text
        OutputStr(5) = LblC_86.Text
        OutputStr(6) = LblC_87.Text
        OutputStr(7) = LblC_88.Text
        OutputStr(8) = LblC_89.Text
        OutputStr(9) = LblC_810.Text
        AlarmLbl(0) = Lbl_Alarm1.Text
        AlarmLbl(3) = Lbl_Alarm4.Text
        WHStr(0) = LblC_1201.Text
        WHStr(1) = LblC_1202.Text
        WHStr(2) = LblC_1203.Text
        WHStr(3) = LblC_1204.Text
        WHStr(4) = LblC_1205.Text

    End Sub
End Class

''' <summary>
''' Captions and remote output buttons of the genset state pages (Frm_GensState and
''' FPC615_Frm_GensState); they use only their arguments and the shared state.
''' </summary>
Module GensStateView
    ''' <summary>
    ''' Looks up the configured function text for the input and drops its first three characters.
    ''' The letter ID and two spaces go in front. For function code 0, a non-blank MonitorStr is
    ''' used instead, so ID "A" with custom text "Door" gives "A  Door".
    ''' </summary>
    Friend Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As String) As String
        GetInputString = StrList.Input(ContrMonitor.RWConfigList(10).ConfigList(Index).ModValue)
        ' Mid starts at the fourth character and keeps the rest, so a 10-character entry keeps its
        ' last 7; the entry must be at least three characters long for the length argument to stay
        ' non-negative.
        GetInputString = ID & "  " & Mid(GetInputString, 4, GetInputString.Length - 3)
        If ContrMonitor.RWConfigList(10).ConfigList(Index).ModValue = 0 Then
            ' The custom text applies only when the input's function code is 0; for any other code
            ' the configured function text is kept.
            GetInputString = IIf(Trim(MonitorStr) = "", GetInputString, ID & "  " & MonitorStr)
        End If
    End Function
    ''' <summary>
    ''' Works like GetInputString but removes four leading characters, and the numeric ID is written
    ''' as a number before two spaces.
    ''' </summary>
    Friend Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        GetOutputString = StrList.Output(ContrMonitor.RWConfigList(11).ConfigList(Index).ModValue)
        GetOutputString = ID & "  " & Mid(GetOutputString, 5, GetOutputString.Length - 4)
    End Function
    ''' <summary>
    ''' The button pair is visible only when the output's configured function code is exactly 26,
    ''' and hidden for every other code.
    ''' </summary>
    Friend Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        If ContrMonitor.RWConfigList(11).ConfigList(Index).ModValue = 26 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The sensor is shown only when both its type entry and its curve entry are nonzero. The type
    ''' then chooses the units: 1 for temperature, 2 for pressure, 3 for percent. Any other type
    ''' enables the labels but leaves the old value text in place.
    ''' </summary>
    Friend Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, ByVal CurveType As Config_Sensor, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label)
        If ContrMonitor.RWConfigList(9).ConfigList(CurveType).ModValue = 0 Or ContrMonitor.RWConfigList(9).ConfigList(SensorType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            ' A disabled sensor shows "- - -", not the "++++" text that Timer1_Tick uses for its
            ' fixed sensors.
            LblV.Text = "- - -"
        Else
            LblC.Enabled = True
            LblV.Enabled = True
            Select Case ContrMonitor.RWConfigList(9).ConfigList(SensorType).ModValue
                Case 1
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        LblV.Text = "####°C,####°F"
                    Else
                        LblV.Text = Cint16(RealTimeData(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeData(SensorValue)) * 1.8, "###") & "°F"
                    End If
                Case 2 ' Pressure in kPa/bar/psi
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++kPa,++++bar,++++psi"
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        LblV.Text = "####kPa,####bar,####psi"
                    Else
                        LblV.Text = RealTimeData(SensorValue) & "kPa," & Format(RealTimeData(SensorValue) / 100, "0.00") & "bar," & Format(RealTimeData(SensorValue) * 0.145, "0.00") & "psi"
                    End If
                Case 3 ' Percent %
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++%"
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        LblV.Text = "####%"
                    Else
                        LblV.Text = RealTimeData(SensorValue) & "%"
                    End If
            End Select
        End If
    End Sub
End Module
