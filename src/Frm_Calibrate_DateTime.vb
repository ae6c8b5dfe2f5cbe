''' <summary>
''' Shows the device's date and time and three sets of run-time counters, and lets the user write
''' new values back to them. Timer1 is switched on at load and off at close, and each tick copies
''' values from RealTimeData into the labels. Each button fills JZDataBuf and then sets
''' ComCmd.WriteJZData to JianKongAddr plus the same RealTimeData index the tick reads. While
''' WriteJZData is nonzero, every button click does nothing.
''' </summary>
Public Class Frm_Calibrate_DateTime
    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the ticks so the labels stop refreshing once the form is closed.
        Timer1.Enabled = False
    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both pickers start at the PC clock. TimeSet_Command takes the date from the first picker
        ' and the time from the second.
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On either error flag, placeholders are shown and all eight write buttons are disabled.
        ' The sub exits before reading RealTimeData. The end of the next good tick turns the
        ' buttons back on.
        If APC.Common.ComData_Err Or APC.Common.Com_Err Then
            LblV_11.Text = "XX-XX-XX"
            LblV_12.Text = "XX:XX:XX"
            LblV_21.Text = "XX:XX:XX"
            LblV_22.Text = "---"
            LblV_31.Text = "XX:XX:XX"
            LblV_32.Text = "---"
            LblV_41.Text = "XX:XX:XX"
            LblV_42.Text = "---"
            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False
            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            RuntimeSet_Command_A.Enabled = False
            RunNumSet_Command_A.Enabled = False
            RuntimeSet_Command_B.Enabled = False
            RunNumSet_Command_B.Enabled = False
            Exit Sub
        End If

        Dim tmpStr As String
        ''''''''''''''''''''''''''''''''
        '日期和时间
        ''''''''''''''''''''''''''''''''
        tmpStr = Format(RealTimeData(177), "00")
        ' Date comes from indices 177 to 179 as two-digit fields, so 24, 5 and 7 give
        ' "2024-05-07". Index 180 is skipped because the time write puts day-of-week there.
        tmpStr = tmpStr + "-" + Format(RealTimeData(178), "00")
        tmpStr = tmpStr + "-" + Format(RealTimeData(179), "00")
        LblV_11.Text = "20" + tmpStr

        tmpStr = Format(RealTimeData(181), "00")
        tmpStr = tmpStr + ":" + Format(RealTimeData(182), "00")
        tmpStr = tmpStr + ":" + Format(RealTimeData(183), "00")
        LblV_12.Text = tmpStr

        ''''''''''''''''''''''''''''''''
        '累计开机
        ''''''''''''''''''''''''''''''''
        tmpStr = Format(RealTimeData(151), "#0")
        ' Hours use "#0", so they are not padded or capped, while minutes and seconds are padded:
        ' 123, 4 and 9 give "123:04:09".
        tmpStr = tmpStr + ":" + Format(RealTimeData(152), "00")
        tmpStr = tmpStr + ":" + Format(RealTimeData(153), "00")
        LblV_21.Text = tmpStr

        ' The count at 154 is assigned as is, with no formatting.
        LblV_22.Text = RealTimeData(154)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '用户累计开机(A)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        tmpStr = Format(RealTimeData(222), "#0")
        ' Same layout as the block above, using indices 222 to 225.
        tmpStr = tmpStr + ":" + Format(RealTimeData(223), "00")
        tmpStr = tmpStr + ":" + Format(RealTimeData(224), "00")
        LblV_31.Text = tmpStr

        LblV_32.Text = RealTimeData(225)

        ''''''''''''''''''''''''''''''''''
        '用户累计开机(B)
        ''''''''''''''''''''''''''''''''''
        tmpStr = Format(RealTimeData(228), "#0")
        ' Same layout again, using indices 228 to 231.
        tmpStr = tmpStr + ":" + Format(RealTimeData(229), "00")
        tmpStr = tmpStr + ":" + Format(RealTimeData(230), "00")
        LblV_41.Text = tmpStr

        LblV_42.Text = RealTimeData(231)

        ' Reached only when neither error flag is set.
        TimeSet_Command.Enabled = True
        PCTime_Command.Enabled = True
        RuntimeSet_Command.Enabled = True
        RunNumSet_Command.Enabled = True
        RuntimeSet_Command_A.Enabled = True
        RunNumSet_Command_A.Enabled = True
        RuntimeSet_Command_B.Enabled = True
        RunNumSet_Command_B.Enabled = True
    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click
        ' A nonzero WriteJZData means a write is still pending, so this click is ignored. The
        ' address is assigned only after every buffer slot is filled.
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(6)
            ' Keeps the last two digits of the year: 2024 gives "24", then 24.
            JZDataBuf(0) = Val(DateTimePicker1.Value.Year.ToString.Substring(2))
            JZDataBuf(1) = DateTimePicker1.Value.Month
            JZDataBuf(2) = DateTimePicker1.Value.Day
            ' DayOfWeek counts from Sunday as 0. The seven values land at 177 to 183, matching
            ' what the tick reads back.
            JZDataBuf(3) = DateTimePicker1.Value.DayOfWeek
            JZDataBuf(4) = DateTimePicker2.Value.Hour
            JZDataBuf(5) = DateTimePicker2.Value.Minute
            JZDataBuf(6) = DateTimePicker2.Value.Second
            ComCmd.WriteJZData = JianKongAddr + 177
        End If
    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(6)
            ' Same seven-field layout as TimeSet_Command, but taken from the PC clock.
            JZDataBuf(0) = Val(Now.Year.ToString.Substring(2))
            JZDataBuf(1) = Now.Month
            JZDataBuf(2) = Now.Day
            JZDataBuf(3) = Now.DayOfWeek
            JZDataBuf(4) = Now.Hour
            JZDataBuf(5) = Now.Minute
            JZDataBuf(6) = Now.Second
            ComCmd.WriteJZData = JianKongAddr + 177
        End If
    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(2)
            ' Hours wrap at 65536 to fit a UShort, and minutes wrap at 60, so 75 is sent as 15.
            ' Seconds are always written as 0. The three values go to 151 to 153.
            JZDataBuf(0) = CUShort(NumericUpDown5.Value Mod 65536)
            JZDataBuf(1) = CUShort(NumericUpDown6.Value Mod 60)
            JZDataBuf(2) = 0
            ComCmd.WriteJZData = 151 + JianKongAddr
        End If
    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)
            ' A single value written to index 154, wrapped at 65536.
            JZDataBuf(0) = CUShort(NumericUpDown1.Value Mod 65536)
            ComCmd.WriteJZData = 154 + JianKongAddr
        End If
    End Sub

    Private Sub RuntimeSet_Command_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command_A.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(2)
            ' Same as RuntimeSet_Command, but the values go to 222 to 224.
            JZDataBuf(0) = CUShort(NumericUpDown3.Value Mod 65536)
            JZDataBuf(1) = CUShort(NumericUpDown4.Value Mod 60)
            JZDataBuf(2) = 0
            ComCmd.WriteJZData = 222 + JianKongAddr
        End If
    End Sub

    Private Sub RunNumSet_Command_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command_A.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)
            ' A single value written to index 225.
            JZDataBuf(0) = CUShort(NumericUpDown2.Value Mod 65536)
            ComCmd.WriteJZData = 225 + JianKongAddr
        End If
    End Sub

    Private Sub RuntimeSet_Command_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command_B.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(2)
            ' Same as RuntimeSet_Command, but the values go to 228 to 230.
            JZDataBuf(0) = CUShort(NumericUpDown7.Value Mod 65536)
            JZDataBuf(1) = CUShort(NumericUpDown8.Value Mod 60)
            JZDataBuf(2) = 0
            ComCmd.WriteJZData = 228 + JianKongAddr
        End If
    End Sub

    Private Sub RunNumSet_Command_B_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command_B.Click
        If ComCmd.WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)
            ' A single value written to index 231.
            JZDataBuf(0) = CUShort(NumericUpDown9.Value Mod 65536)
            ComCmd.WriteJZData = 231 + JianKongAddr
        End If
    End Sub

End Class
