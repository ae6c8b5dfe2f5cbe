' Loads five maintenance clock groups from slot list 15 of ContrConfig into the form's controls
' and writes them back, and reads the controller's clock from RealTimeData. Form load fills the
' combo boxes, sets controllerClock through GetContrClock, starts Timer1 and then calls ReadValue.
' Closing the form, or an EnabledChanged event while ReadWriteFlag is False, calls WriteValue.
' ReadValue and WriteValue share the same slot layout and the readValueOk flag, so WriteValue
' saves only after a ReadValue that finished without an exception. Each group sits at a base of 0,
' 20, 40, 60 or 80, with nine slots per group.
Partial Public Class Frm_Maintenance
    Inherits System.Windows.Forms.Form

    ' True only after ReadValue has loaded every field; WriteValue saves nothing otherwise.
    Private readValueOk As Boolean

    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag picks the direction on each Enabled change: True refreshes the controls
        ' from the config, and False saves the controls into it.
        If ReadWriteFlag Then
            ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves on close; if ReadValue never succeeded, the call returns at once without touching
        ' the config.
        Call WriteValue()
    End Sub


#Region "Control Clock"

    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Layout is suspended while the combo boxes are filled and the values loaded, and resumed
        ' once at the end.
        MyBase.SuspendLayout()
            ' The clock-type combos must hold their items before ReadValue sets SelectedIndex,
            ' because an index beyond the item count throws.
            cboClockType1.Items.AddRange(ParaSet.StrList.ClockType)
            cboClockType2.Items.AddRange(ParaSet.StrList.ClockType)
            cboClockType3.Items.AddRange(ParaSet.StrList.ClockType)
            cboClockType4.Items.AddRange(ParaSet.StrList.ClockType)
            cboClockType5.Items.AddRange(ParaSet.StrList.ClockType)
            ' Every action combo gets the DeadlineAction entries followed by ActionType(4) as the
            ' last item. The stored action number is the position in this combined list, so
            ' changing either list shifts the meaning of saved values.
            For Each cc As ComboBox In New ComboBox() {cboAction1, cboAction1A, cboAction1B, cboAction2, cboAction2A, cboAction2B, _
                                                   cboAction3, cboAction3A, cboAction3B, cboAction4, cboAction4A, cboAction4B, cboAction5, cboAction5A, cboAction5B}
                cc.Items.AddRange(ParaSet.StrList.DeadlineAction)
                cc.Items.Add(ParaSet.StrList.ActionType(4))
            Next
            ' Seeds controllerClock with the PC time; GetContrClock overwrites it from the
            ' controller data when that data parses.
            controllerClock = Date.Now
            GetContrClock()
            Timer1.Enabled = True  'Timer Start 

            ' ReadValue runs after the combos are filled; frmLoad is set only after it, whether or
            ' not it succeeded.
            ReadValue()
            frmLoad = True
            MyBase.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Copies slots from RWConfigList(15) into the controls. Within each group, offset 0 is the WH
    ''' check box, 1/3/5 are the three times, 2/4/6 the three actions, 7 the clock type and 8 the
    ''' reset check box. For group 3 (base 40), the clock type is slot 47 and reset is slot 48.
    ''' Check boxes are ticked only for a stored 1.
    ''' </summary>
    Private Sub ReadValue()
        Dim rwConfig As RWConfig
        Try

            rwConfig = ContrConfig.RWConfigList(15)

            ' Out-of-range values throw here. A SelectedIndex past the item count, or a
            ' NumericUpDown value outside its Minimum–Maximum, raises ArgumentOutOfRangeException,
            ' which skips the remaining fields and leaves readValueOk False.
            cboClockType1.SelectedIndex = rwConfig.ConfigList(7).IndataValue
            chkWH1.Checked = IIf(rwConfig.ConfigList(0).IndataValue = 1, True, False)
            nudTime1.Value = rwConfig.ConfigList(1).IndataValue
            cboAction1.SelectedIndex = rwConfig.ConfigList(2).IndataValue
            nudTime1A.Value = rwConfig.ConfigList(3).IndataValue
            cboAction1A.SelectedIndex = rwConfig.ConfigList(4).IndataValue
            nudTime1B.Value = rwConfig.ConfigList(5).IndataValue
            cboAction1B.SelectedIndex = rwConfig.ConfigList(6).IndataValue
            chkReset1.Checked = IIf(rwConfig.ConfigList(8).IndataValue = 1, True, False)
            cboClockType2.SelectedIndex = rwConfig.ConfigList(27).IndataValue
            chkWH2.Checked = IIf(rwConfig.ConfigList(20).IndataValue = 1, True, False)
            nudTime2.Value = rwConfig.ConfigList(21).IndataValue
            cboAction2.SelectedIndex = rwConfig.ConfigList(22).IndataValue
            nudTime2A.Value = rwConfig.ConfigList(23).IndataValue
            cboAction2A.SelectedIndex = rwConfig.ConfigList(24).IndataValue
            nudTime2B.Value = rwConfig.ConfigList(25).IndataValue
            cboAction2B.SelectedIndex = rwConfig.ConfigList(26).IndataValue
            chkReset2.Checked = IIf(rwConfig.ConfigList(28).IndataValue = 1, True, False)
            cboClockType3.SelectedIndex = rwConfig.ConfigList(47).IndataValue
            chkWH3.Checked = IIf(rwConfig.ConfigList(40).IndataValue = 1, True, False)
            nudTime3.Value = rwConfig.ConfigList(41).IndataValue
            cboAction3.SelectedIndex = rwConfig.ConfigList(42).IndataValue
            nudTime3A.Value = rwConfig.ConfigList(43).IndataValue
            cboAction3A.SelectedIndex = rwConfig.ConfigList(44).IndataValue
            nudTime3B.Value = rwConfig.ConfigList(45).IndataValue
            cboAction3B.SelectedIndex = rwConfig.ConfigList(46).IndataValue
            chkReset3.Checked = IIf(rwConfig.ConfigList(48).IndataValue = 1, True, False)
            cboClockType4.SelectedIndex = rwConfig.ConfigList(67).IndataValue
            chkWH4.Checked = IIf(rwConfig.ConfigList(60).IndataValue = 1, True, False)
            nudTime4.Value = rwConfig.ConfigList(61).IndataValue
            cboAction4.SelectedIndex = rwConfig.ConfigList(62).IndataValue
            nudTime4A.Value = rwConfig.ConfigList(63).IndataValue
            cboAction4A.SelectedIndex = rwConfig.ConfigList(64).IndataValue
            nudTime4B.Value = rwConfig.ConfigList(65).IndataValue
            cboAction4B.SelectedIndex = rwConfig.ConfigList(66).IndataValue
            chkReset4.Checked = IIf(rwConfig.ConfigList(68).IndataValue = 1, True, False)
            cboClockType5.SelectedIndex = rwConfig.ConfigList(87).IndataValue
            chkWH5.Checked = IIf(rwConfig.ConfigList(80).IndataValue = 1, True, False)
            nudTime5.Value = rwConfig.ConfigList(81).IndataValue
            cboAction5.SelectedIndex = rwConfig.ConfigList(82).IndataValue
            nudTime5A.Value = rwConfig.ConfigList(83).IndataValue
            cboAction5A.SelectedIndex = rwConfig.ConfigList(84).IndataValue
            nudTime5B.Value = rwConfig.ConfigList(85).IndataValue
            cboAction5B.SelectedIndex = rwConfig.ConfigList(86).IndataValue
            chkReset5.Checked = IIf(rwConfig.ConfigList(88).IndataValue = 1, True, False)

            '标签
            txtBQ1.Text = Config_string.维护1标签
            txtBQ2.Text = Config_string.维护2标签
            txtBQ3.Text = Config_string.维护3标签
            txtBQ4.Text = Config_string.维护4标签
            txtBQ5.Text = Config_string.维护5标签
            ' Blank or whitespace-only text is replaced by the Info placeholder in grey
            ' (124,124,124); any other text is trimmed and shown in black. WriteValue compares
            ' against that placeholder to recognise an empty field.
            For Each tb As TextBox In {txtBQ1, txtBQ2, txtBQ3, txtBQ4, txtBQ5}
                If Len(Trim(tb.Text)) = 0 Then
                    tb.Text = Info(ParaSet.info_Text.输入维护标签)
                    tb.ForeColor = Color.FromArgb(124, 124, 124)
                Else
                    tb.Text = Trim(tb.Text)
                    tb.ForeColor = Color.Black
                End If
            Next
            rwConfig = Nothing
            ' Set last, so it is True only when every assignment above succeeded.
            readValueOk = True

        Catch ex As Exception
            ' Any failure blocks later saves, so half-filled controls never overwrite the stored
            ' config.
            readValueOk = False
            MsgBox(ex.Message & vbCr & "Error:" & Name & ".ReadValue", MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue, writing each control back to the same slot number. Writes happen in
    ''' order, so an exception partway through leaves earlier slots already changed and later ones
    ''' untouched, and the error is shown in a message box.
    ''' </summary>
    Private Sub WriteValue()
        Dim rwConfig As RWConfig
        If Not readValueOk Then Return
        Try

            rwConfig = ContrConfig.RWConfigList(15)

            rwConfig.ConfigList(0).IndataValue = IIf(chkWH1.Checked, 1, 0)
            ' Convert.ToUInt16 rounds the decimal to the nearest whole number, with halves going
            ' to the even one (2.5 becomes 2). It throws OverflowException for values below 0 or
            ' above 65535.
            rwConfig.ConfigList(1).IndataValue = Convert.ToUInt16(nudTime1.Value)
            ' When nothing is selected, SelectedIndex is -1, which lies outside the UShort range.
            rwConfig.ConfigList(2).IndataValue = CType(cboAction1.SelectedIndex, UShort)
            rwConfig.ConfigList(3).IndataValue = Convert.ToUInt16(nudTime1A.Value)
            rwConfig.ConfigList(4).IndataValue = CType(cboAction1A.SelectedIndex, UShort)
            rwConfig.ConfigList(5).IndataValue = Convert.ToUInt16(nudTime1B.Value)
            rwConfig.ConfigList(6).IndataValue = CType(cboAction1B.SelectedIndex, UShort)
            rwConfig.ConfigList(7).IndataValue = CType(cboClockType1.SelectedIndex, UShort)
            rwConfig.ConfigList(8).IndataValue = IIf(chkReset1.Checked, 1, 0)
            rwConfig.ConfigList(20).IndataValue = IIf(chkWH2.Checked, 1, 0)
            rwConfig.ConfigList(21).IndataValue = Convert.ToUInt16(nudTime2.Value)
            rwConfig.ConfigList(22).IndataValue = CType(cboAction2.SelectedIndex, UShort)
            rwConfig.ConfigList(23).IndataValue = Convert.ToUInt16(nudTime2A.Value)
            rwConfig.ConfigList(24).IndataValue = CType(cboAction2A.SelectedIndex, UShort)
            rwConfig.ConfigList(25).IndataValue = Convert.ToUInt16(nudTime2B.Value)
            rwConfig.ConfigList(26).IndataValue = CType(cboAction2B.SelectedIndex, UShort)
            rwConfig.ConfigList(27).IndataValue = CType(cboClockType2.SelectedIndex, UShort)
            rwConfig.ConfigList(28).IndataValue = IIf(chkReset2.Checked, 1, 0)
            rwConfig.ConfigList(40).IndataValue = IIf(chkWH3.Checked, 1, 0)
            rwConfig.ConfigList(41).IndataValue = Convert.ToUInt16(nudTime3.Value)
            rwConfig.ConfigList(42).IndataValue = CType(cboAction3.SelectedIndex, UShort)
            rwConfig.ConfigList(43).IndataValue = Convert.ToUInt16(nudTime3A.Value)
            rwConfig.ConfigList(44).IndataValue = CType(cboAction3A.SelectedIndex, UShort)
            rwConfig.ConfigList(45).IndataValue = Convert.ToUInt16(nudTime3B.Value)
            rwConfig.ConfigList(46).IndataValue = CType(cboAction3B.SelectedIndex, UShort)
            rwConfig.ConfigList(47).IndataValue = CType(cboClockType3.SelectedIndex, UShort)
            rwConfig.ConfigList(48).IndataValue = IIf(chkReset3.Checked, 1, 0)
            rwConfig.ConfigList(60).IndataValue = IIf(chkWH4.Checked, 1, 0)
            rwConfig.ConfigList(61).IndataValue = Convert.ToUInt16(nudTime4.Value)
            rwConfig.ConfigList(62).IndataValue = CType(cboAction4.SelectedIndex, UShort)
            rwConfig.ConfigList(63).IndataValue = Convert.ToUInt16(nudTime4A.Value)
            rwConfig.ConfigList(64).IndataValue = CType(cboAction4A.SelectedIndex, UShort)
            rwConfig.ConfigList(65).IndataValue = Convert.ToUInt16(nudTime4B.Value)
            rwConfig.ConfigList(66).IndataValue = CType(cboAction4B.SelectedIndex, UShort)
            rwConfig.ConfigList(67).IndataValue = CType(cboClockType4.SelectedIndex, UShort)
            rwConfig.ConfigList(68).IndataValue = IIf(chkReset4.Checked, 1, 0)
            rwConfig.ConfigList(80).IndataValue = IIf(chkWH5.Checked, 1, 0)
            rwConfig.ConfigList(81).IndataValue = Convert.ToUInt16(nudTime5.Value)
            rwConfig.ConfigList(82).IndataValue = CType(cboAction5.SelectedIndex, UShort)
            rwConfig.ConfigList(83).IndataValue = Convert.ToUInt16(nudTime5A.Value)
            rwConfig.ConfigList(84).IndataValue = CType(cboAction5A.SelectedIndex, UShort)
            rwConfig.ConfigList(85).IndataValue = Convert.ToUInt16(nudTime5B.Value)
            rwConfig.ConfigList(86).IndataValue = CType(cboAction5B.SelectedIndex, UShort)
            rwConfig.ConfigList(87).IndataValue = CType(cboClockType5.SelectedIndex, UShort)
            rwConfig.ConfigList(88).IndataValue = IIf(chkReset5.Checked, 1, 0)

            '标签******************************
            Config_string.维护1标签 = IIf(txtBQ1.Text = Info(ParaSet.info_Text.输入维护标签), "", txtBQ1.Text)
            Config_string.维护2标签 = IIf(txtBQ2.Text = Info(ParaSet.info_Text.输入维护标签), "", txtBQ2.Text)
            Config_string.维护3标签 = IIf(txtBQ3.Text = Info(ParaSet.info_Text.输入维护标签), "", txtBQ3.Text)
            Config_string.维护4标签 = IIf(txtBQ4.Text = Info(ParaSet.info_Text.输入维护标签), "", txtBQ4.Text)
            Config_string.维护5标签 = IIf(txtBQ5.Text = Info(ParaSet.info_Text.输入维护标签), "", txtBQ5.Text)

            rwConfig = Nothing
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Name & ".WriteValue", MsgBoxStyle.Critical)

        End Try

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTime1.ValueChanged
        ' Passes group 1's clock-type combo, time and label to NumDValueChanged whenever nudTime1
        ' changes; Convert.ToInt16 rounds the decimal value first. Only group 1's time is wired to
        ' a handler here.
        NumDValueChanged(cboClockType1, Convert.ToInt16(nudTime1.Value), lblWH_Time1)
    End Sub

    ''' <summary>
    ''' Builds a date-time string from RealTimeData slots 177–179 (year, month, day) and 181–183
    ''' (hour, minute, second) and parses it into controllerClock. If a communication error flag is
    ''' set, or parsing fails, the PC's current time is used instead.
    ''' </summary>
    Private Sub GetContrClock()
        Dim str As String
        If ComData_Err Or Com_Err Then
            controllerClock = Date.Now
            Return
        End If
        'Parse Controller clock         (first transform to string )
        str = Strings.Right(Format(RealTimeData(177), "00"), 2)
        ' Mod caps each field below its limit: a raw month of 14 becomes 01, a day of 33 becomes
        ' 01 and an hour of 25 becomes 01. A month or day of 0 still yields 00.
        str = str & " - " & Strings.Right(Format(((RealTimeData(178) Mod 13)), "00"), 2)
        str = str & " - " & Strings.Right(Format(((RealTimeData(179) Mod 32)), "00"), 2)   'month  13,day: 32  
        ' With 24, 5 and 17 in slots 177–179 and 9, 3 and 7 in slots 181–183, the string becomes
        ' 2024 - 05 - 17 09:03:07.
        str = "20" & str
        str = str & " " & Strings.Right(Format((RealTimeData(181) Mod 24), "00"), 2)
        str = str & ":" & Strings.Right(Format((RealTimeData(182) Mod 60), "00"), 2)
        str = str & ":" & Strings.Right(Format((RealTimeData(183) Mod 60), "00"), 2)
        ' TryParse reads the string by the current culture's rules; if it rejects the string,
        ' controllerClock falls back to Date.Now rather than keeping a bad value.
        If Not Date.TryParse(str, controllerClock) Then controllerClock = Date.Now
    End Sub

#End Region

End Class
