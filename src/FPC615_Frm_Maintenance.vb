' Edits five maintenance entries kept in config block 15, plus five label strings, by moving
' values between that config and the form's controls. Load fills the combo boxes, reads the
' controller clock, starts Timer1 and calls ReadValue, and sets frmLoad True at its end, so the
' label-box and clock-type handlers stay idle while the controls are first filled. ReadValue sets
' readValueOk, which WriteValue needs before it writes anything back. WriteValue runs on close,
' and whenever Enabled changes while ReadWriteFlag is False. The hour fields drive
' NumDValueChanged, which shows the controller clock plus those hours in a label, and each Timer1
' tick refreshes the clock and all fifteen labels.
Partial Public Class FPC615_Frm_Maintenance
    Inherits System.Windows.Forms.Form

    ' True only after ReadValue has loaded every field; WriteValue saves nothing otherwise.
    Private readValueOk As Boolean

    ''' <summary>
    ''' Fires on both enabling and disabling; the direction of the change plays no part, only
    ''' ReadWriteFlag at that moment does.
    ''' </summary>
    Private Sub FPC615_Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag chooses between reloading the controls and pushing them into the config.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Saving on close goes through the readValueOk guard in WriteValue, so a form whose read
    ''' failed closes without touching the config.
    ''' </summary>
    Private Sub FPC615_Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' 从配置读取数据到控件
    ''' </summary>
    Private Sub ReadValue()
        ' The same blocks of 20 entries as WriteValue. Each clock type is set before its hours, whose
        ' ValueChanged handler reads it.
        Try
            ' Any bad stored value stops the block at that line: a SelectedIndex outside the item
            ' list, or a Value outside the NumericUpDown's Minimum to Maximum range, throws.
            ' Controls set before it keep their new values, and later ones keep their old values.
            With ContrConfig.RWConfigList(15)
                cboClockType1.SelectedIndex = .ConfigList(7).IndataValue
                ' Only a stored 1 checks the box; 0, 2 or any other value leaves it unchecked, and
                ' WriteValue later stores 0 for it. Changing Checked raises chkWH1_CheckedChanged,
                ' which sets Panel4; no event is raised when the state is unchanged.
                chkWH1.Checked = IIf(.ConfigList(0).IndataValue = 1, True, False)
                ' Setting Value raises NumericUpDown1_ValueChanged only when it differs from the
                ' current value; the label then uses the clock type set just above and
                ' controllerClock from Load.
                nudTime1.Value = .ConfigList(1).IndataValue
                cboAction1.SelectedIndex = .ConfigList(2).IndataValue
                ' nudTime1A's handler also reads nudTime1, which is why the main hour is loaded
                ' before the A and B hours.
                nudTime1A.Value = .ConfigList(3).IndataValue
                cboAction1A.SelectedIndex = .ConfigList(4).IndataValue
                nudTime1B.Value = .ConfigList(5).IndataValue
                cboAction1B.SelectedIndex = .ConfigList(6).IndataValue
                chkReset1.Checked = IIf(.ConfigList(8).IndataValue = 1, True, False)

                cboClockType2.SelectedIndex = .ConfigList(27).IndataValue
                chkWH2.Checked = IIf(.ConfigList(20).IndataValue = 1, True, False)
                nudTime2.Value = .ConfigList(21).IndataValue
                cboAction2.SelectedIndex = .ConfigList(22).IndataValue
                nudTime2A.Value = .ConfigList(23).IndataValue
                cboAction2A.SelectedIndex = .ConfigList(24).IndataValue
                nudTime2B.Value = .ConfigList(25).IndataValue
                cboAction2B.SelectedIndex = .ConfigList(26).IndataValue
                chkReset2.Checked = IIf(.ConfigList(28).IndataValue = 1, True, False)

                cboClockType3.SelectedIndex = .ConfigList(47).IndataValue
                chkWH3.Checked = IIf(.ConfigList(40).IndataValue = 1, True, False)
                nudTime3.Value = .ConfigList(41).IndataValue
                cboAction3.SelectedIndex = .ConfigList(42).IndataValue
                nudTime3A.Value = .ConfigList(43).IndataValue
                cboAction3A.SelectedIndex = .ConfigList(44).IndataValue
                nudTime3B.Value = .ConfigList(45).IndataValue
                cboAction3B.SelectedIndex = .ConfigList(46).IndataValue
                chkReset3.Checked = IIf(.ConfigList(48).IndataValue = 1, True, False)

                cboClockType4.SelectedIndex = .ConfigList(67).IndataValue
                chkWH4.Checked = IIf(.ConfigList(60).IndataValue = 1, True, False)
                nudTime4.Value = .ConfigList(61).IndataValue
                cboAction4.SelectedIndex = .ConfigList(62).IndataValue
                nudTime4A.Value = .ConfigList(63).IndataValue
                cboAction4A.SelectedIndex = .ConfigList(64).IndataValue
                nudTime4B.Value = .ConfigList(65).IndataValue
                cboAction4B.SelectedIndex = .ConfigList(66).IndataValue
                chkReset4.Checked = IIf(.ConfigList(68).IndataValue = 1, True, False)

                cboClockType5.SelectedIndex = .ConfigList(87).IndataValue
                chkWH5.Checked = IIf(.ConfigList(80).IndataValue = 1, True, False)
                nudTime5.Value = .ConfigList(81).IndataValue
                cboAction5.SelectedIndex = .ConfigList(82).IndataValue
                nudTime5A.Value = .ConfigList(83).IndataValue
                cboAction5A.SelectedIndex = .ConfigList(84).IndataValue
                nudTime5B.Value = .ConfigList(85).IndataValue
                cboAction5B.SelectedIndex = .ConfigList(86).IndataValue
                chkReset5.Checked = IIf(.ConfigList(88).IndataValue = 1, True, False)
            End With

            ' An exception in the config block above skips these labels too, because both share
            ' one Try.
            txtBQ1.Text = Config_string.维护1标签
            txtBQ2.Text = Config_string.维护2标签
            txtBQ3.Text = Config_string.维护3标签
            txtBQ4.Text = Config_string.维护4标签
            txtBQ5.Text = Config_string.维护5标签
            For Each txt As TextBox In {txtBQ1, txtBQ2, txtBQ3, txtBQ4, txtBQ5}
                ' An empty label shows the grey hint, which WriteValue turns back into "".
                If Trim(txt.Text) = "" Then
                    txt.Text = Info(info_Text.输入维护标签)
                    txt.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    ' The trimmed text is what WriteValue saves later, so stored leading or
                    ' trailing spaces are dropped at the next save.
                    txt.Text = Trim(txt.Text)
                    txt.ForeColor = Color.Black
                End If
            Next
            readValueOk = True

        Catch ex As Exception
            ' The flag stays False until a later ReadValue succeeds, so a close or disable writes
            ' nothing and the config is not overwritten from half-loaded controls.
            readValueOk = False
            MsgBox(ex.Message & vbCr & "Error:" & Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' 向修改寄存器写入数据
    ''' </summary>
    Private Sub WriteValue()
        If Not readValueOk Then Return
        Try
            With ContrConfig.RWConfigList(15)
                ' Entries are written one by one. CUShort rejects a SelectedIndex of -1 (nothing
                ' selected) or a negative Value with an OverflowException, and the catch then
                ' leaves every later entry, the labels included, unwritten.
                .ConfigList(0).IndataValue = CUShort(IIf(chkWH1.Checked, 1, 0))
                ' CUShort rounds a fractional Value to the nearest whole number, with halves going
                ' to even, e.g. 2.5 becomes 2 and 3.5 becomes 4.
                .ConfigList(1).IndataValue = CUShort(nudTime1.Value)
                .ConfigList(2).IndataValue = CUShort(cboAction1.SelectedIndex)
                .ConfigList(3).IndataValue = CUShort(nudTime1A.Value)
                .ConfigList(4).IndataValue = CUShort(cboAction1A.SelectedIndex)
                .ConfigList(5).IndataValue = CUShort(nudTime1B.Value)
                .ConfigList(6).IndataValue = CUShort(cboAction1B.SelectedIndex)
                .ConfigList(7).IndataValue = CUShort(cboClockType1.SelectedIndex)
                .ConfigList(8).IndataValue = CUShort(IIf(chkReset1.Checked, 1, 0))

                .ConfigList(20).IndataValue = CUShort(IIf(chkWH2.Checked, 1, 0))
                .ConfigList(21).IndataValue = CUShort(nudTime2.Value)
                .ConfigList(22).IndataValue = CUShort(cboAction2.SelectedIndex)
                .ConfigList(23).IndataValue = CUShort(nudTime2A.Value)
                .ConfigList(24).IndataValue = CUShort(cboAction2A.SelectedIndex)
                .ConfigList(25).IndataValue = CUShort(nudTime2B.Value)
                .ConfigList(26).IndataValue = CUShort(cboAction2B.SelectedIndex)
                .ConfigList(27).IndataValue = CUShort(cboClockType2.SelectedIndex)
                .ConfigList(28).IndataValue = CUShort(IIf(chkReset2.Checked, 1, 0))

                .ConfigList(40).IndataValue = CUShort(IIf(chkWH3.Checked, 1, 0))
                .ConfigList(41).IndataValue = CUShort(nudTime3.Value)
                .ConfigList(42).IndataValue = CUShort(cboAction3.SelectedIndex)
                .ConfigList(43).IndataValue = CUShort(nudTime3A.Value)
                .ConfigList(44).IndataValue = CUShort(cboAction3A.SelectedIndex)
                .ConfigList(45).IndataValue = CUShort(nudTime3B.Value)
                .ConfigList(46).IndataValue = CUShort(cboAction3B.SelectedIndex)
                .ConfigList(47).IndataValue = CUShort(cboClockType3.SelectedIndex)
                .ConfigList(48).IndataValue = CUShort(IIf(chkReset3.Checked, 1, 0))

                .ConfigList(60).IndataValue = CUShort(IIf(chkWH4.Checked, 1, 0))
                .ConfigList(61).IndataValue = CUShort(nudTime4.Value)
                .ConfigList(62).IndataValue = CUShort(cboAction4.SelectedIndex)
                .ConfigList(63).IndataValue = CUShort(nudTime4A.Value)
                .ConfigList(64).IndataValue = CUShort(cboAction4A.SelectedIndex)
                .ConfigList(65).IndataValue = CUShort(nudTime4B.Value)
                .ConfigList(66).IndataValue = CUShort(cboAction4B.SelectedIndex)
                .ConfigList(67).IndataValue = CUShort(cboClockType4.SelectedIndex)
                .ConfigList(68).IndataValue = CUShort(IIf(chkReset4.Checked, 1, 0))

                .ConfigList(80).IndataValue = CUShort(IIf(chkWH5.Checked, 1, 0))
                .ConfigList(81).IndataValue = CUShort(nudTime5.Value)
                .ConfigList(82).IndataValue = CUShort(cboAction5.SelectedIndex)
                .ConfigList(83).IndataValue = CUShort(nudTime5A.Value)
                .ConfigList(84).IndataValue = CUShort(cboAction5A.SelectedIndex)
                .ConfigList(85).IndataValue = CUShort(nudTime5B.Value)
                .ConfigList(86).IndataValue = CUShort(cboAction5B.SelectedIndex)
                .ConfigList(87).IndataValue = CUShort(cboClockType5.SelectedIndex)
                .ConfigList(88).IndataValue = CUShort(IIf(chkReset5.Checked, 1, 0))

                ' The hint is compared exactly, so a label the user typed to match the hint is
                ' also saved as empty. Text is saved untrimmed here; ReadValue trims it on the
                ' next load.
                Config_string.维护1标签 = IIf(txtBQ1.Text = Info(info_Text.输入维护标签), "", txtBQ1.Text)
                Config_string.维护2标签 = IIf(txtBQ2.Text = Info(info_Text.输入维护标签), "", txtBQ2.Text)
                Config_string.维护3标签 = IIf(txtBQ3.Text = Info(info_Text.输入维护标签), "", txtBQ3.Text)
                Config_string.维护4标签 = IIf(txtBQ4.Text = Info(info_Text.输入维护标签), "", txtBQ4.Text)
                Config_string.维护5标签 = IIf(txtBQ5.Text = Info(info_Text.输入维护标签), "", txtBQ5.Text)
            End With

        Catch ex As Exception
            ' The config keeps whatever entries were written before the failure; the message names
            ' the form and the method.
            MsgBox(ex.Message & vbCr & "Error:" & Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws lblWH_Time1 only. The A and B labels also depend on nudTime1, but they are refreshed
    ''' only by their own handlers, by a cboClockType1 change or by the next Timer1 tick.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime1.ValueChanged
        NumDValueChanged(Me.cboClockType1, Me.nudTime1.Value, Me.lblWH_Time1)
    End Sub

    ''' <summary>
    ''' 获取控制器时间
    ''' </summary>
    Private Sub GetContrClock()
        ' With either communication error set, the PC clock stands in, so the labels still show a
        ' time.
        If ComData_Err Or Com_Err Then
            controllerClock = Now
        Else
            Dim clock As String
            ' Format pads to at least two digits, then the last two are kept: a year register of 7
            ' gives "07", and one of 123 gives "23".
            clock = Strings.Right(Format(RealTimeData(177), "00"), 2)
            ' Mod keeps the month at 0 to 12 and the day at 0 to 31. A month or day of 0, or a day
            ' past the month's end, is no date, and the PC clock is used then too.
            clock = clock & " - " & Strings.Right(Format(RealTimeData(178) Mod 13, "00"), 2)
            clock = clock & " - " & Strings.Right(Format(RealTimeData(179) Mod 32, "00"), 2)
            ' The century is fixed at 20, whatever the year register holds.
            clock = "20" & clock

            ' Register 180 is not read here. Hours wrap with Mod 24, and minutes and seconds with
            ' Mod 60, e.g. an hour register of 25 becomes "01".
            clock = clock & " " & Strings.Right(Format(RealTimeData(181) Mod 24, "00"), 2)
            clock = clock & ":" & Strings.Right(Format(RealTimeData(182) Mod 60, "00"), 2)
            clock = clock & ":" & Strings.Right(Format(RealTimeData(183) Mod 60, "00"), 2)

            ' TryParse follows the current culture. On failure, controllerClock falls back to Now
            ' instead of keeping the last good reading.
            If Not Date.TryParse(clock, controllerClock) Then controllerClock = Now
        End If
    End Sub

    ''' <summary>
    ''' 数字按键值发生改变时，事件
    ''' </summary>
    Private Sub NumDValueChanged(ByVal comClockType As ComboBox, ByVal numTime As Int16, ByRef lblDisplay As Label)
        ' Clock type index 0 hides the label; every other index shows a projected time, whatever
        ' that type is named.
        If comClockType.SelectedIndex = 0 Then
            lblDisplay.Visible = False
        Else
            Dim _time As DateTime
            ' numTime arrives as Int16, so the caller's Decimal is rounded on conversion. For A
            ' and B it is the main hour minus the offset, e.g. main 100 and A 24 give the
            ' controller clock plus 76 hours. A larger offset gives a negative count and a time
            ' before the clock.
            _time = DateAdd(DateInterval.Hour, numTime, controllerClock)
            ' Only the date and the hour are shown, with minutes and seconds printed as 00. E.g. a
            ' clock at 14:35 plus 10 hours shows the next day's date and "0:00:00"; the hour is
            ' not zero-padded.
            lblDisplay.Text = _time.Date & " " & _time.Hour & ":" & "00" & ":" & "00"
            lblDisplay.Visible = True
        End If
    End Sub

    Private Sub txtBQ1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.LostFocus, txtBQ2.LostFocus, txtBQ3.LostFocus, txtBQ4.LostFocus, txtBQ5.LostFocus
        ' Skipped until Load has finished, so the texts ReadValue sets during Load are not changed
        ' by these handlers.
        If frmLoad = False Then Exit Sub

        Dim txt As TextBox = CType(sender, TextBox)
        ' A blank box or one already showing the hint gets the grey hint back; typed text is left
        ' as it is and is not trimmed here.
        If Trim(txt.Text) = "" Or txt.Text = Info(info_Text.输入维护标签) Then
            txt.Text = Info(info_Text.输入维护标签)
            txt.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub txtBQ1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBQ1.MouseClick, txtBQ2.MouseClick, txtBQ3.MouseClick, txtBQ4.MouseClick, txtBQ5.MouseClick
        If frmLoad = False Then Exit Sub

        Dim txt As TextBox = CType(sender, TextBox)
        ' Only an exact hint match clears the box, so a click never wipes a user's label. Moving
        ' focus by keyboard leaves the hint in place, because only MouseClick is handled.
        If txt.Text = Info(info_Text.输入维护标签) Then
            txt.Text = ""
            txt.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtBQ1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBQ1.TextChanged, txtBQ2.TextChanged, txtBQ3.TextChanged, txtBQ4.TextChanged, txtBQ5.TextChanged
        If frmLoad = False Then Exit Sub

        Dim txt As TextBox = CType(sender, TextBox)
        ' The hint text is exempt from the ChkTxtMaxByte check with 20; typed text is checked on
        ' every change.
        If txt.Text <> Info(info_Text.输入维护标签) Then ChkTxtMaxByte(txt, 20)
    End Sub

    Private Sub nudTime2A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime2A.ValueChanged
        ' Like the other A and B handlers, this passes the main hour minus the offset hour, not
        ' the offset itself.
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2A.Value, Me.lblWH_Time2A)
    End Sub

    Private Sub nudTime1B_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime1B.ValueChanged
        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1B.Value, Me.lblWH_Time1B)
    End Sub

    Private Sub nudTime2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime2.ValueChanged
        NumDValueChanged(Me.cboClockType2, nudTime2.Value, Me.lblWH_Time2)
    End Sub

    Private Sub nudTime2B_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime2B.ValueChanged
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2B.Value, Me.lblWH_Time2B)
    End Sub

    Private Sub nudTime3B_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime3B.ValueChanged
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3B.Value, Me.lblWH_Time3B)
    End Sub

    Private Sub nudTime3A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime3A.ValueChanged
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3A.Value, Me.lblWH_Time3A)
    End Sub

    Private Sub nudTime4A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime4A.ValueChanged
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4A.Value, Me.lblWH_Time4A)
    End Sub

    Private Sub nudTime4B_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime4B.ValueChanged
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4B.Value, Me.lblWH_Time4B)
    End Sub

    Private Sub nudTime5B_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime5B.ValueChanged
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5B.Value, Me.lblWH_Time5B)
    End Sub

    Private Sub nudTime5A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime5A.ValueChanged
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5A.Value, Me.lblWH_Time5A)
    End Sub

    Private Sub nudTime5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime5.ValueChanged
        NumDValueChanged(Me.cboClockType5, nudTime5.Value, Me.lblWH_Time5)
    End Sub

    Private Sub nudTime4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime4.ValueChanged
        NumDValueChanged(Me.cboClockType4, nudTime4.Value, Me.lblWH_Time4)
    End Sub

    Private Sub nudTime3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime3.ValueChanged
        NumDValueChanged(Me.cboClockType3, nudTime3.Value, Me.lblWH_Time3)
    End Sub

    Private Sub nudTime1A_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTime1A.ValueChanged
        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1A.Value, Me.lblWH_Time1A)
    End Sub

    Private Sub cboClockType1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClockType1.SelectedIndexChanged
        ' Skipped until Load ends. After that, a type change redraws all three labels of entry 1
        ' at once, since each of them depends on the type.
        If frmLoad = False Then Exit Sub

        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1A.Value, Me.lblWH_Time1A)
        NumDValueChanged(Me.cboClockType1, nudTime1.Value, Me.lblWH_Time1)
        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1B.Value, Me.lblWH_Time1B)
    End Sub

    Private Sub cboClockType2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClockType2.SelectedIndexChanged
        If frmLoad = False Then Exit Sub

        NumDValueChanged(Me.cboClockType2, nudTime2.Value, Me.lblWH_Time2)
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2A.Value, Me.lblWH_Time2A)
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2B.Value, Me.lblWH_Time2B)
    End Sub

    Private Sub cboClockType3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClockType3.SelectedIndexChanged
        If frmLoad = False Then Exit Sub

        NumDValueChanged(Me.cboClockType3, nudTime3.Value, Me.lblWH_Time3)
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3A.Value, Me.lblWH_Time3A)
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3B.Value, Me.lblWH_Time3B)
    End Sub

    Private Sub cboClockType4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClockType4.SelectedIndexChanged
        If frmLoad = False Then Exit Sub

        NumDValueChanged(Me.cboClockType4, nudTime4.Value, Me.lblWH_Time4)
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4A.Value, Me.lblWH_Time4A)
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4B.Value, Me.lblWH_Time4B)
    End Sub

    Private Sub cboClockType5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClockType5.SelectedIndexChanged
        If frmLoad = False Then Exit Sub

        NumDValueChanged(Me.cboClockType5, nudTime5.Value, Me.lblWH_Time5)
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5A.Value, Me.lblWH_Time5A)
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5B.Value, Me.lblWH_Time5B)
    End Sub

    Private Sub FPC615_Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items are added before ReadValue runs, so the indices it stores point into these
        ' lists.
        For Each cc As ComboBox In New ComboBox() {cboClockType1, cboClockType2, cboClockType3, cboClockType4, cboClockType5}
            cc.Items.AddRange(ParaSet.StrList.ClockType)
        Next
        ' The action codes are the item indices: the DeadlineAction entries, then ActionType(4).
        For Each cc As ComboBox In New ComboBox() {cboAction1, cboAction1A, cboAction1B, cboAction2, cboAction2A, cboAction2B, _
                                               cboAction3, cboAction3A, cboAction3B, cboAction4, cboAction4A, cboAction4B, cboAction5, cboAction5A, cboAction5B}
            ' Each action list holds the same items in the same order, so one stored code means
            ' the same item in all fifteen boxes.
            cc.Items.AddRange(ParaSet.StrList.DeadlineAction)
            cc.Items.Add(ParaSet.StrList.ActionType(4))
        Next
        ' GetContrClock replaces this value on every path, either with the parsed controller time
        ' or with Now.
        controllerClock = Date.Now
        GetContrClock()
        ' From here, ticks refresh the clock and labels, which also covers labels left unrefreshed
        ' while the guarded clock-type handlers were idle during load.
        Timer1.Enabled = True
        ReadValue()
        ' Set last, so the clock-type and label-box handlers ignore every change ReadValue makes
        ' above.
        frmLoad = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The clock is reread first on each tick, so all fifteen labels below use the same
        ' reading.
        GetContrClock()

        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1A.Value, Me.lblWH_Time1A)
        NumDValueChanged(Me.cboClockType1, nudTime1.Value, Me.lblWH_Time1)
        NumDValueChanged(Me.cboClockType1, nudTime1.Value - nudTime1B.Value, Me.lblWH_Time1B)

        NumDValueChanged(Me.cboClockType2, nudTime2.Value, Me.lblWH_Time2)
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2A.Value, Me.lblWH_Time2A)
        NumDValueChanged(Me.cboClockType2, nudTime2.Value - nudTime2B.Value, Me.lblWH_Time2B)

        NumDValueChanged(Me.cboClockType3, nudTime3.Value, Me.lblWH_Time3)
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3A.Value, Me.lblWH_Time3A)
        NumDValueChanged(Me.cboClockType3, nudTime3.Value - nudTime3B.Value, Me.lblWH_Time3B)

        NumDValueChanged(Me.cboClockType4, nudTime4.Value, Me.lblWH_Time4)
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4A.Value, Me.lblWH_Time4A)
        NumDValueChanged(Me.cboClockType4, nudTime4.Value - nudTime4B.Value, Me.lblWH_Time4B)

        NumDValueChanged(Me.cboClockType5, nudTime5.Value, Me.lblWH_Time5)
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5A.Value, Me.lblWH_Time5A)
        NumDValueChanged(Me.cboClockType5, nudTime5.Value - nudTime5B.Value, Me.lblWH_Time5B)
    End Sub

    ''' <summary>
    ''' Panel4 follows the box; WriteValue still reads and saves every control whether or not its
    ''' panel is enabled.
    ''' </summary>
    Private Sub chkWH1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH1.CheckedChanged
        Me.Panel4.Enabled = chkWH1.Checked
    End Sub

    Private Sub chkWH2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH2.CheckedChanged
        Me.Panel5.Enabled = chkWH2.Checked
    End Sub

    Private Sub chkWH3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH3.CheckedChanged
        Me.Panel6.Enabled = chkWH3.Checked
    End Sub

    Private Sub chkWH4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH4.CheckedChanged
        Me.Panel7.Enabled = chkWH4.Checked
    End Sub

    Private Sub chkWH5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWH5.CheckedChanged
        Me.Panel8.Enabled = chkWH5.Checked
    End Sub

End Class
